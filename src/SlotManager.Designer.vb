<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class SlotManager
    Inherits System.Windows.Forms.Form

    Friend WithEvents SlotBox As System.Windows.Forms.ComboBox
    Friend WithEvents SaveButton As System.Windows.Forms.Button
    Friend WithEvents SignatureBox As System.Windows.Forms.TextBox

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.SlotBox = New System.Windows.Forms.ComboBox()
        Me.SaveButton = New System.Windows.Forms.Button()
        Me.SignatureBox = New System.Windows.Forms.TextBox()
        Me.SlotBox.Items.AddRange(New Object() {1, 2, 3, 4, 5, 6, 7, 8, 9, 10})
        Me.SlotBox.Location = New System.Drawing.Point(12, 12)
        Me.SlotBox.Size = New System.Drawing.Size(80, 21)
        Me.SaveButton.Location = New System.Drawing.Point(98, 11)
        Me.SaveButton.Size = New System.Drawing.Size(75, 23)
        Me.SaveButton.Text = "Save"
        AddHandler Me.SaveButton.Click, AddressOf SaveEntries
        Me.SignatureBox.Location = New System.Drawing.Point(12, 40)
        Me.SignatureBox.Multiline = True
        Me.SignatureBox.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.SignatureBox.Size = New System.Drawing.Size(510, 300)
        Me.ClientSize = New System.Drawing.Size(534, 352)
        Me.Controls.Add(Me.SlotBox)
        Me.Controls.Add(Me.SaveButton)
        Me.Controls.Add(Me.SignatureBox)
    End Sub
End Class
