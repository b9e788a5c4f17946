''' <summary>
''' Loads the meetings data set from MeetingsDB.xml beside the executable and builds the schedule:
''' one row per meeting room, and one time bar per meeting in that room, each bar tagged with its
''' meeting row. updateMeetingText turns a row into the bar's text. Double-clicking opens the detail
''' dialog for the first selected bar, giving it that row and capping attendees at the room's
''' maximum occupancy.
''' </summary>
Public Class formMain

    Private Sub formMain_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        MeetingsDB.ReadXml(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "MeetingsDB.xml"))

        For Each room As MeetingsDB.MeetingRoomsRow In MeetingsDB.MeetingRooms
            Dim item As New ScheduleItem With {.Text = room.RoomName}
            For Each meeting As MeetingsDB.MeetingsRow In room.GetMeetingsRows()
                Dim bar As New TimeBar With {.StartTime = meeting.MeetingStart, .EndTime = meeting.MeetingEnd, .Tag = meeting}
                updateMeetingText(bar)
                item.TimeBars.Add(bar)
            Next
            DbiSchedule1.Items.Add(item)
        Next

    End Sub

    Public Sub updateMeetingText(bar As TimeBar)
        Dim meeting As MeetingsDB.MeetingsRow = bar.Tag
        ' Example: description "Sales review", 8 attendees and contact "Front desk" give "Sales
        ' review", a line break, then "8 attendees, Front desk".
        bar.Text = meeting.MeetingDescription + vbCrLf + meeting.NumberOfAttendees.ToString() + " attendees, " + meeting.MeetingContact
    End Sub

    Private Sub DbiSchedule1_DoubleClick(sender As Object, e As EventArgs) Handles DbiSchedule1.DoubleClick
        If DbiSchedule1.SelectedTimeBars.Count = 0 Then Return

        Dim meeting As MeetingsDB.MeetingsRow = DbiSchedule1.SelectedTimeBars(0).Tag
        Using dialog As New MeetingDetailDialog
            ' The dialog's Load and its occupancy label read both of these.
            dialog.Tag = meeting
            dialog.NumericUpDownAttendees.Maximum = meeting.MeetingRoomsRow.MaximumOccupancy
            dialog.ShowDialog(Me)
        End Using
    End Sub

End Class
