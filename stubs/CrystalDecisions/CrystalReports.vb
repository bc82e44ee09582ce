' Stand-in for Crystal Reports (CrystalDecisions.*), a report renderer whose .rpt files are not in the project:
' ReportDocument keeps the report path, logon, parameters, formulas and selection it is given; the viewer keeps its ReportSource.
Imports CrystalDecisions.Shared

Namespace CrystalDecisions.Shared

    Public Class ConnectionInfo
        Public Property ServerName As String
        Public Property DatabaseName As String
        Public Property UserID As String
        Public Property Password As String
    End Class

    Public Class TableLogOnInfo
        Public Property ConnectionInfo As New ConnectionInfo
    End Class

    Public Class ParameterDiscreteValue
        Public Property Value As Object
    End Class

    Public Class ParameterValues
        Inherits List(Of ParameterDiscreteValue)
    End Class

    Public Enum DestinationType
        DiskFile = 1
    End Enum

End Namespace

Namespace CrystalDecisions.CrystalReports.Engine

    Public Class ReportDocument
        Inherits System.ComponentModel.Component
        Public Property FileName As String = ""
        Public Property RecordSelectionFormula As String = ""
        Public ReadOnly Property DataDefinition As New DataDefinition
        Public ReadOnly Property Database As New Database
        ''' <summary>Keeps the path; the layout inside the .rpt is not read.</summary>
        Public Sub Load(ByVal filename As String)
            Me.FileName = filename
        End Sub
        ''' <summary>No file is held open, so there is nothing to release.</summary>
        Public Sub Close()
        End Sub
    End Class

    Public Class DataDefinition
        Public ReadOnly Property ParameterFields As New ParameterFieldDefinitions
        Public ReadOnly Property FormulaFields As New FormulaFieldDefinitions
    End Class

    ''' <summary>Fields by name (made on first use) or by position.</summary>
    Public MustInherit Class FieldDefinitions(Of T As {FieldDefinition, New})
        Protected ReadOnly wl_Items As New List(Of T)
        Default Public ReadOnly Property Item(ByVal index As Object) As T
            Get
                If TypeOf index Is String Then
                    Dim lo As T = wl_Items.Find(Function(f) String.Equals(f.Name, CStr(index), StringComparison.OrdinalIgnoreCase))
                    If lo Is Nothing Then
                        lo = New T With {.Name = CStr(index)}
                        wl_Items.Add(lo)
                    End If
                    Return lo
                End If
                Return wl_Items(CInt(index))
            End Get
        End Property
    End Class

    Public MustInherit Class FieldDefinition
        Public Property Name As String
    End Class

    Public Class ParameterFieldDefinition
        Inherits FieldDefinition
        Public Property CurrentValues As New ParameterValues
        Public ReadOnly Property ParameterFieldName As String
            Get
                Return Name
            End Get
        End Property
        Public Sub ApplyCurrentValues(ByVal values As ParameterValues)
            CurrentValues = values
        End Sub
    End Class

    Public Class ParameterFieldDefinitions
        Inherits FieldDefinitions(Of ParameterFieldDefinition)
    End Class

    Public Class FormulaFieldDefinition
        Inherits FieldDefinition
        Public Property Text As String = ""
    End Class

    Public Class FormulaFieldDefinitions
        Inherits FieldDefinitions(Of FormulaFieldDefinition)
    End Class

    ''' <summary>The report's tables come from the .rpt file; with no file read there are none.</summary>
    Public Class Database
        Public ReadOnly Property Tables As New List(Of Table)
    End Class

    Public Class Table
        Public Property LogOnInfo As TableLogOnInfo
        Public Sub ApplyLogOnInfo(ByVal logonInfo As TableLogOnInfo)
            Me.LogOnInfo = logonInfo
        End Sub
    End Class

End Namespace

Namespace CrystalDecisions.Windows.Forms

    ''' <summary>The report viewer: keeps the report it is given.</summary>
    Public Class CrystalReportViewer
        Inherits UserControl
        Public Property ActiveViewIndex As Integer = -1
        Public Property DisplayGroupTree As Boolean
        Public Property SelectionFormula As String = ""
        Public Property ViewTimeSelectionFormula As String = ""
        Public Property ReportSource As Object
    End Class

End Namespace
