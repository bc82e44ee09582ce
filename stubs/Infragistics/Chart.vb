' Stand-in for the Infragistics UltraChart control (for this project, on Mono): a plain panel
' that keeps the data source and the settings the designers and dashboards give it, and raises
' InvalidDataReceived when it is given no data. It draws no chart.
Imports System.ComponentModel
Imports Infragistics.UltraChart.Resources.Appearance
Imports Infragistics.UltraChart.Shared.Events
Imports Infragistics.UltraChart.Shared.Styles

Namespace Infragistics.UltraChart.Shared.Styles

    Public Enum AxisIntervalType
        Automatic
        Days
        Months
        Number
        Percent
        Pixels
    End Enum

    Public Enum AxisLabelLayoutBehaviors
        None
        Auto
    End Enum

    Public Enum AxisRangeType
        Automatic
        Custom
    End Enum

    Public Enum AxisTickStyle
        Percentage
        Smart
    End Enum

    ''' <summary>
    ''' Only four of the many chart types in the Infragistics enum are declared here.
    ''' </summary>
    Public Enum ChartType
        ColumnChart
        LineChart
        PieChart
        DoughnutChart
    End Enum

    Public Enum ColorModels
        CustomLinear
        CustomSkin
        LinearGradient
        LinearRange
        Office2007Style
        PastelBrightMix
        PureRandom
        Skin
    End Enum

    Public Enum ColorScaling
        None
        Normal
        Light
        Increasing
        Continuous
        SeriesLinear
        ClipScaling
    End Enum

    Public Enum GradientColoringStyle
        None
        Linear
        Darken
        Darker
    End Enum

    ' Kept in a module so that files importing both Infragistics.Win and this namespace still
    ' resolve a bare GradientStyle to Infragistics.Win.GradientStyle.
    Public Module ChartStyleTypes
        Public Enum GradientStyle
            None
            Vertical
            ForwardDiagonal
            BackwardDiagonal
            Spotlight
        End Enum
    End Module

    Public Enum LegendLocation
        Top
        Bottom
        Right
        TopLeft
    End Enum

    Public Enum LineCapStyle
        NoAnchor
        Flat
        Square
        Round
        ArrowAnchor
        DiamondAnchor
        RoundAnchor
    End Enum

    Public Enum LineDrawStyle
        Solid
        Dash
        Dot
        DashDot
        DotLargeFlat
        LargeDash
        None
    End Enum

    Public Enum PaintElementType
        None
        SolidFill
    End Enum

    Public Enum TextOrientation
        Horizontal
        HorizontalLeftFacing
        Vertical
        VerticalLeftFacing
        VerticalRightFacing
    End Enum

    Public Enum TexturePresets
        None
        Blister3
        Bricks
        DiagonalLeft
        OpaquePlastic
        Stripe135
        Wood
    End Enum

    Public Enum TooltipDisplay
        MouseMove
        MouseHover
        MouseClick
    End Enum

End Namespace

Namespace Infragistics.UltraChart.Shared.Events

    ''' <summary>The text and label style the chart shows in place of invalid data.</summary>
    Public Class ChartDataInvalidEventArgs
        Inherits EventArgs
        Public Property Text As String
        Public ReadOnly Property LabelStyle As New ChartLabelStyle
    End Class

End Namespace

Namespace Infragistics.UltraChart.Resources.Appearance

    Public Class ChartLabelStyle
        Public Property Font As Font
        Public Property FontColor As Color
        Public Property FontSizeBestFit As Boolean
        Public Property HorizontalAlign As StringAlignment
        Public Property VerticalAlign As StringAlignment
    End Class

    Public Class PaintElement
        Public Property ElementType As PaintElementType
        Public Property Fill As Color
        Public Property FillOpacity As Byte
        Public Property Stroke As Color
        Public Property StrokeOpacity As Byte
        Public Property StrokeWidth As Integer
        Public Property Texture As TexturePresets
    End Class

    Public Class GradientEffect
        Public Property Coloring As GradientColoringStyle
        Public Property Style As GradientStyle
    End Class

    Public Class ChartTextAppearance
        Public Property ChartTextFont As Font
        Public Property Column As Integer
        Public Property Row As Integer
        Public Property HorizontalAlign As StringAlignment
        Public Property VerticalAlign As StringAlignment
        Public Property ItemFormatString As String
        Public Property Visible As Boolean
    End Class

    Public Class PieLabelsAppearance
        Public Property Font As Font
        Public Property FormatString As String
        Public Property LeaderLineColor As Color
    End Class

    Public Class PieChartAppearance
        Public ReadOnly Property ChartText As New List(Of ChartTextAppearance)
        Public ReadOnly Property Labels As New PieLabelsAppearance
        Public Property ColumnIndex As Integer
        Public Property RadiusFactor As Double
    End Class

    Public Class DoughnutChartAppearance
        Inherits PieChartAppearance
        Public Property InnerRadius As Integer
        Public Property OthersCategoryPercent As Double
    End Class

    Public Class LineChartAppearance
        Public ReadOnly Property ChartText As New List(Of ChartTextAppearance)
        Public Property StartStyle As LineCapStyle
        Public Property EndStyle As LineCapStyle
        Public Property HighLightLines As Boolean
    End Class

    Public Class ColumnChartAppearance
        Public ReadOnly Property ChartText As New List(Of ChartTextAppearance)
    End Class

    Public Class View3DAppearance
        Public Property Outline As Boolean
        Public Property Perspective As Single
        Public Property Scale As Single
        Public Property XRotation As Single
        Public Property YRotation As Single
        Public Property ZRotation As Single
    End Class

    Public Class MarginsAppearance
        Public Property Left As Integer
        Public Property Right As Integer
        Public Property Top As Integer
        Public Property Bottom As Integer
    End Class

    Public Class LabelLayoutAppearance
        Public Property Behavior As AxisLabelLayoutBehaviors
    End Class

    Public Class SeriesLabelsAppearance
        Public ReadOnly Property Layout As New LabelLayoutAppearance
        Public Property Flip As Boolean
        Public Property Font As Font
        Public Property FontColor As Color
        Public Property FormatString As String
        Public Property HorizontalAlign As StringAlignment
        Public Property VerticalAlign As StringAlignment
        Public Property Orientation As TextOrientation
        Public Property OrientationAngle As Integer
    End Class

    Public Class AxisLabelsAppearance
        Inherits SeriesLabelsAppearance
        Public ReadOnly Property SeriesLabels As New SeriesLabelsAppearance
        Public Property ItemFormatString As String
        Public Property Visible As Boolean = True
    End Class

    Public Class GridlinesAppearance
        Public Property AlphaLevel As Byte
        Public Property Color As Color
        Public Property DrawStyle As LineDrawStyle
        Public Property Visible As Boolean
    End Class

    Public Class ScrollScaleAppearance
        Public Property Height As Integer
        Public Property Width As Integer
        Public Property Visible As Boolean
    End Class

    Public Class AxisItemAppearance
        Public ReadOnly Property Labels As New AxisLabelsAppearance
        Public ReadOnly Property MajorGridLines As New GridlinesAppearance
        Public ReadOnly Property MinorGridLines As New GridlinesAppearance
        Public ReadOnly Property ScrollScale As New ScrollScaleAppearance
        Public Property Extent As Integer
        Public Property LineColor As Color
        Public Property LineEndCapStyle As LineCapStyle
        Public Property LineThickness As Integer
        Public Property RangeMax As Double
        Public Property RangeMin As Double
        Public Property RangeType As AxisRangeType
        Public Property TickmarkInterval As Double
        Public Property TickmarkIntervalType As AxisIntervalType
        Public Property TickmarkStyle As AxisTickStyle
        Public Property Visible As Boolean
    End Class

    Public Class AxisAppearance
        Public ReadOnly Property X As New AxisItemAppearance
        Public ReadOnly Property Y As New AxisItemAppearance
        Public ReadOnly Property Z As New AxisItemAppearance
        Public ReadOnly Property X2 As New AxisItemAppearance
        Public ReadOnly Property Y2 As New AxisItemAppearance
        Public ReadOnly Property Z2 As New AxisItemAppearance
        Public Property BackColor As Color
        Public Property PE As PaintElement
    End Class

    Public Class BorderAppearance
        Public Property Color As Color
        Public Property CornerRadius As Integer
        Public Property Thickness As Integer
    End Class

    Public Class SkinAppearance
        Public ReadOnly Property PEs As New List(Of PaintElement)
        Public Property ApplyRowWise As Boolean
    End Class

    Public Class ColorAppearance
        Public ReadOnly Property Skin As New SkinAppearance
        Public Property AlphaLevel As Byte
        Public Property ColorBegin As Color
        Public Property ColorEnd As Color
        Public Property ModelStyle As ColorModels
        Public Property Scaling As ColorScaling
    End Class

    Public Class EmptyLineStyle
        Public Property DrawStyle As LineDrawStyle
        Public Property StartStyle As LineCapStyle
        Public Property EndStyle As LineCapStyle
        Public Property MidPointAnchors As Boolean
    End Class

    Public Class EmptyAppearance
        Public ReadOnly Property LineStyle As New EmptyLineStyle
    End Class

    Public Class DataAppearance
        Public ReadOnly Property EmptyStyle As New EmptyAppearance
        Public Property MaxValue As Double
        Public Property MinValue As Double
        Public Property SwapRowsAndColumns As Boolean
        Public Property UseMinMax As Boolean
        Public Property ZeroAligned As Boolean
    End Class

    Public Class EffectsAppearance
        Public ReadOnly Property Effects As New List(Of GradientEffect)
    End Class

    Public Class LegendAppearance
        Public ReadOnly Property Margins As New MarginsAppearance
        Public Property AlphaLevel As Byte
        Public Property BackgroundColor As Color
        Public Property BorderColor As Color
        Public Property BorderThickness As Integer
        Public Property Font As Font
        Public Property FontColor As Color
        Public Property Location As LegendLocation
        Public Property SpanPercentage As Integer
        Public Property Visible As Boolean
    End Class

    Public Class TitleAppearance
        Public ReadOnly Property Margins As New MarginsAppearance
        Public Property Extent As Integer
        Public Property Font As Font
        Public Property FontColor As Color
        Public Property HorizontalAlign As StringAlignment
        Public Property VerticalAlign As StringAlignment
        Public Property Text As String = ""
        Public Property Visible As Boolean = True
    End Class

    Public Class TooltipsAppearance
        Public Property Display As TooltipDisplay
        Public Property Font As Font
        Public Property FormatString As String
        Public Property HighlightFillColor As Color
        Public Property HighlightOutlineColor As Color
        Public Property UseControl As Boolean
    End Class

End Namespace

Namespace Infragistics.Win.UltraWinChart

    ''' <summary>A plain panel that keeps the chart's settings and data.</summary>
    Public Class UltraChart
        Inherits Panel
        Implements ISupportInitialize

        Private mDataSource As Object

        Public Event InvalidDataReceived As EventHandler(Of ChartDataInvalidEventArgs)

        Public ReadOnly Property Axis As New AxisAppearance
        Public ReadOnly Property Border As New BorderAppearance
        Public ReadOnly Property ColorModel As New ColorAppearance
        Public ReadOnly Property Data As New DataAppearance
        Public ReadOnly Property Effects As New EffectsAppearance
        Public ReadOnly Property Legend As New LegendAppearance
        Public ReadOnly Property TitleTop As New TitleAppearance
        Public ReadOnly Property TitleBottom As New TitleAppearance
        Public ReadOnly Property TitleRight As New TitleAppearance
        Public ReadOnly Property Tooltips As New TooltipsAppearance
        Public Property ChartType As ChartType = ChartType.ColumnChart
        Public Property PieChart As New PieChartAppearance
        Public Property DoughnutChart As New DoughnutChartAppearance
        Public Property LineChart As New LineChartAppearance
        Public Property ColumnChart As New ColumnChartAppearance
        Public Property Transform3D As New View3DAppearance
        Public Property EmptyChartText As String = ""
        Public Property ScrollBarImage As Image

        Public Property DataSource As Object
            Get
                Return mDataSource
            End Get
            Set(ByVal value As Object)
                mDataSource = value
                CheckData()
            End Set
        End Property

        Public Sub DataBind()
            CheckData()
        End Sub

        ''' <summary>A picture of the control as it is shown.</summary>
        Public ReadOnly Property Image As Image
            Get
                Dim bmp As New Bitmap(Math.Max(Width, 1), Math.Max(Height, 1))
                Try
                    DrawToBitmap(bmp, New Rectangle(0, 0, bmp.Width, bmp.Height))
                Catch ex As Exception ' the picture stays blank where drawing is not supported
                End Try
                Return bmp
            End Get
        End Property

        ''' <summary>Raises InvalidDataReceived when there is no data source or it has no rows.</summary>
        Private Sub CheckData()
            Dim rows As Integer = -1
            If TypeOf mDataSource Is DataTable Then rows = CType(mDataSource, DataTable).Rows.Count
            If TypeOf mDataSource Is DataView Then rows = CType(mDataSource, DataView).Count
            If TypeOf mDataSource Is DataSet Then rows = If(CType(mDataSource, DataSet).Tables.Count = 0, 0, CType(mDataSource, DataSet).Tables(0).Rows.Count)
            If TypeOf mDataSource Is ICollection Then rows = CType(mDataSource, ICollection).Count
            If mDataSource IsNot Nothing AndAlso rows <> 0 Then Return
            ' Changes a handler makes to e.Text or e.LabelStyle are not shown anywhere in this
            ' stub, whereas Infragistics draws that text, in that style, in the chart area in
            ' place of the chart.
            RaiseEvent InvalidDataReceived(Me, New ChartDataInvalidEventArgs With {.Text = EmptyChartText})
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
