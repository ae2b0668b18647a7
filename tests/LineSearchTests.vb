''' <summary>
''' Checks how LineSearch sorts and groups bracketed entries by name or signature, using a sample
''' text with a header and uneven blank-line gaps.
''' </summary>
Public Class LineSearchTests

    Private Const Header = "; header" & vbCrLf & vbCrLf
    Private Const Beta = "[Beta]" & vbCrLf & "signature = 55 8B EC ?? ??" & vbCrLf & "ep_only = false"
    Private Const Alpha = "[Alpha]" & vbCrLf & "signature = 60 E8 00 00 00 00" & vbCrLf & "ep_only = true"
    Private Const Gamma = "[Gamma]" & vbCrLf & "signature = 55 8B EC ?? ??" & vbCrLf & "ep_only = false"
    Private Const Text = Header & Beta & vbCrLf & vbCrLf & Alpha & vbCrLf & vbCrLf & vbCrLf & Gamma

    Private Shared Function Joined(ParamArray entries() As String) As String
        ' Expected results separate entries by exactly one blank line and omit the header.
        Return String.Join(Environment.NewLine & Environment.NewLine, entries)
    End Function

    <Fact>
    Public Sub SortedJoinOrdersEntriesByKeyAndDropsHeader()
        Assert.Equal(Joined(Alpha, Beta, Gamma), LineSearch.SortedJoin(Text, LineSearch.DatabaseField.Name))
        ' Beta and Gamma share a signature starting 55, which sorts before Alpha's 60, and the tie
        ' keeps input order.
        Assert.Equal(Joined(Beta, Gamma, Alpha), LineSearch.SortedJoin(Text, LineSearch.DatabaseField.Signature))
    End Sub

    <Fact>
    Public Sub GroupedJoinKeepsFirstEntryOfEachKey()
        Assert.Equal(Joined(Beta, Alpha, Gamma), LineSearch.GroupedJoin(Text, LineSearch.DatabaseField.Name))
        ' Gamma repeats Beta's signature, so only Beta survives, followed by Alpha in first-seen
        ' order.
        Assert.Equal(Joined(Beta, Alpha), LineSearch.GroupedJoin(Text, LineSearch.DatabaseField.Signature))
    End Sub

    <Fact>
    Public Sub TextWithoutEntryComesBackUnchanged()
        Assert.Equal(Header, LineSearch.SortedJoin(Header, LineSearch.DatabaseField.Name))
        Assert.Equal(Header, LineSearch.GroupedJoin(Header, LineSearch.DatabaseField.Signature))
    End Sub

End Class
