''' <summary>
''' Moves text between arrays and files named after a 1-based slot number, pairing array index c-1
''' with file c. Writes append rather than overwrite, each read copies the file into both target
''' arrays, and the existence check always covers ten slots.
''' </summary>
Public Module FileArrayIO

    Public Sub WriteFiles(ByRef UDB_Import_Array_Strings() As String, ByRef UDB_File_Count As Integer, ByRef UDB_Names_array() As String)
        For c As Integer = 1 To UDB_File_Count
            My.Computer.FileSystem.WriteAllText("" & c & "", UDB_Import_Array_Strings(c - 1), True)
        Next
    End Sub

    Public Sub ReadFiles(ByRef UDB_Import_Array_Strings() As Object, ByRef UDB_File_Count As Integer, ByRef UDB_Names_array() As String)
        For c As Integer = 1 To UDB_File_Count
            UDB_Import_Array_Strings(c - 1) = My.Computer.FileSystem.ReadAllText("" & c & "")
            UDB_Names_array(c - 1) = My.Computer.FileSystem.ReadAllText("" & c & "")
        Next
    End Sub

    Public Sub CheckFiles(ByRef UDB_CanLoad() As Object, ByRef UDB_CanRead() As Object)
        ' Both arrays need at least ten elements.
        For c As Integer = 1 To 10
            UDB_CanLoad(c - 1) = My.Computer.FileSystem.FileExists("" & c & "")
            UDB_CanRead(c - 1) = My.Computer.FileSystem.FileExists("" & c & "")
        Next
    End Sub

End Module
