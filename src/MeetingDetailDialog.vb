Public Class MeetingDetailDialog

    Private Sub MeetingDetailDialog_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim row As MeetingsDB.MeetingsRow = Tag
        
        ' The stored attendee count must lie between the control's Minimum and Maximum, or setting
        ' Value throws.
        NumericUpDownAttendees.Value = row("NumberOfAttendees")
        ' The displayed occupancy is the control's own Maximum, so the cap and the shown figure
        ' always match.
        LabelMaximumOccupancy.Text = "(Maximum Occupancy: " + NumericUpDownAttendees.Maximum.ToString() + ")"
        TextBoxMeetingDescription.Text = row("MeetingDescription")
        TextBoxMeetingContact.Text = row("MeetingContact")
        
    End Sub

    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        Dim row As MeetingsDB.MeetingsRow = Tag
        If row Is Nothing = False Then
            ' Edits go straight into the caller's row, which is shared with the main schedule.
            row("NumberOfAttendees") = NumericUpDownAttendees.Value
            row("MeetingDescription") = TextBoxMeetingDescription.Text
            row("MeetingContact") = TextBoxMeetingContact.Text

            ' This redraws the first selected time bar, so that bar must belong to this row.
            formMain.updateMeetingText(formMain.DbiSchedule1.SelectedTimeBars(0))

        End If

        DialogResult = Windows.Forms.DialogResult.OK
        Close()
    End Sub

    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs) Handles Cancel_Button.Click
        ' Only OK writes back, so cancelling leaves the row unchanged.
        DialogResult = Windows.Forms.DialogResult.Cancel
        Close()
    End Sub

End Class
