''' <summary>
''' Reads and writes a plain INI text file: [Section] lines followed by Key=Value lines. Section
''' and key names match without regard to case. A key that is absent reads as "&lt;&lt;Not Defined&gt;&gt;".
''' </summary>
Public Class INIReadWrite

    Public Const NotDefined As String = "<<Not Defined>>"

    Public Shared Function INIRead(ByVal FilePath As String, ByVal Section As String, ByVal Key As String) As String
        If Not IO.File.Exists(FilePath) Then Return NotDefined
        Dim lb_InSection As Boolean = False
        For Each ls_Line As String In IO.File.ReadAllLines(FilePath)
            Dim ls_Text As String = ls_Line.Trim()
            If ls_Text.StartsWith("[") Then
                lb_InSection = String.Equals(ls_Text.Trim("["c, "]"c).Trim(), Section, StringComparison.OrdinalIgnoreCase)
            ElseIf lb_InSection AndAlso ls_Text.Contains("=") AndAlso String.Equals(ls_Text.Split("="c)(0).Trim(), Key, StringComparison.OrdinalIgnoreCase) Then
                Return ls_Text.Substring(ls_Text.IndexOf("="c) + 1).Trim()
            End If
        Next
        Return NotDefined
    End Function

    ''' <summary>
    ''' Sets Key in Section, replacing its old value; the section is added at the end of the file
    ''' when it is missing, and the file is made when it does not exist.
    ''' </summary>
    Public Shared Sub INIWrite(ByVal FilePath As String, ByVal Section As String, ByVal Key As String, ByVal Value As String)
        Dim lo_Lines As New List(Of String)
        If IO.File.Exists(FilePath) Then lo_Lines.AddRange(IO.File.ReadAllLines(FilePath))
        Dim li_Section As Integer = -1
        Dim li_Insert As Integer = -1
        For li_Index As Integer = 0 To lo_Lines.Count - 1
            Dim ls_Text As String = lo_Lines(li_Index).Trim()
            If ls_Text.StartsWith("[") Then
                If li_Section >= 0 Then Exit For
                If String.Equals(ls_Text.Trim("["c, "]"c).Trim(), Section, StringComparison.OrdinalIgnoreCase) Then li_Section = li_Index : li_Insert = li_Index + 1
            ElseIf li_Section >= 0 AndAlso ls_Text <> "" Then
                If ls_Text.Contains("=") AndAlso String.Equals(ls_Text.Split("="c)(0).Trim(), Key, StringComparison.OrdinalIgnoreCase) Then
                    lo_Lines(li_Index) = Key & "=" & Value
                    IO.File.WriteAllLines(FilePath, lo_Lines.ToArray())
                    Exit Sub
                End If
                li_Insert = li_Index + 1
            End If
        Next
        If li_Section < 0 Then
            lo_Lines.Add("[" & Section & "]")
            li_Insert = lo_Lines.Count
        End If
        lo_Lines.Insert(li_Insert, Key & "=" & Value)
        IO.File.WriteAllLines(FilePath, lo_Lines.ToArray())
    End Sub

End Class
