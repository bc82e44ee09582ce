' Validates text that may hold several email addresses separated by semicolons or commas.
' IsValidEmail splits the list and checks the shape of each entry. IsVaildEmailSeperator
' separately checks that there are enough separators for the number of @ signs. Both are Shared,
' keep no state, and can be called in either order.
Imports System.Text.RegularExpressions

Public Class ClsValidation

    Public Shared Function IsValidEmail(ByVal email As String) As Boolean
        Dim isemailadd As Boolean
        Dim emailadd() As String
        Dim SplitEmailAddress() As String
        Dim _localName, _domain As String
        Dim count As Integer
        Try
            isemailadd = False

            If email <> "" Then
                emailadd = Text.RegularExpressions.Regex.Split(email, "(;|,)")
                For count = 0 To emailadd.Length - 1
                    ' Any entry with more than one @ fails the whole list at once.
                    If Regex.Matches(emailadd(count), "@").Count > 1 Then
                        isemailadd = False
                        Exit For
                    Else
                        ' Separator elements and empty entries are skipped, so they neither pass
                        ' nor fail the list.
                        If Text.RegularExpressions.Regex.Matches(emailadd(count), "(;|,)").Count = 0 And emailadd(count) <> "" Then
                            SplitEmailAddress = emailadd(count).Split("@".ToCharArray, 2)
                            ' An entry needs exactly one @ and no space inside its trimmed text;
                            ' leading or trailing spaces are allowed.
                            If SplitEmailAddress.Length = 2 And InStr(Trim(emailadd(count)), " ") = 0 Then
                                _localName = SplitEmailAddress(0)
                                _domain = SplitEmailAddress(1)
                                If _domain.Split(".".ToCharArray, 2).Length = 2 Then
                                    isemailadd = True
                                Else
                                    isemailadd = False
                                    Exit For
                                End If
                            Else
                                isemailadd = False
                                Exit For
                            End If
                        End If
                    End If
                Next
            End If

            _localName = String.Empty
            _domain = String.Empty
            ' True only when at least one real entry was checked and none failed; an empty string
            ' or a list of bare separators gives False.
            Return isemailadd
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Shared Function IsVaildEmailSeperator(ByVal email As String)
        Dim isValidSeperator As Boolean = True
        Dim noofatChars As Integer
        Dim noleftover As Integer
        Try
            noofatChars = Regex.Matches(email, "@").Count

            If noofatChars >= 2 Then
                noleftover = noofatChars - 1
                If Regex.Matches(email, "(;|,)").Count < noleftover Then isValidSeperator = False
            End If

            Return isValidSeperator
        Catch ex As Exception
            Throw ex
        End Try
    End Function

End Class
