<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class AboutHandlers
    Inherits System.Windows.Forms.Form

    Friend WithEvents OpenFileButton As System.Windows.Forms.Button
    Friend WithEvents MessageButton As System.Windows.Forms.Button
    Friend WithEvents InfoButton As System.Windows.Forms.Button
    Friend WithEvents NoticeButton As System.Windows.Forms.Button

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.OpenFileButton = New System.Windows.Forms.Button()
        Me.MessageButton = New System.Windows.Forms.Button()
        Me.InfoButton = New System.Windows.Forms.Button()
        Me.NoticeButton = New System.Windows.Forms.Button()
        Me.OpenFileButton.Location = New System.Drawing.Point(12, 12)
        Me.OpenFileButton.Size = New System.Drawing.Size(75, 23)
        Me.OpenFileButton.Text = "Open file"
        AddHandler Me.OpenFileButton.Click, AddressOf OpenFile_Click
        Me.MessageButton.Location = New System.Drawing.Point(93, 12)
        Me.MessageButton.Size = New System.Drawing.Size(75, 23)
        Me.MessageButton.Text = "Message"
        AddHandler Me.MessageButton.Click, AddressOf ShowMessage_Click
        Me.InfoButton.Location = New System.Drawing.Point(174, 12)
        Me.InfoButton.Size = New System.Drawing.Size(75, 23)
        Me.InfoButton.Text = "Info"
        AddHandler Me.InfoButton.Click, AddressOf ShowInfo_Click
        Me.NoticeButton.Location = New System.Drawing.Point(255, 12)
        Me.NoticeButton.Size = New System.Drawing.Size(75, 23)
        Me.NoticeButton.Text = "Notice"
        AddHandler Me.NoticeButton.Click, AddressOf ShowNotice_Click
        Me.ClientSize = New System.Drawing.Size(342, 47)
        Me.Controls.Add(Me.OpenFileButton)
        Me.Controls.Add(Me.MessageButton)
        Me.Controls.Add(Me.InfoButton)
        Me.Controls.Add(Me.NoticeButton)
    End Sub
End Class
