<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MeetingDetailDialog
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.NumericUpDownAttendees = New System.Windows.Forms.NumericUpDown()
        Me.MeetingsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.MeetingsDB = New DataBinding_Demo.MeetingsDB()
        Me.TextBoxMeetingDescription = New System.Windows.Forms.TextBox()
        Me.TextBoxMeetingContact = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.LabelMaximumOccupancy = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.NumericUpDownAttendees, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MeetingsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MeetingsDB, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.ForeColor = System.Drawing.Color.Black
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(359, 360)
        Me.TableLayoutPanel1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(194, 40)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.BackColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(188, Byte), Integer))
        Me.OK_Button.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.OK_Button.Location = New System.Drawing.Point(4, 4)
        Me.OK_Button.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(89, 32)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "OK"
        Me.OK_Button.UseVisualStyleBackColor = False
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.BackColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(188, Byte), Integer))
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Cancel_Button.Location = New System.Drawing.Point(101, 4)
        Me.Cancel_Button.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(89, 32)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "Cancel"
        Me.Cancel_Button.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(15, 69)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(133, 18)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Expected Attendees"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(14, 110)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(132, 18)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Meeting Description"
        '
        'NumericUpDownAttendees
        '
        Me.NumericUpDownAttendees.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.MeetingsBindingSource, "NumberOfAttendees", True, System.Windows.Forms.DataSourceUpdateMode.OnValidation, Nothing, "N0"))
        Me.NumericUpDownAttendees.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDownAttendees.Location = New System.Drawing.Point(149, 67)
        Me.NumericUpDownAttendees.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.NumericUpDownAttendees.Name = "NumericUpDownAttendees"
        Me.NumericUpDownAttendees.Size = New System.Drawing.Size(74, 26)
        Me.NumericUpDownAttendees.TabIndex = 3
        '
        'MeetingsBindingSource
        '
        Me.MeetingsBindingSource.DataMember = "Meetings"
        Me.MeetingsBindingSource.DataSource = Me.MeetingsDB
        '
        'MeetingsDB
        '
        Me.MeetingsDB.DataSetName = "MeetingsDB"
        Me.MeetingsDB.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'TextBoxMeetingDescription
        '
        Me.TextBoxMeetingDescription.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.MeetingsBindingSource, "MeetingDescription", True))
        Me.TextBoxMeetingDescription.ForeColor = System.Drawing.Color.Black
        Me.TextBoxMeetingDescription.Location = New System.Drawing.Point(14, 133)
        Me.TextBoxMeetingDescription.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextBoxMeetingDescription.Multiline = True
        Me.TextBoxMeetingDescription.Name = "TextBoxMeetingDescription"
        Me.TextBoxMeetingDescription.Size = New System.Drawing.Size(540, 176)
        Me.TextBoxMeetingDescription.TabIndex = 4
        '
        'TextBoxMeetingContact
        '
        Me.TextBoxMeetingContact.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.MeetingsBindingSource, "MeetingContact", True))
        Me.TextBoxMeetingContact.ForeColor = System.Drawing.Color.Black
        Me.TextBoxMeetingContact.Location = New System.Drawing.Point(149, 324)
        Me.TextBoxMeetingContact.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextBoxMeetingContact.Name = "TextBoxMeetingContact"
        Me.TextBoxMeetingContact.Size = New System.Drawing.Size(405, 26)
        Me.TextBoxMeetingContact.TabIndex = 5
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(18, 330)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(109, 18)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Meeting Contact"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(14, 19)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(289, 23)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Please Complete the Meeting Details"
        '
        'LabelMaximumOccupancy
        '
        Me.LabelMaximumOccupancy.AutoSize = True
        Me.LabelMaximumOccupancy.ForeColor = System.Drawing.Color.Black
        Me.LabelMaximumOccupancy.Location = New System.Drawing.Point(229, 69)
        Me.LabelMaximumOccupancy.Name = "LabelMaximumOccupancy"
        Me.LabelMaximumOccupancy.Size = New System.Drawing.Size(156, 18)
        Me.LabelMaximumOccupancy.TabIndex = 8
        Me.LabelMaximumOccupancy.Text = "(Maximum Occupancy: )"
        '
        'MeetingDetailDialog
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(569, 416)
        Me.Controls.Add(Me.LabelMaximumOccupancy)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.TextBoxMeetingContact)
        Me.Controls.Add(Me.TextBoxMeetingDescription)
        Me.Controls.Add(Me.NumericUpDownAttendees)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "MeetingDetailDialog"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Meeting Detail"
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.NumericUpDownAttendees, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MeetingsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MeetingsDB, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownAttendees As System.Windows.Forms.NumericUpDown
    Friend WithEvents TextBoxMeetingDescription As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxMeetingContact As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents LabelMaximumOccupancy As System.Windows.Forms.Label
    Friend WithEvents MeetingsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents MeetingsDB As MeetingsDB
End Class
