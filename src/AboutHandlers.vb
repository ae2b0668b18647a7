''' <summary>
''' Click handlers that show message boxes; one starts a file instead when it exists, and one builds
''' its message from two instance text fields.
''' </summary>
Public NotInheritable Class AboutHandlers

    Private infoText1 As String = ""
    Private infoText2 As String = ""

    Private Sub OpenFile_Click(sender As Object, e As EventArgs)
        ' Starts the file only when it exists. Otherwise a message is shown instead.
        If My.Computer.FileSystem.FileExists("") Then
            Process.Start("")
            ' Exiting here keeps the message from also showing once the file starts.
            Exit Sub
        End If
        MsgBox("")
    End Sub

    Private Sub ShowMessage_Click(sender As Object, e As EventArgs)
        MsgBox("")
    End Sub

    Private Sub ShowInfo_Click(sender As Object, e As EventArgs)
        MsgBox("" & infoText1 & "" & infoText2)
    End Sub

    Private Sub ShowNotice_Click(sender As Object, e As EventArgs)
        MsgBox("")
    End Sub

End Class
