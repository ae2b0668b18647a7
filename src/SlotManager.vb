''' <summary>
''' Takes a slot number from 1 to 10 typed into a text box, stores it in a file, then reads it back
''' and writes signature text to that slot's numbered file through FileArrayIO. The click handler
''' writes the selection before calling the parameterless SaveEntries, which reads SelectedDB from
''' that file. Other handlers rewrite SignatureBox through LineSearch or open the about dialog.
''' </summary>
Public NotInheritable Class SlotManager

    Private SelectedDB As String
    Private szUDB_Sig_array() As String = {String.Empty, String.Empty, String.Empty, String.Empty, String.Empty, String.Empty, String.Empty, String.Empty, String.Empty, String.Empty}
    Private szUDB_PS_array() As String = {"", "", "", "", "", "", "", "", "", ""}
    Private szUDB_HS_array() As String = {"", "", "", "", "", "", "", "", "", ""}
    ''' <summary>
    ''' Evaluated once when the instance is created, so a selection file that appears later is not
    ''' reread by SaveEntries.
    ''' </summary>
    Private udbFileExists = My.Computer.FileSystem.FileExists("")
    Private CanLoadList() = {False, False, False, False, False, False, False, False, False, False}
    Private szSelectedDB As String
    Private szUDB_Names_array() As String = {String.Empty, String.Empty, String.Empty, String.Empty, String.Empty, String.Empty, String.Empty, String.Empty, String.Empty, String.Empty}
    Private CanReadUDB() = {False, False, False, False, False, False, False, False, False, False}
    Private szTallelio_AddOn_Ascii As String
    Private szTallelio_AddOn_Name As String
    Private szTallelio_AddOn_EPS As String
    Private szSectionName As String
    Private szStringArray() As String = {String.Empty, String.Empty, String.Empty, String.Empty, String.Empty, String.Empty, String.Empty, String.Empty, String.Empty, String.Empty}
    Private szEPS_Array() = {False, False, False, False, False, False, False, False, False, False}

    Private Sub SaveEntries(sender As Object, e As EventArgs)
        SelectedDB = SlotBox.Text
        ' Val reads the leading number, so text such as "abc" gives 0 and fails the lower bound,
        ' while "11" fails the upper one.
        If SelectedDB = String.Empty Or Val(SelectedDB) > 10 Or Val(SelectedDB) <= 0 Then
            MsgBox("")
            Exit Sub
        End If
        ' The False argument replaces the file's contents with the selected slot.
        My.Computer.FileSystem.WriteAllText("", SelectedDB, False)
        SaveEntries()
    End Sub

    Private Sub SortEntries(sender As Object, e As EventArgs)
        SignatureBox.Text = LineSearch.SortedJoin(SignatureBox.Text, FieldBox.SelectedItem)
    End Sub

    Private Sub GroupEntries(sender As Object, e As EventArgs)
        SignatureBox.Text = LineSearch.GroupedJoin(SignatureBox.Text, FieldBox.SelectedItem)
    End Sub

    Private Sub ShowAbout(sender As Object, e As EventArgs)
        AboutHandlers.ShowDialog()
    End Sub

    Public Sub SaveEntries()

        If udbFileExists Then
            SelectedDB = My.Computer.FileSystem.ReadAllText("")
        End If

        ' Refreshes the existence flags for all ten slots before the write decision.
        CheckFiles(CanLoadList, CanReadUDB)

        If Val(SelectedDB) >= 1 Then
            ' Only slot 1 is written, and only when its file does not exist yet: for SelectedDB
            ' "1" with CanLoadList(0) False, Not (True And False) is True, so WriteFiles appends
            ' szUDB_Sig_array(0) to file 1.
            If Not (SelectedDB = 1 And CanLoadList(0)) Then
                If SelectedDB = 1 Then
                    WriteFiles(szUDB_Sig_array, SelectedDB, szUDB_Names_array)
                End If
            End If
        End If

    End Sub
End Class
