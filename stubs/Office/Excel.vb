' Stand-in for Microsoft.Office.Interop.Excel (Excel is a host program, not here): an Application made by New or
' CreateObject("Excel.Application") opens a workbook by path and hands out its sheets and cells, which keep what is put in them.
Imports System.Runtime.InteropServices

Namespace Microsoft.Office.Interop.Excel

    <ProgId("Excel.Application")>
    Public Class Application
        Public ReadOnly Property Workbooks As New Workbooks
        Public Sub Quit()
            Workbooks.Clear()
        End Sub
    End Class

    Public Class ApplicationClass
        Inherits Application
    End Class

    Public Class Workbooks
        Inherits List(Of Workbook)
        ''' <summary>Opens the workbook at Filename; a missing file raises an error as Excel does.</summary>
        Public Function Open(ByVal Filename As String, ParamArray ByVal Options() As Object) As Workbook
            If Not IO.File.Exists(Filename) Then Throw New IO.FileNotFoundException("'" & Filename & "' could not be found.", Filename)
            Dim lo As New Workbook With {.FullName = Filename}
            Add(lo)
            Return lo
        End Function
    End Class

    Public Class Workbook
        Public Property FullName As String
        Public ReadOnly Property Worksheets As New Sheets
        Public Sub Close()
        End Sub
    End Class

    ''' <summary>Sheets by name or 1-based position; a book starts with Sheet1.</summary>
    Public Class Sheets
        Private ReadOnly wl_Sheets As New List(Of Worksheet) From {New Worksheet With {.Name = "Sheet1"}}
        Default Public ReadOnly Property Item(ByVal Index As Object) As Object
            Get
                If TypeOf Index Is String Then
                    Dim lo = wl_Sheets.Find(Function(s) String.Equals(s.Name, CStr(Index), StringComparison.OrdinalIgnoreCase))
                    If lo Is Nothing Then Throw New COMException("Invalid index.")
                    Return lo
                End If
                Return wl_Sheets(CInt(Index) - 1)
            End Get
        End Property
    End Class

    Public Class Worksheet
        Public Property Name As String
        Private ReadOnly wd_Values As New Dictionary(Of String, Object)
        ''' <summary>Cells(row, column) is the cell at that place.</summary>
        Public ReadOnly Property Cells As New Range(wd_Values)
    End Class

    Public Class Range
        Private ReadOnly wd_Values As Dictionary(Of String, Object)
        Private ReadOnly ws_Key As String
        Friend Sub New(ByVal values As Dictionary(Of String, Object), Optional ByVal key As String = Nothing)
            wd_Values = values
            ws_Key = key
        End Sub
        Default Public ReadOnly Property Item(ByVal RowIndex As Object, ByVal ColumnIndex As Object) As Range
            Get
                Return New Range(wd_Values, CInt(RowIndex) & "," & CInt(ColumnIndex))
            End Get
        End Property
        Public Property Value As Object
            Get
                Dim lo As Object = Nothing
                wd_Values.TryGetValue(ws_Key, lo)
                Return lo
            End Get
            Set(ByVal v As Object)
                wd_Values(ws_Key) = v
            End Set
        End Property
    End Class

End Namespace
