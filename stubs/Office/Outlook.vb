' Stand-in for Microsoft.Office.Interop.Outlook (Outlook is a host program, not here): an Application made by New or
' CreateObject("Outlook.Application") makes mail items that keep what is put in them; Display shows nothing.
Imports System.Runtime.InteropServices

Namespace Microsoft.Office.Interop.Outlook

    Public Enum OlItemType
        olMailItem = 0
    End Enum

    Public Enum OlBodyFormat
        olFormatUnspecified = 0
        olFormatPlain = 1
        olFormatHTML = 2
        olFormatRichText = 3
    End Enum

    <ProgId("Outlook.Application")>
    Public Class Application
        Public Function CreateItem(ByVal ItemType As OlItemType) As Object
            Return New MailItem
        End Function
    End Class

    Public Class MailItem
        Public Property [To] As String = ""
        Public Property Subject As String = ""
        Public Property Body As String = ""
        Public Property HTMLBody As String = ""
        Public Property BodyFormat As OlBodyFormat = OlBodyFormat.olFormatPlain
        Public ReadOnly Property Attachments As New Attachments
        Public Sub Display(Optional ByVal Modal As Object = Nothing)
        End Sub
    End Class

    Public Class Attachments
        Inherits List(Of String)
        ''' <summary>Attaches the file at Source; a missing file raises an error as Outlook does.</summary>
        Public Overloads Function Add(ByVal Source As String) As String
            If Not IO.File.Exists(Source) Then Throw New IO.FileNotFoundException("Cannot find this file. Verify the path and file name are correct.", Source)
            MyBase.Add(Source)
            Return Source
        End Function
    End Class

End Namespace
