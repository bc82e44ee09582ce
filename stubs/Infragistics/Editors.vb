' Stand-in for the Infragistics WinForms controls (for this project, on Mono):
' Infragistics.Win.FormattedLinkLabel and Infragistics.Win.UltraWinScrollBar.
' UltraFormattedTextEditor is a Label that shows its formatted Value as plain text.
Imports System.Text.RegularExpressions
Imports Infragistics.Win

Namespace Infragistics.Win.FormattedLinkLabel

    Public Class UltraFormattedTextEditor
        Inherits Label

        Private mValue As Object
        Private mAppearance As Appearance
        Public [ReadOnly] As Boolean

        Public Property Appearance As Appearance
            Get
                If mAppearance Is Nothing Then mAppearance = New Appearance
                Return mAppearance
            End Get
            Set(ByVal value As Appearance)
                mAppearance = value
                If value IsNot Nothing Then value.ApplyTo(Me)
            End Set
        End Property

        ''' <summary>The formatted text; shown with line breaks kept and the other markup dropped.</summary>
        Public Property Value As Object
            Get
                Return mValue
            End Get
            Set(ByVal v As Object)
                mValue = v
                Dim s As String = If(v Is Nothing, "", v.ToString())
                s = Regex.Replace(s, "<br\s*/?>|</p>", vbCrLf, RegexOptions.IgnoreCase)
                s = Regex.Replace(s, "<[^>]*>", "")
                Text = System.Net.WebUtility.HtmlDecode(s)
            End Set
        End Property
    End Class

End Namespace

Namespace Infragistics.Win.UltraWinScrollBar

    Public Enum ScrollBarViewStyle
        [Default]
        Standard
        VisualStudio2005Toolbar
    End Enum

    ''' <summary>The look of a scroll bar: appearances the designers set, kept for the owner.</summary>
    Public Class ScrollBarLook
        Public Appearance As Appearance
        Public ButtonAppearance As Appearance
        Public ThumbAppearance As Appearance
        Public TrackAppearance As Appearance
        Public ViewStyle As ScrollBarViewStyle
    End Class

End Namespace
