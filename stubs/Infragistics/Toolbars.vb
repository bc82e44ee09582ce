' Stand-in for the Infragistics WinForms controls (for this project, on Mono):
' Infragistics.Win.UltraWinToolbars. At EndInit UltraToolbarsManager builds each toolbar as a real
' MenuStrip from its root tools (Tools, by key) and their popups, in the top dock area of the form;
' SharedProps changes show at once, and a click raises ToolClick with the root tool.
Imports System.ComponentModel
Imports Infragistics.Win

Namespace Infragistics.Win.UltraWinToolbars

    Public Enum DockedPosition
        Top
        Bottom
        Left
        Right
        Floating
    End Enum

    Public Enum MenuAnimationStyle
        [Default]
        None
        Random
        Unfold
        Slide
        Fade
    End Enum

    Public Enum ToolDisplayStyle
        [Default]
        ImageOnlyOnToolbars
        TextOnlyInMenus
        TextOnlyAlways
        ImageAndText
        DefaultForToolType
    End Enum

    Public Enum ToolbarStyle
        [Default]
        Office2000
        OfficeXP
        Office2003
        VisualStudio2005
        Office2007
    End Enum

    Public Class AppearancesSmall
        Public Appearance As Appearance
        Public AppearanceOnMenu As Appearance
    End Class

    ''' <summary>The properties a tool's instances share; they update the menu items built for the tool.</summary>
    Public Class SharedProps
        Private mCaption As String = ""
        Private mEnabled As Boolean = True
        Private mVisible As Boolean = True
        Friend ReadOnly Items As New List(Of ToolStripItem)
        ''' <summary>
        ''' Spring does not stretch the tool as it does in Infragistics; instead, EndInit
        ''' right-aligns every tool that comes after a visible spring tool on the same toolbar.
        ''' </summary>
        Public Spring As Boolean
        Public DisplayStyle As ToolDisplayStyle
        Public ReadOnly AppearancesSmall As New AppearancesSmall

        Public Property Caption As String
            Get
                Return mCaption
            End Get
            Set(ByVal value As String)
                mCaption = value
                For Each i As ToolStripItem In Items : i.Text = value : Next
            End Set
        End Property
        Public Property Enabled As Boolean
            Get
                Return mEnabled
            End Get
            Set(ByVal value As Boolean)
                mEnabled = value
                For Each i As ToolStripItem In Items : i.Enabled = value : Next
            End Set
        End Property
        Public Property Visible As Boolean
            Get
                Return mVisible
            End Get
            Set(ByVal value As Boolean)
                mVisible = value
                For Each i As ToolStripItem In Items : i.Visible = value : Next
            End Set
        End Property

        Friend Sub Attach(ByVal item As ToolStripItem, ByVal onMenu As Boolean)
            item.Text = mCaption : item.Enabled = mEnabled : item.Visible = mVisible
            If AppearancesSmall.Appearance IsNot Nothing Then AppearancesSmall.Appearance.ApplyTo(item)
            If onMenu AndAlso AppearancesSmall.AppearanceOnMenu IsNot Nothing Then AppearancesSmall.AppearanceOnMenu.ApplyTo(item)
            If item.Image IsNot Nothing Then item.DisplayStyle = ToolStripItemDisplayStyle.ImageAndText
            Items.Add(item)
        End Sub
    End Class

    ''' <summary>A tool: a key and its shared properties.</summary>
    Public MustInherit Class ToolBase
        Public ReadOnly Key As String
        Public ReadOnly SharedProps As New SharedProps
        Protected Sub New(ByVal key As String)
            Me.Key = key
        End Sub
    End Class

    Public Class ButtonTool
        Inherits ToolBase
        Public Sub New(ByVal key As String)
            MyBase.New(key)
        End Sub
    End Class

    Public Class StateButtonTool
        Inherits ToolBase
        ''' <summary>
        ''' Checked is read only once, when EndInit builds the menu item, and a click does not
        ''' toggle it, whereas an Infragistics StateButtonTool flips its checked state on each
        ''' click.
        ''' </summary>
        Public Checked As Boolean
        Public Sub New(ByVal key As String)
            MyBase.New(key)
        End Sub
    End Class

    Public Class LabelTool
        Inherits ToolBase
        Public Sub New(ByVal key As String)
            MyBase.New(key)
        End Sub
    End Class

    Public Class PopupMenuTool
        Inherits ToolBase
        Public ReadOnly Tools As New ToolsCollection
        Public Sub New(ByVal key As String)
            MyBase.New(key)
        End Sub
    End Class

    ''' <summary>Tools by index or by key.</summary>
    Public Class ToolsCollection
        Inherits System.Collections.ObjectModel.Collection(Of ToolBase)

        Default Public Overloads ReadOnly Property Item(ByVal key As String) As ToolBase
            Get
                Dim t As ToolBase = Find(key)
                If t Is Nothing Then Throw New KeyNotFoundException("No tool with key " & key)
                Return t
            End Get
        End Property

        Friend Function Find(ByVal key As String) As ToolBase
            For Each t As ToolBase In Me
                If String.Equals(t.Key, key, StringComparison.OrdinalIgnoreCase) Then Return t
            Next
            Return Nothing
        End Function

        Public Sub AddRange(ByVal tools() As ToolBase)
            For Each t As ToolBase In tools : Add(t) : Next
        End Sub
    End Class

    Public Class ToolbarSettings
        Public FillEntireRow As DefaultableBoolean
        Public HotTrackAppearance As Appearance
        Public PaddingBottom, PaddingTop, ToolSpacing As Integer
    End Class

    Public Class MenuSettings
        Public Appearance As Appearance
        Public HotTrackAppearance As Appearance
        Public ToolAppearance As Appearance
    End Class

    Public Class UltraToolbar
        Public ReadOnly Key As String
        ''' <summary>
        ''' DockedColumn, DockedRow, FloatingLocation and FloatingSize are stored but never read;
        ''' EndInit puts every toolbar at the top (in the top dock area when there is one), where
        ''' Infragistics places each toolbar by these values.
        ''' </summary>
        Public DockedColumn, DockedRow As Integer
        Public FloatingLocation As Point
        Public FloatingSize As Size
        Public IsMainMenuBar As Boolean
        Public Text As String
        Public ReadOnly NonInheritedTools As New ToolsCollection
        Public ReadOnly Settings As New ToolbarSettings
        Public Sub New(ByVal key As String)
            Me.Key = key
        End Sub
    End Class

    Public Class UltraToolbarsCollection
        Inherits System.Collections.ObjectModel.Collection(Of UltraToolbar)
        Public Sub AddRange(ByVal toolbars() As UltraToolbar)
            For Each t As UltraToolbar In toolbars : Add(t) : Next
        End Sub
    End Class

    Public Class ToolClickEventArgs
        Inherits EventArgs
        Public ReadOnly Tool As ToolBase
        Public Sub New(ByVal tool As ToolBase)
            Me.Tool = tool
        End Sub
    End Class

    Public Delegate Sub ToolClickEventHandler(ByVal sender As Object, ByVal e As ToolClickEventArgs)

    ''' <summary>A panel docked at one edge of the form; the top one holds the menu bar.</summary>
    Public Class UltraToolbarsDockArea
        Inherits Panel
        Private mPosition As DockedPosition
        Public ToolbarsManager As UltraToolbarsManager

        Public Property DockedPosition As DockedPosition
            Get
                Return mPosition
            End Get
            Set(ByVal value As DockedPosition)
                mPosition = value
                ' Floating falls through to DockStyle.Top, so a floating area is docked at the top
                ' of its container, where Infragistics shows a floating toolbar in its own window.
                Dock = If(value = DockedPosition.Bottom, DockStyle.Bottom, If(value = DockedPosition.Left, DockStyle.Left, If(value = DockedPosition.Right, DockStyle.Right, DockStyle.Top)))
            End Set
        End Property
    End Class

    ''' <summary>Holds the tools and toolbars and shows each toolbar as a MenuStrip.</summary>
    Public Class UltraToolbarsManager
        Inherits Component
        Implements ISupportInitialize

        Public ReadOnly Tools As New ToolsCollection
        Public ReadOnly Toolbars As New UltraToolbarsCollection
        Public ReadOnly MenuSettings As New MenuSettings
        Public ReadOnly ToolbarSettings As New ToolbarSettings
        Public Appearance As Appearance
        Public DesignerFlags As Integer
        Public DockWithinContainer As Control
        Public DockWithinContainerBaseType As Type
        ''' <summary>
        ''' DesignerFlags, LockToolbars, MenuAnimationStyle, ShowFullMenusDelay, Style and
        ''' UseFlatMode are plain fields that nothing here reads, so unlike in Infragistics they
        ''' change neither the look nor the behaviour of the toolbars.
        ''' </summary>
        Public LockToolbars As Boolean
        Public MenuAnimationStyle As MenuAnimationStyle
        Public ShowFullMenusDelay As Integer
        Public Style As ToolbarStyle
        Public UseFlatMode As DefaultableBoolean

        Public Event ToolClick As ToolClickEventHandler
        Private ReadOnly mRenderer As New MenuRenderer(Me)

        Public Sub New()
        End Sub
        Public Sub New(ByVal container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        ''' <summary>
        ''' The strips are built only here and only once, so tools or toolbars added to the
        ''' collections afterwards never appear, unlike in Infragistics; later SharedProps changes
        ''' still reach the items already built.
        ''' </summary>
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            If DockWithinContainer Is Nothing Then Return
            Dim area As UltraToolbarsDockArea = Nothing
            For Each c As Control In DockWithinContainer.Controls
                Dim a As UltraToolbarsDockArea = TryCast(c, UltraToolbarsDockArea)
                If a IsNot Nothing AndAlso a.ToolbarsManager Is Me AndAlso a.DockedPosition = DockedPosition.Top Then area = a
            Next
            For Each tb As UltraToolbar In Toolbars
                Dim strip As ToolStrip = If(tb.IsMainMenuBar, New MenuStrip, New ToolStrip)
                strip.Text = tb.Text
                strip.GripStyle = ToolStripGripStyle.Hidden
                strip.Renderer = mRenderer
                strip.Padding = New Padding(2, ToolbarSettings.PaddingTop, 2, ToolbarSettings.PaddingBottom)
                If Appearance IsNot Nothing Then Appearance.ApplyTo(strip)
                Dim right As Boolean = False
                Dim rightItems As New List(Of ToolStripItem)
                For Each t As ToolBase In tb.NonInheritedTools
                    Dim item As ToolStripItem = MakeItem(t, False, 0)
                    If right Then item.Alignment = ToolStripItemAlignment.Right : rightItems.Insert(0, item) Else strip.Items.Add(item)
                    Dim root As ToolBase = If(Tools.Find(t.Key), t)
                    If root.SharedProps.Spring AndAlso root.SharedProps.Visible Then right = True
                Next
                For Each item As ToolStripItem In rightItems : strip.Items.Add(item) : Next
                If area IsNot Nothing Then
                    strip.Dock = DockStyle.Top
                    area.Controls.Add(strip)
                    area.AutoSize = True : area.AutoSizeMode = AutoSizeMode.GrowAndShrink
                    area.SendToBack()
                Else
                    DockWithinContainer.Controls.Add(strip)
                End If
                Dim f As Form = TryCast(DockWithinContainer, Form)
                If f IsNot Nothing AndAlso tb.IsMainMenuBar Then f.MainMenuStrip = TryCast(strip, MenuStrip)
            Next
        End Sub

        ''' <summary>The menu item for a tool instance, built from its root tool (and, for a popup, the root's tools).</summary>
        Private Function MakeItem(ByVal instance As ToolBase, ByVal onMenu As Boolean, ByVal depth As Integer) As ToolStripItem
            Dim root As ToolBase = If(Tools.Find(instance.Key), instance)
            Dim item As ToolStripItem
            If TypeOf root Is LabelTool Then
                item = New ToolStripLabel
            Else
                Dim mi As New ToolStripMenuItem
                Dim popup As PopupMenuTool = TryCast(root, PopupMenuTool)
                If popup IsNot Nothing AndAlso depth < 10 Then
                    For Each child As ToolBase In popup.Tools
                        mi.DropDownItems.Add(MakeItem(child, True, depth + 1))
                    Next
                    If MenuSettings.Appearance IsNot Nothing AndAlso Not MenuSettings.Appearance.BackColor.IsEmpty Then mi.DropDown.BackColor = MenuSettings.Appearance.BackColor
                    mi.DropDown.Renderer = mRenderer
                Else
                    AddHandler mi.Click, Sub(sender As Object, e As EventArgs) RaiseEvent ToolClick(Me, New ToolClickEventArgs(root))
                End If
                If TypeOf root Is StateButtonTool Then mi.Checked = CType(root, StateButtonTool).Checked
                item = mi
            End If
            If onMenu Then
                If MenuSettings.Appearance IsNot Nothing Then MenuSettings.Appearance.ApplyTo(item)
                If MenuSettings.ToolAppearance IsNot Nothing Then MenuSettings.ToolAppearance.ApplyTo(item)
            ElseIf Appearance IsNot Nothing Then
                Appearance.ApplyTo(item)
            End If
            root.SharedProps.Attach(item, onMenu)
            Return item
        End Function

        ''' <summary>Paints the bar in its own back colour, hot-tracked items in the HotTrackAppearance
        ''' colour and disabled items' text grey.</summary>
        Private Class MenuRenderer
            Inherits ToolStripProfessionalRenderer
            Private ReadOnly mOwner As UltraToolbarsManager
            Public Sub New(ByVal owner As UltraToolbarsManager)
                mOwner = owner
            End Sub
            Protected Overrides Sub OnRenderToolStripBackground(ByVal e As ToolStripRenderEventArgs)
                Using b As New SolidBrush(e.ToolStrip.BackColor)
                    e.Graphics.FillRectangle(b, e.AffectedBounds)
                End Using
            End Sub
            Protected Overrides Sub OnRenderMenuItemBackground(ByVal e As ToolStripItemRenderEventArgs)
                Dim hot As Appearance = If(e.Item.IsOnDropDown, mOwner.MenuSettings.HotTrackAppearance, mOwner.ToolbarSettings.HotTrackAppearance)
                If (e.Item.Selected OrElse e.Item.Pressed) AndAlso e.Item.Enabled AndAlso hot IsNot Nothing AndAlso Not hot.BackColor.IsEmpty Then
                    Using b As New SolidBrush(hot.BackColor)
                        e.Graphics.FillRectangle(b, New Rectangle(Point.Empty, e.Item.Size))
                    End Using
                ElseIf e.Item.Selected OrElse e.Item.Pressed Then
                    MyBase.OnRenderMenuItemBackground(e)
                Else
                    Using b As New SolidBrush(e.Item.BackColor)
                        e.Graphics.FillRectangle(b, New Rectangle(Point.Empty, e.Item.Size))
                    End Using
                End If
            End Sub
            Protected Overrides Sub OnRenderToolStripBorder(ByVal e As ToolStripRenderEventArgs)
                If TypeOf e.ToolStrip Is ToolStripDropDown Then e.Graphics.DrawRectangle(SystemPens.ControlDark, 0, 0, e.ToolStrip.Width - 1, e.ToolStrip.Height - 1)
            End Sub
            Protected Overrides Sub OnRenderItemText(ByVal e As ToolStripItemTextRenderEventArgs)
                If Not e.Item.Enabled Then e.TextColor = SystemColors.GrayText
                MyBase.OnRenderItemText(e)
            End Sub
        End Class
    End Class

End Namespace
