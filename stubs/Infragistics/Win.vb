' Stand-in for the Infragistics WinForms controls (for this project, on Mono): the shared
' Infragistics.Win types. Appearance keeps the values the designers set and applies the
' simple ones (back colour, fore colour, font, image) to a Windows Forms control.
Imports System.ComponentModel

Namespace Infragistics.Win

    Public Enum DefaultableBoolean
        [Default]
        [True]
        [False]
    End Enum

    Public Enum Alpha
        [Default]
        Opaque
        Transparent
        UseAlphaLevel
    End Enum

    Public Enum AutoCompleteMode
        [Default]
        None
        Append
        Suggest
        SuggestAppend
    End Enum

    ''' <summary>
    ''' BackHatchStyle, GradientAlignment and UIElementButtonStyle hold only some of the values that
    ''' the Infragistics enums of the same names have.
    ''' </summary>
    Public Enum BackHatchStyle
        [Default]
        None
        Cross
    End Enum

    Public Enum GradientAlignment
        [Default]
        Element
    End Enum

    Public Enum GradientStyle
        [Default]
        None
        Vertical
        Horizontal
        ForwardDiagonal
        Circular
        VerticalBump
        SkewHorizontal
        Vertical3DBump
        GlassTop50
        VerticalWithGlassTop50
    End Enum

    Public Enum HAlign
        [Default]
        Left
        Center
        Right
    End Enum

    Public Enum VAlign
        [Default]
        Top
        Middle
        Bottom
    End Enum

    Public Enum HeaderStyle
        [Default]
        Standard
        WindowsVista
        WindowsXPCommand
        XPThemed
    End Enum

    Public Enum TextTrimming
        [Default]
        None
        Character
        Word
        EllipsisCharacter
    End Enum

    Public Enum UIElementBorderStyle
        [Default]
        None
        Dotted
        Dashed
        Solid
        Raised
        InsetSoft
        Etched
        Rounded4
        Rounded4Thick
        RoundedSoft
        TwoColor
        WindowsVista
        WindowsXPCommandButton
        SolidAutoColor
        Rounded
    End Enum

    Public Enum UIElementButtonStyle
        [Default]
        Office2003
    End Enum

    ''' <summary>An integer that may be left at its default.</summary>
    Public Structure DefaultableInteger
        Public ReadOnly Value As Integer
        Public Sub New(ByVal value As Integer)
            Me.Value = value
        End Sub
    End Structure

    ''' <summary>Font settings of an Appearance; the *AsString forms are "True"/"False".</summary>
    Public Class FontData
        Public Name As String
        Public SizeInPoints As Single
        Public Bold As DefaultableBoolean
        Public Italic As DefaultableBoolean
        Public Strikeout As DefaultableBoolean
        Public Underline As DefaultableBoolean

        Private Shared Function Parse(ByVal s As String) As DefaultableBoolean
            If String.Equals(s, "True", StringComparison.OrdinalIgnoreCase) Then Return DefaultableBoolean.True
            If String.Equals(s, "False", StringComparison.OrdinalIgnoreCase) Then Return DefaultableBoolean.False
            Return DefaultableBoolean.Default
        End Function

        Public Property BoldAsString As String
            Get
                Return Bold.ToString()
            End Get
            Set(ByVal value As String)
                Bold = Parse(value)
            End Set
        End Property
        Public Property ItalicAsString As String
            Get
                Return Italic.ToString()
            End Get
            Set(ByVal value As String)
                Italic = Parse(value)
            End Set
        End Property
        Public Property StrikeoutAsString As String
            Get
                Return Strikeout.ToString()
            End Get
            Set(ByVal value As String)
                Strikeout = Parse(value)
            End Set
        End Property
        Public Property UnderlineAsString As String
            Get
                Return Underline.ToString()
            End Get
            Set(ByVal value As String)
                Underline = Parse(value)
            End Set
        End Property

        ''' <summary>The font these settings make from a base font, or Nothing when nothing is set.</summary>
        Public Function ToFont(ByVal baseFont As Font) As Font
            If String.IsNullOrEmpty(Name) AndAlso SizeInPoints <= 0 AndAlso Bold = DefaultableBoolean.Default AndAlso
               Italic = DefaultableBoolean.Default AndAlso Underline = DefaultableBoolean.Default AndAlso Strikeout = DefaultableBoolean.Default Then Return Nothing
            If baseFont Is Nothing Then baseFont = Control.DefaultFont
            Dim st As FontStyle = baseFont.Style
            st = Flag(st, FontStyle.Bold, Bold) : st = Flag(st, FontStyle.Italic, Italic)
            st = Flag(st, FontStyle.Underline, Underline) : st = Flag(st, FontStyle.Strikeout, Strikeout)
            Try
                Return New Font(If(String.IsNullOrEmpty(Name), baseFont.FontFamily.Name, Name), If(SizeInPoints > 0, SizeInPoints, baseFont.SizeInPoints), st)
            Catch ex As ArgumentException
                Return Nothing
            End Try
        End Function

        Private Shared Function Flag(ByVal st As FontStyle, ByVal f As FontStyle, ByVal v As DefaultableBoolean) As FontStyle
            If v = DefaultableBoolean.True Then Return st Or f
            If v = DefaultableBoolean.False Then Return st And Not f
            Return st
        End Function
    End Class

    ''' <summary>Colours, font, alignment and image of an element; Changed is raised on each change
    ''' so the control that uses it can apply it again.</summary>
    Partial Public Class Appearance
        Private mBackColor As Color = Color.Empty
        Private mForeColor As Color = Color.Empty
        Private mImage As Object
        Public ReadOnly FontData As New FontData
        ''' <summary>
        ''' BackColor2, the gradient, hatch, border and alpha fields, and TextTrimming are only
        ''' stored. ApplyTo sets just the back colour, fore colour, font and image, so the
        ''' gradients, hatching and borders that Infragistics controls paint from an Appearance
        ''' never show here.
        ''' </summary>
        Public BackColor2 As Color
        Public BackGradientAlignment As GradientAlignment
        Public BackGradientStyle As GradientStyle
        Public BackHatchStyle As BackHatchStyle
        Public BorderAlpha As Alpha
        Public BorderColor As Color
        Public BorderColor2 As Color
        Public TextHAlign As HAlign
        Public TextVAlign As VAlign
        Public TextTrimming As TextTrimming

        Public Event Changed As EventHandler

        Public Sub New()
        End Sub

        Public Property BackColor As Color
            Get
                Return mBackColor
            End Get
            Set(ByVal value As Color)
                mBackColor = value : RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property
        Public Property ForeColor As Color
            Get
                Return mForeColor
            End Get
            Set(ByVal value As Color)
                mForeColor = value : RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property
        Public Property Image As Object
            Get
                Return mImage
            End Get
            Set(ByVal value As Object)
                mImage = value : RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property
        Public Property TextHAlignAsString As String
            Get
                Return TextHAlign.ToString()
            End Get
            Set(ByVal value As String)
                TextHAlign = CType([Enum].Parse(GetType(HAlign), value, True), HAlign)
            End Set
        End Property
        Public Property TextVAlignAsString As String
            Get
                Return TextVAlign.ToString()
            End Get
            Set(ByVal value As String)
                TextVAlign = CType([Enum].Parse(GetType(VAlign), value, True), VAlign)
            End Set
        End Property

        ''' <summary>The Windows Forms alignment of TextHAlign/TextVAlign, or the given default.</summary>
        Public Function TextAlign(ByVal dflt As ContentAlignment) As ContentAlignment
            If TextHAlign = HAlign.Default AndAlso TextVAlign = VAlign.Default Then Return dflt
            Dim col As Integer = If(TextHAlign = HAlign.Center, 1, If(TextHAlign = HAlign.Right, 2, 0))
            Dim row As Integer = If(TextVAlign = VAlign.Middle, 1, If(TextVAlign = VAlign.Bottom, 2, 0))
            Return CType((1 << col) << (4 * row), ContentAlignment)
        End Function

        ''' <summary>Sets the colours and font that are set here on a control.</summary>
        Public Sub ApplyTo(ByVal ctl As Control)
            If ctl Is Nothing Then Return
            Dim ts As ToolStrip = TryCast(ctl, ToolStrip)
            If ts IsNot Nothing Then ' Mono's ToolStrip hides the Control colour and font properties with its own
                If Not mBackColor.IsEmpty Then ts.BackColor = mBackColor
                If Not mForeColor.IsEmpty Then ts.ForeColor = mForeColor
                Dim tf As Font = FontData.ToFont(ts.Font)
                If tf IsNot Nothing Then ts.Font = tf
                Return
            End If
            If Not mBackColor.IsEmpty Then
                Try
                    ctl.BackColor = mBackColor
                Catch ex As ArgumentException ' transparent colour on a control that has none
                End Try
            End If
            If Not mForeColor.IsEmpty Then ctl.ForeColor = mForeColor
            Dim f As Font = FontData.ToFont(ctl.Font)
            If f IsNot Nothing Then ctl.Font = f
        End Sub

        ''' <summary>Sets the colours, font and image that are set here on a tool strip item.</summary>
        Public Sub ApplyTo(ByVal item As ToolStripItem)
            If item Is Nothing Then Return
            If Not mBackColor.IsEmpty Then item.BackColor = mBackColor
            If Not mForeColor.IsEmpty Then item.ForeColor = mForeColor
            Dim f As Font = FontData.ToFont(item.Font)
            If f IsNot Nothing Then item.Font = f
            If TypeOf mImage Is Image Then item.Image = CType(mImage, Image)
        End Sub
    End Class

End Namespace
