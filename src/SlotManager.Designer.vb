<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class SlotManager
    Inherits System.Windows.Forms.Form

    Friend WithEvents SlotBox As System.Windows.Forms.ComboBox
    Friend WithEvents SaveButton As System.Windows.Forms.Button
    Friend WithEvents SignatureBox As System.Windows.Forms.TextBox
    Friend WithEvents FieldBox As System.Windows.Forms.ComboBox
    Friend WithEvents SortButton As System.Windows.Forms.Button
    Friend WithEvents GroupButton As System.Windows.Forms.Button
    Friend WithEvents AboutButton As System.Windows.Forms.Button

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.SlotBox = New System.Windows.Forms.ComboBox()
        Me.SaveButton = New System.Windows.Forms.Button()
        Me.SignatureBox = New System.Windows.Forms.TextBox()
        Me.FieldBox = New System.Windows.Forms.ComboBox()
        Me.SortButton = New System.Windows.Forms.Button()
        Me.GroupButton = New System.Windows.Forms.Button()
        Me.AboutButton = New System.Windows.Forms.Button()
        Me.SlotBox.Items.AddRange(New Object() {1, 2, 3, 4, 5, 6, 7, 8, 9, 10})
        Me.SlotBox.Location = New System.Drawing.Point(12, 12)
        Me.SlotBox.Size = New System.Drawing.Size(80, 21)
        Me.SaveButton.Location = New System.Drawing.Point(98, 11)
        Me.SaveButton.Size = New System.Drawing.Size(75, 23)
        Me.SaveButton.Text = "Save"
        AddHandler Me.SaveButton.Click, AddressOf SaveEntries
        Me.SignatureBox.Location = New System.Drawing.Point(12, 40)
        Me.SignatureBox.AcceptsReturn = True
        Me.SignatureBox.Multiline = True
        Me.SignatureBox.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.SignatureBox.Size = New System.Drawing.Size(510, 300)
        Me.FieldBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.FieldBox.Items.AddRange(New Object() {LineSearch.DatabaseField.Name, LineSearch.DatabaseField.Signature})
        Me.FieldBox.SelectedIndex = 0
        Me.FieldBox.Location = New System.Drawing.Point(179, 12)
        Me.FieldBox.Size = New System.Drawing.Size(100, 21)
        Me.SortButton.Location = New System.Drawing.Point(285, 11)
        Me.SortButton.Size = New System.Drawing.Size(75, 23)
        Me.SortButton.Text = "Sort"
        AddHandler Me.SortButton.Click, AddressOf SortEntries
        Me.GroupButton.Location = New System.Drawing.Point(366, 11)
        Me.GroupButton.Size = New System.Drawing.Size(85, 23)
        Me.GroupButton.Text = "One per key"
        AddHandler Me.GroupButton.Click, AddressOf GroupEntries
        Me.AboutButton.Location = New System.Drawing.Point(457, 11)
        Me.AboutButton.Size = New System.Drawing.Size(65, 23)
        Me.AboutButton.Text = "About"
        AddHandler Me.AboutButton.Click, AddressOf ShowAbout
        Me.ClientSize = New System.Drawing.Size(534, 352)
        Me.Controls.Add(Me.SlotBox)
        Me.Controls.Add(Me.SaveButton)
        Me.Controls.Add(Me.SignatureBox)
        Me.Controls.Add(Me.FieldBox)
        Me.Controls.Add(Me.SortButton)
        Me.Controls.Add(Me.GroupButton)
        Me.Controls.Add(Me.AboutButton)
    End Sub
End Class
