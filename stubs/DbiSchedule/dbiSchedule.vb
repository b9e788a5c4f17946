' Stand-in for the third-party resource-schedule control that formMain holds as DbiSchedule1, which no
' package registry serves: rows of resources, each with time bars along a horizontal time line. It holds
' only what the program calls: rows and their bars, painting, selecting a bar by a click, and DoubleClick.
Public Class dbiSchedule
    Inherits Control

    Private Const HeaderWidth As Integer = 160
    Private Const RowHeight As Integer = 64

    Public ReadOnly Property Items As New List(Of ScheduleItem)
    Public ReadOnly Property SelectedTimeBars As New List(Of TimeBar)

    Public Sub New()
        DoubleBuffered = True
        ResizeRedraw = True
        BackColor = Color.White
    End Sub

    ' Each bar with its box, along a time line that runs from the earliest bar start to the latest bar end.
    Private Function PlacedBars() As List(Of Tuple(Of TimeBar, Rectangle))
        Dim placed As New List(Of Tuple(Of TimeBar, Rectangle))
        Dim bars = Items.SelectMany(Function(item) item.TimeBars).ToList()
        If bars.Count = 0 Then Return placed
        Dim first = bars.Min(Function(bar) bar.StartTime)
        Dim span = Math.Max(1, (bars.Max(Function(bar) bar.EndTime) - first).Ticks)
        Dim width = ClientSize.Width - HeaderWidth - 4
        For row = 0 To Items.Count - 1
            For Each bar In Items(row).TimeBars
                ' A bar learns its schedule here, so that a change of its text repaints it.
                bar.Owner = Me
                Dim left = HeaderWidth + CInt((bar.StartTime - first).Ticks / span * width)
                Dim right = HeaderWidth + CInt((bar.EndTime - first).Ticks / span * width)
                placed.Add(Tuple.Create(bar, New Rectangle(left, row * RowHeight + 4, right - left, RowHeight - 8)))
            Next
        Next
        Return placed
    End Function

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        MyBase.OnPaint(e)
        For row = 0 To Items.Count - 1
            e.Graphics.DrawString(Items(row).Text, Font, Brushes.Black, New RectangleF(4, row * RowHeight + 4, HeaderWidth - 8, RowHeight - 8))
            e.Graphics.DrawLine(Pens.LightGray, 0, (row + 1) * RowHeight - 1, ClientSize.Width, (row + 1) * RowHeight - 1)
        Next
        For Each placed In PlacedBars()
            e.Graphics.FillRectangle(If(SelectedTimeBars.Contains(placed.Item1), Brushes.Gold, Brushes.LightSteelBlue), placed.Item2)
            e.Graphics.DrawRectangle(Pens.SteelBlue, placed.Item2)
            e.Graphics.DrawString(placed.Item1.Text, Font, Brushes.Black, placed.Item2)
        Next
    End Sub

    ' A click on a bar makes it the one selected bar; a click off every bar clears the selection.
    Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
        SelectedTimeBars.Clear()
        SelectedTimeBars.AddRange(PlacedBars().Where(Function(placed) placed.Item2.Contains(e.Location)).Select(Function(placed) placed.Item1).Take(1))
        Invalidate()
        MyBase.OnMouseDown(e)
    End Sub

End Class

Public Class ScheduleItem
    Public Property Text As String
    Public ReadOnly Property TimeBars As New List(Of TimeBar)
End Class

Public Class TimeBar
    Friend Owner As Control
    Private barText As String

    Public Property StartTime As Date
    Public Property EndTime As Date
    Public Property Tag As Object

    ' A changed text repaints the schedule that shows the bar.
    Public Property Text As String
        Get
            Return barText
        End Get
        Set(value As String)
            barText = value
            If Owner IsNot Nothing Then Owner.Invalidate()
        End Set
    End Property
End Class
