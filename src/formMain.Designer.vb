<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class formMain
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
        Me.DbiSchedule1 = New DbiSchedule.dbiSchedule()
        Me.MeetingsDB = New DataBinding_Demo.MeetingsDB()
        CType(Me.MeetingsDB, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DbiSchedule1
        '
        Me.DbiSchedule1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DbiSchedule1.Location = New System.Drawing.Point(0, 0)
        Me.DbiSchedule1.Name = "DbiSchedule1"
        Me.DbiSchedule1.Size = New System.Drawing.Size(984, 281)
        Me.DbiSchedule1.TabIndex = 0
        '
        'MeetingsDB
        '
        Me.MeetingsDB.DataSetName = "MeetingsDB"
        Me.MeetingsDB.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'formMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(984, 281)
        Me.Controls.Add(Me.DbiSchedule1)
        Me.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "formMain"
        Me.Text = "Meeting Room Schedule"
        CType(Me.MeetingsDB, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents DbiSchedule1 As DbiSchedule.dbiSchedule
    Friend WithEvents MeetingsDB As MeetingsDB
End Class
