' Splits text into blocks at blank lines, keeps only blocks that don't begin with a semicolon and
' that hold a signature line followed by an ep_only true/false line, and rejoins them with one
' blank line between. The two join functions pick a key regex for the chosen field, then either
' sort blocks by that key or keep one block per key. Both return the input unchanged when no block
' qualifies.
Imports System.Text.RegularExpressions

Friend NotInheritable Class LineSearch

	Friend Enum DatabaseField
		Name
		Signature
	End Enum

	Partial Friend NotInheritable Class Patterns
		Private Sub New()
		End Sub

		''' <summary>
		''' Two or more line breaks in a row, so any run of blank lines ends a block.
		''' </summary>
		Friend Shared ReadOnly NewLines As New Regex("(?:\r?\n){2,}")
		Friend Shared ReadOnly KnownBeginning As New Regex("^\s*;")
		Friend Shared ReadOnly KnownEnd As New Regex("signature\s*=.*\r?\n\s*ep_only\s*=\s*(?:true|false)", RegexOptions.IgnoreCase)
		''' <summary>
		''' Name key: the first bracketed text that stays on one line.
		''' </summary>
		Friend Shared ReadOnly NameBeginning As New Regex("\[[^\]\r\n]*\]")
	End Class

	''' <summary>
	''' Returns the proper signature lines
	''' </summary>
	Friend Shared Function CandidateLines(signature As String) As IEnumerable(Of String)
		' Trim strips only CR/LF characters from both ends, not spaces or tabs.
		Return From line As String In Patterns.NewLines.Split(signature)
				Where _
					Not Patterns.KnownBeginning.IsMatch(line) AndAlso
					Patterns.KnownEnd.IsMatch(line)
				Select line.Trim(Environment.NewLine.ToCharArray)
	End Function

	Friend Shared Function SortedJoin(signature As String, field As DatabaseField) As String
		Dim signatureRegex As Regex

		Select Case field
			Case DatabaseField.Name
				signatureRegex = Patterns.NameBeginning
			Case DatabaseField.Signature
				signatureRegex = Patterns.KnownEnd
			Case Else
				signatureRegex = Nothing
		End Select

		Dim lines As IEnumerable(Of String) = CandidateLines(signature)
		If lines.Count < 1 Then Return signature

		Dim sortedLines =
			From line In lines
			Order By signatureRegex.Match(line).Value
			Select line
		Return String.Join(Environment.NewLine & Environment.NewLine, sortedLines)
	End Function

	Friend Shared Function GroupedJoin(signature As String, field As DatabaseField) As String
		Dim signatureRegex As Regex

		Select Case field
			Case DatabaseField.Name
				signatureRegex = Patterns.NameBeginning
			Case DatabaseField.Signature
				signatureRegex = Patterns.KnownEnd
			Case Else
				signatureRegex = Nothing
		End Select

		Dim lines = CandidateLines(signature)
		If lines.Count < 1 Then Return signature

		Dim compressedLines =
			From line In lines
			Group line By signatureRegex.Match(line).Value Into Group
			Select Group.First

		Return String.Join(Environment.NewLine & Environment.NewLine, compressedLines)
	End Function

End Class
