' Stand-in for the Infragistics grid Excel exporter (for this project, on Mono): Export writes the
' grid's visible band 0 columns and its rows to the given path as a SpreadsheetML 2003 XML
' workbook, which spreadsheet programs open.
Imports System.ComponentModel
Imports System.Globalization
Imports System.Xml

Namespace Infragistics.Win.UltraWinGrid.ExcelExport

    Public Class UltraGridExcelExporter
        Inherits Component

        Private Const Ss As String = "urn:schemas-microsoft-com:office:spreadsheet"

        Public Sub New()
        End Sub

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        ''' <summary>
        ''' Unlike the library exporter, which writes a native Excel workbook, returns it and also
        ''' exports child bands, this one returns nothing and writes SpreadsheetML XML with only
        ''' band 0's visible columns and top-level rows; column formats and appearances are not
        ''' carried over.
        ''' </summary>
        Public Sub Export(ByVal grid As UltraGrid, ByVal fileName As String)
            Dim cols As New List(Of UltraGridColumn)
            For Each col As UltraGridColumn In grid.DisplayLayout.Bands(0).Columns
                If Not col.Hidden Then cols.Add(col)
            Next
            ' Mono with MONO_IOMAP opens C:\Temp\X\f.xls as C:/Temp/X/f.xls but makes the caller's
            ' Directory.CreateDirectory("C:\Temp\X") as one folder of that name: make the folder the file goes to.
            IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(IO.Path.GetFullPath(fileName.Replace("\"c, "/"c))))
            Using w As XmlWriter = XmlWriter.Create(fileName, New XmlWriterSettings With {.Indent = True})
                w.WriteStartDocument()
                w.WriteProcessingInstruction("mso-application", "progid=""Excel.Sheet""")
                w.WriteStartElement("", "Workbook", Ss)
                w.WriteAttributeString("xmlns", "ss", Nothing, Ss)
                w.WriteStartElement("", "Styles", Ss)
                WriteStyle(w, "h", "Font", "Bold", "1")
                WriteStyle(w, "d", "NumberFormat", "Format", "General Date")
                w.WriteEndElement()
                w.WriteStartElement("", "Worksheet", Ss)
                w.WriteAttributeString("ss", "Name", Ss, "Sheet1")
                w.WriteStartElement("", "Table", Ss)
                w.WriteStartElement("", "Row", Ss)
                For Each col As UltraGridColumn In cols
                    WriteCell(w, col.Header.Caption, "h")
                Next
                w.WriteEndElement()
                For i As Integer = 0 To grid.Rows.Count - 1
                    w.WriteStartElement("", "Row", Ss)
                    For Each col As UltraGridColumn In cols
                        WriteCell(w, grid.Rows(i).Cells(col.Key).Value, Nothing)
                    Next
                    w.WriteEndElement()
                Next
                w.WriteEndDocument()
            End Using
        End Sub

        Private Shared Sub WriteStyle(ByVal w As XmlWriter, ByVal id As String, ByVal element As String, ByVal attribute As String, ByVal value As String)
            w.WriteStartElement("", "Style", Ss)
            w.WriteAttributeString("ss", "ID", Ss, id)
            w.WriteStartElement("", element, Ss)
            w.WriteAttributeString("ss", attribute, Ss, value)
            w.WriteEndElement()
            w.WriteEndElement()
        End Sub

        ''' <summary>One cell: numbers as Number, dates as DateTime, booleans as Boolean, the rest as String; empty for null.</summary>
        Private Shared Sub WriteCell(ByVal w As XmlWriter, ByVal value As Object, ByVal style As String)
            w.WriteStartElement("", "Cell", Ss)
            If TypeOf value Is Date Then style = "d"
            If style IsNot Nothing Then w.WriteAttributeString("ss", "StyleID", Ss, style)
            If value IsNot Nothing AndAlso Not TypeOf value Is DBNull Then
                Dim kind As String = "String"
                Dim text As String = Convert.ToString(value, CultureInfo.InvariantCulture)
                Select Case Type.GetTypeCode(value.GetType())
                    Case TypeCode.Byte, TypeCode.SByte, TypeCode.Int16, TypeCode.UInt16, TypeCode.Int32, TypeCode.UInt32,
                         TypeCode.Int64, TypeCode.UInt64, TypeCode.Single, TypeCode.Double, TypeCode.Decimal
                        kind = "Number"
                    Case TypeCode.Boolean
                        kind = "Boolean" : text = If(CBool(value), "1", "0")
                    Case TypeCode.DateTime
                        kind = "DateTime" : text = CDate(value).ToString("yyyy-MM-ddTHH:mm:ss", CultureInfo.InvariantCulture)
                End Select
                w.WriteStartElement("", "Data", Ss)
                w.WriteAttributeString("ss", "Type", Ss, kind)
                w.WriteString(text)
                w.WriteEndElement()
            End If
            w.WriteEndElement()
        End Sub
    End Class

End Namespace
