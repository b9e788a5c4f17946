' Windows Forms keeps one message loop: the tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class formMainTests

    ' Runs a test on formMain as the program starts it: My.Forms' default instance, which the dialog
    ' reaches too, shown so that its Load reads the data file. It is disposed after.
    Private Shared Sub WithMain(test As Action(Of formMain))
        Try
            ' Show raises Load, which reads the data file and fills the schedule before the test
            ' sees the form.
            My.Forms.formMain.Show()
            test(My.Forms.formMain)
        Finally
            ' Setting a My.Forms default instance to Nothing disposes it, so the next test gets a
            ' fresh form that reloads the file and sees none of this test's edits.
            My.Forms.formMain = Nothing
        End Try
    End Sub

    ' Selects the bar (Nothing: none) and double-clicks the schedule; the Meeting Detail dialog that opens
    ' is handed to handle, and closed after if it is still open. Returns whether a dialog opened.
    Private Shared Function DoubleClickBar(main As formMain, bar As TimeBar, handle As Action(Of MeetingDetailDialog)) As Boolean
        ' The timer's handler captures this and sets it only once it finds a visible dialog.
        Dim opened = False
        main.DbiSchedule1.SelectedTimeBars.Clear()
        If bar IsNot Nothing Then main.DbiSchedule1.SelectedTimeBars.Add(bar)
        ' ShowDialog blocks in its own modal message loop, so the dialog can only be driven from a
        ' Windows Forms timer, whose Tick runs inside that loop every 50 ms.
        Using timer As New Timer With {.Interval = 50}
            AddHandler timer.Tick,
                Sub()
                    Dim dialog = Application.OpenForms.OfType(Of MeetingDetailDialog)().FirstOrDefault()
                    ' The timer may fire before the dialog is shown; returning leaves it running,
                    ' so it tries again on the next tick.
                    If dialog Is Nothing OrElse Not dialog.Visible Then Return
                    ' Stopping first keeps later ticks from handling the same dialog a second
                    ' time.
                    timer.Stop()
                    opened = True
                    Try
                        handle(dialog)
                    Finally
                        ' Closing the modal dialog ends ShowDialog, which lets the Invoke call
                        ' below return; a handler that left the dialog open would otherwise hang
                        ' the test.
                        If dialog.Visible Then dialog.Close()
                    End Try
                End Sub
            timer.Start()
            ' OnDoubleClick is protected, so reflection raises DoubleClick the way a user's
            ' double-click would, and the call returns only after the handler's dialog has closed.
            ' The Using block then disposes the timer, so no ticks follow.
            GetType(Control).GetMethod("OnDoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(main.DbiSchedule1, {EventArgs.Empty})
        End Using
        ' Stays False when the handler returned without showing a dialog, as it does with no
        ' selected bar.
        Return opened
    End Function

    Private Shared Function BarsOf(main As formMain) As IEnumerable(Of TimeBar)
        Return main.DbiSchedule1.Items.SelectMany(Function(item) item.TimeBars)
    End Function

    <Fact>
    Public Sub MainWindowShowsARowPerRoomAndABarPerMeeting()
        WithMain(
            Sub(main)
                Dim rooms = main.MeetingsDB.MeetingRooms.Cast(Of MeetingsDB.MeetingRoomsRow).ToList()
                Assert.True(rooms.Count >= 3, "the data file holds the rooms")
                ' Rows must follow the table's order of rooms, one for each room.
                Assert.Equal(rooms.Select(Function(room) room.RoomName), main.DbiSchedule1.Items.Select(Function(item) item.Text))
                For index = 0 To rooms.Count - 1
                    Dim meetings = rooms(index).GetMeetingsRows()
                    Dim bars = main.DbiSchedule1.Items(index).TimeBars
                    Assert.NotEmpty(meetings)
                    ' Each Tag must be the very meeting row, compared in GetMeetingsRows order.
                    Assert.Equal(meetings.Cast(Of Object), bars.Select(Function(bar) bar.Tag))
                    For Each bar In bars
                        Dim meeting As MeetingsDB.MeetingsRow = bar.Tag
                        Assert.Equal(meeting.MeetingStart, bar.StartTime)
                        Assert.Equal(meeting.MeetingEnd, bar.EndTime)
                        Assert.Contains(meeting.MeetingDescription, bar.Text)
                        Assert.Contains(meeting.MeetingContact, bar.Text)
                    Next
                Next
            End Sub)
    End Sub

    <Fact>
    Public Sub OpeningABarFillsTheDialogFromItsRowWithItsRoomsMaximumOccupancy()
        WithMain(
            Sub(main)
                ' The last bar belongs to the last room, so the cap checked here need not be the
                ' first room's.
                Dim bar = BarsOf(main).Last()
                Dim meeting As MeetingsDB.MeetingsRow = bar.Tag
                Dim shown As String() = Nothing
                Assert.True(DoubleClickBar(main, bar,
                    Sub(dialog)
                        shown = {dialog.NumericUpDownAttendees.Value.ToString(), dialog.NumericUpDownAttendees.Maximum.ToString(),
                                 dialog.LabelMaximumOccupancy.Text, dialog.TextBoxMeetingDescription.Text, dialog.TextBoxMeetingContact.Text}
                        dialog.Cancel_Button.PerformClick()
                    End Sub))
                Dim maximum = meeting.MeetingRoomsRow.MaximumOccupancy.ToString()
                ' Example: a maximum of 12 must show 12 as the spinner's Maximum and "(Maximum
                ' Occupancy: 12)" in the label.
                Assert.Equal({meeting.NumberOfAttendees.ToString(), maximum, "(Maximum Occupancy: " + maximum + ")",
                              meeting.MeetingDescription, meeting.MeetingContact}, shown)
            End Sub)
    End Sub

    <Fact>
    Public Sub DoubleClickWithNoBarSelectedOpensNothing()
        WithMain(Sub(main) Assert.False(DoubleClickBar(main, Nothing, Sub(dialog) dialog.Cancel_Button.PerformClick())))
    End Sub

    <Fact>
    Public Sub OkWritesTheChangesIntoTheRowAndTheBarsText()
        WithMain(
            Sub(main)
                Dim bar = BarsOf(main).First()
                Dim meeting As MeetingsDB.MeetingsRow = bar.Tag
                ' One fewer than the stored count, so the value written back differs from the old
                ' one.
                Dim attendees = meeting.NumberOfAttendees - 1
                DoubleClickBar(main, bar,
                    Sub(dialog)
                        dialog.NumericUpDownAttendees.Value = attendees
                        dialog.TextBoxMeetingDescription.Text = "Moved: fire drill"
                        dialog.TextBoxMeetingContact.Text = "Facilities desk"
                        dialog.OK_Button.PerformClick()
                    End Sub)
                Assert.Equal(attendees, meeting.NumberOfAttendees)
                Assert.Equal("Moved: fire drill", meeting.MeetingDescription)
                Assert.Equal("Facilities desk", meeting.MeetingContact)
                ' The bar's text must be rebuilt from the edited row after OK, not only the row
                ' changed.
                Assert.Contains(attendees.ToString() + " attendees", bar.Text)
                Assert.Contains("Moved: fire drill", bar.Text)
                Assert.Contains("Facilities desk", bar.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub CancelLeavesTheRowAndTheBarsText()
        WithMain(
            Sub(main)
                Dim bar = BarsOf(main).First()
                Dim meeting As MeetingsDB.MeetingsRow = bar.Tag
                ' The bar's text is captured as well, so a rebuild after Cancel would also be
                ' caught.
                Dim before = {meeting.NumberOfAttendees.ToString(), meeting.MeetingDescription, meeting.MeetingContact, bar.Text}
                Assert.True(DoubleClickBar(main, bar,
                    Sub(dialog)
                        dialog.NumericUpDownAttendees.Value = 1
                        dialog.TextBoxMeetingDescription.Text = "Cancelled edit"
                        dialog.TextBoxMeetingContact.Text = "Nobody"
                        dialog.Cancel_Button.PerformClick()
                    End Sub))
                Assert.Equal(before, {meeting.NumberOfAttendees.ToString(), meeting.MeetingDescription, meeting.MeetingContact, bar.Text})
            End Sub)
    End Sub

    <Fact>
    Public Sub AttendeesTypedPastTheMaximumAreHeldToIt()
        WithMain(
            Sub(main)
                Dim bar = BarsOf(main).First()
                Dim meeting As MeetingsDB.MeetingsRow = bar.Tag
                DoubleClickBar(main, bar,
                    Sub(dialog)
                        ' Setting Text enters the number as if typed. NumericUpDown limits typed
                        ' text to Maximum when it validates it. For example, a maximum of 20 makes
                        ' this 70, and 20 must be stored.
                        dialog.NumericUpDownAttendees.Text = (meeting.MeetingRoomsRow.MaximumOccupancy + 50).ToString()
                        dialog.OK_Button.PerformClick()
                    End Sub)
                Assert.Equal(meeting.MeetingRoomsRow.MaximumOccupancy, meeting.NumberOfAttendees)
            End Sub)
    End Sub

End Class
