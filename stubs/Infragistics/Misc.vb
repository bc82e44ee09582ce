' Stand-in for the Infragistics WinForms controls (for this project, on Mono): Infragistics.Win.Misc.
' The group boxes are Windows Forms GroupBoxes, the label a Label; UltraExpandableGroupBox expands
' and collapses its panel when its header is clicked or Expanded is set.
Imports System.ComponentModel
Imports Infragistics.Win

Namespace Infragistics.Win.Misc

    Public Enum GroupBoxBorderStyle
        [Default]
        None
        Rectangular
        RectangularSolid
        Rounded4
        RoundedSolid
        RoundedSoft
        RoundedSoftEdges
        RoundedRaised
        Etched
        Carved
        Thick
        BoldLine
        BoldLines
        UltraFlat
        UltraXP
        ShadeText
        CornerReversed
        NoBorders
        Office2007Custom
        Rectangular3D
    End Enum

    Public Enum GroupBoxViewStyle
        [Default]
        Standard
        Office2003
        Office2007
        OutlookGroup
        Visio2003
        VisualStudio2005
        WindowsVista
        XPCommandButtonArea
    End Enum

    Public Enum GroupBoxHeaderPosition
        [Default]
        TopOnBorder
        TopInsideBorder
        TopOutsideBorder
        LeftOnBorder
        LeftInsideBorder
        LeftOutsideBorder
        BottomOnBorder
        BottomInsideBorder
        BottomOutsideBorder
        Top
        TopLeft
        TopCenter
        LeftTop
        RightTop
        BottomCenter
        FarTopCorner
        GrouBoxEdge
        Inside
    End Enum

    Public Enum GroupBoxExpansionIndicator
        [Default]
        None
        Near
        Far
        CheckBox
    End Enum

    Public Enum GroupBoxHeaderClickAction
        [Default]
        None
        ToggleExpansion
    End Enum

    ''' <summary>A GroupBox whose Appearance/ContentAreaAppearance/HeaderAppearance colours and font apply.</summary>
    Public Class UltraGroupBox
        Inherits GroupBox
        Implements ISupportInitialize

        Private mAppearance, mContent, mHeader As Appearance
        ''' <summary>
        ''' These fields, like SupportThemes, are only stored, so the box keeps the plain GroupBox
        ''' border and header, unlike the library control, which draws with them.
        ''' </summary>
        Public Shadows BorderStyle As GroupBoxBorderStyle
        Public HeaderBorderStyle As UIElementBorderStyle
        Public HeaderPosition As GroupBoxHeaderPosition
        Public ViewStyle As GroupBoxViewStyle
        Public SupportThemes As Boolean

        Public Property Appearance As Appearance
            Get
                Return Hook(mAppearance, mAppearance)
            End Get
            Set(ByVal value As Appearance)
                Hook(mAppearance, value)
            End Set
        End Property
        Public Property ContentAreaAppearance As Appearance
            Get
                Return Hook(mContent, mContent)
            End Get
            Set(ByVal value As Appearance)
                Hook(mContent, value)
            End Set
        End Property
        Public Property HeaderAppearance As Appearance
            Get
                Return Hook(mHeader, mHeader)
            End Get
            Set(ByVal value As Appearance)
                Hook(mHeader, value)
            End Set
        End Property

        ''' <summary>Puts value (or a new Appearance when value is Nothing) in slot, listens to it and applies it.</summary>
        Protected Function Hook(ByRef slot As Appearance, ByVal value As Appearance) As Appearance
            If value Is Nothing Then value = New Appearance
            If slot IsNot value Then
                If slot IsNot Nothing Then RemoveHandler slot.Changed, AddressOf AppearanceChanged
                slot = value
                AddHandler slot.Changed, AddressOf AppearanceChanged
                ApplyAppearances()
            End If
            Return slot
        End Function

        Private Sub AppearanceChanged(ByVal sender As Object, ByVal e As EventArgs)
            ApplyAppearances()
        End Sub

        Protected Overridable Sub ApplyAppearances()
            If mAppearance IsNot Nothing Then mAppearance.ApplyTo(Me)
            ' The content appearance goes to the whole box and not just its inner area, and only
            ' the header appearance's fore colour is used, which also recolours children without
            ' their own colour; the library control styles header and content apart.
            If mContent IsNot Nothing Then mContent.ApplyTo(Me)
            If mHeader IsNot Nothing AndAlso Not mHeader.ForeColor.IsEmpty Then ForeColor = mHeader.ForeColor
        End Sub

        Public Overridable Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Overridable Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>The panel of an UltraExpandableGroupBox that holds its controls.</summary>
    Public Class UltraExpandableGroupBoxPanel
        Inherits Panel
    End Class

    ''' <summary>A group box that collapses to its header and expands to ExpandedSize.</summary>
    Public Class UltraExpandableGroupBox
        Inherits UltraGroupBox

        Private mExpanded As Boolean = True
        Private mExpandedSize As Size
        Private mIniting As Boolean
        Private mHeaderCollapsed, mHeaderExpanded, mHeaderHot As Appearance
        Public ExpansionIndicator As GroupBoxExpansionIndicator
        Public ExpansionIndicatorCollapsed As Image
        Public ExpansionIndicatorExpanded As Image
        Public HeaderClickAction As GroupBoxHeaderClickAction
        ''' <summary>
        ''' UseHotTracking and the hot-tracking appearance are never used, so the header has no
        ''' hover look, unlike the library control.
        ''' </summary>
        Public UseHotTracking As DefaultableBoolean
        Public UseOsThemes As DefaultableBoolean

        Public Event ExpandedStateChanged As EventHandler

        Public Property HeaderCollapsedAppearance As Appearance
            Get
                Return Hook(mHeaderCollapsed, mHeaderCollapsed)
            End Get
            Set(ByVal value As Appearance)
                Hook(mHeaderCollapsed, value)
            End Set
        End Property
        Public Property HeaderExpandedAppearance As Appearance
            Get
                Return Hook(mHeaderExpanded, mHeaderExpanded)
            End Get
            Set(ByVal value As Appearance)
                Hook(mHeaderExpanded, value)
            End Set
        End Property
        Public Property HeaderHotTrackingAppearance As Appearance
            Get
                Return Hook(mHeaderHot, mHeaderHot)
            End Get
            Set(ByVal value As Appearance)
                Hook(mHeaderHot, value)
            End Set
        End Property

        Public Property BackColorInternal As Color
            Get
                Return BackColor
            End Get
            Set(ByVal value As Color)
                BackColor = value
            End Set
        End Property

        Public Property ExpandedSize As Size
            Get
                Return If(mExpandedSize.IsEmpty, Size, mExpandedSize)
            End Get
            Set(ByVal value As Size)
                mExpandedSize = value
                If mExpanded AndAlso Not mIniting Then Size = value
            End Set
        End Property

        Public Property Expanded As Boolean
            Get
                Return mExpanded
            End Get
            Set(ByVal value As Boolean)
                If value = mExpanded Then Return
                If Not value AndAlso Not mIniting Then mExpandedSize = Size
                mExpanded = value
                If Not mIniting Then
                    ApplyExpansion()
                    RaiseEvent ExpandedStateChanged(Me, EventArgs.Empty)
                End If
            End Set
        End Property

        Private ReadOnly Property HeaderHeight As Integer
            Get
                Return Font.Height + 8
            End Get
        End Property

        Private Sub ApplyExpansion()
            SuspendLayout()
            For Each c As Control In Controls
                If TypeOf c Is UltraExpandableGroupBoxPanel Then
                    If mExpanded Then c.Dock = DockStyle.Fill
                    c.Visible = mExpanded
                End If
            Next
            If mExpanded Then
                If Not mExpandedSize.IsEmpty Then Size = mExpandedSize
            Else
                Height = HeaderHeight
            End If
            ResumeLayout()
            Invalidate()
        End Sub

        Protected Overrides Sub ApplyAppearances()
            MyBase.ApplyAppearances()
            Dim h As Appearance = If(mExpanded, mHeaderExpanded, mHeaderCollapsed)
            If h IsNot Nothing AndAlso Not h.ForeColor.IsEmpty Then ForeColor = h.ForeColor
        End Sub

        Public Overrides Sub BeginInit()
            mIniting = True
        End Sub
        Public Overrides Sub EndInit()
            mIniting = False
            ApplyExpansion()
        End Sub

        Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
            ' The header is taken to be the top HeaderHeight pixels whatever HeaderPosition says,
            ' while the library control follows the header's position.
            If e.Button = MouseButtons.Left AndAlso e.Y < HeaderHeight AndAlso HeaderClickAction <> GroupBoxHeaderClickAction.None Then
                Expanded = Not mExpanded
            End If
            MyBase.OnMouseDown(e)
        End Sub

        ''' <summary>Draws the expansion indicator (the designer's image, or +/-) at the header's far end.</summary>
        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            ' ExpansionIndicator is not read, so an indicator is drawn even when it is None, which
            ' in the library control hides it.
            Dim img As Image = If(mExpanded, ExpansionIndicatorExpanded, ExpansionIndicatorCollapsed)
            Dim sz As Integer = Font.Height
            Using b As New SolidBrush(BackColor)
                e.Graphics.FillRectangle(b, Width - sz - 8, 0, sz + 4, sz + 2)
            End Using
            If img IsNot Nothing Then
                e.Graphics.DrawImage(img, New Rectangle(Width - sz - 6, 1, sz, sz))
            Else
                TextRenderer.DrawText(e.Graphics, If(mExpanded, "-", "+"), Font, New Rectangle(Width - sz - 6, 0, sz, sz + 2), ForeColor)
            End If
        End Sub
    End Class

    ''' <summary>A Label whose Appearance sets colours, font, alignment and image.</summary>
    Public Class UltraLabel
        Inherits Label

        Private mAppearance As Appearance
        Private mInner, mOuter As UIElementBorderStyle

        Public Property Appearance As Appearance
            Get
                If mAppearance Is Nothing Then Appearance = New Appearance
                Return mAppearance
            End Get
            Set(ByVal value As Appearance)
                If mAppearance IsNot Nothing Then RemoveHandler mAppearance.Changed, AddressOf Apply
                mAppearance = value
                If value IsNot Nothing Then AddHandler value.Changed, AddressOf Apply
                Apply(Me, EventArgs.Empty)
            End Set
        End Property

        Private Sub Apply(ByVal sender As Object, ByVal e As EventArgs)
            If mAppearance Is Nothing Then Return
            mAppearance.ApplyTo(Me)
            TextAlign = mAppearance.TextAlign(ContentAlignment.TopLeft)
            ' Only an Image object is shown; an image-list index or key in Image, which the
            ' library label resolves, is ignored here.
            If TypeOf mAppearance.Image Is Image Then Image = CType(mAppearance.Image, Image) : ImageAlign = ContentAlignment.MiddleLeft
        End Sub

        Public Property BorderStyleInner As UIElementBorderStyle
            Get
                Return mInner
            End Get
            Set(ByVal value As UIElementBorderStyle)
                mInner = value : SetBorder()
            End Set
        End Property
        Public Property BorderStyleOuter As UIElementBorderStyle
            Get
                Return mOuter
            End Get
            Set(ByVal value As UIElementBorderStyle)
                mOuter = value : SetBorder()
            End Set
        End Property

        Private Sub SetBorder()
            ' The border styles fold into the Label's three: Raised, InsetSoft and Etched give
            ' Fixed3D and any other past None gives FixedSingle, with the inner style winning when
            ' set; the library label draws each style itself.
            Dim b As UIElementBorderStyle = If(mInner > UIElementBorderStyle.None, mInner, mOuter)
            BorderStyle = If(b = UIElementBorderStyle.Raised OrElse b = UIElementBorderStyle.InsetSoft OrElse b = UIElementBorderStyle.Etched, BorderStyle.Fixed3D,
                             If(b > UIElementBorderStyle.None, BorderStyle.FixedSingle, BorderStyle.None))
        End Sub
    End Class

End Namespace
