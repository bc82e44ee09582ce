' Stand-in for the Infragistics WinForms controls (for this project, on Mono): Infragistics.Win.UltraWinDock.
' The docking areas, dockable windows, flyout and unpinned-tab areas are Panels. A pinned pane's
' window sits in its WindowDockingArea; an unpinned pane shows as a tab in the UnpinnedTabArea whose
' click slides its window out (the AutoHideControl) and in again; a pane's caption click pins/unpins it.
Imports System.ComponentModel
Imports Infragistics.Win

Namespace Infragistics.Win.UltraWinDock

    Public Enum DockedLocation
        DockedLeft
        DockedRight
        DockedTop
        DockedBottom
        Floating
    End Enum

    Public Enum AnimationSpeed
        [Default]
        UltraFast
    End Enum

    Public Enum CaptionStyle
        [Default]
        ForceFormDefaults
    End Enum

    Public Enum DockAreaLayoutStyle
        [Default]
        FillContainer
        Horizontal
        Outlook
        SeparateContainer
        SimpleStacking
        SingleBorderLayoutRounded
        SingleBorderSeperator
    End Enum

    Public Enum WindowStyle
        [Default]
        Flex
        MDISynchronized
        NewVSNET
        Office2003
        Office2007
        Outlook2003
        OutlookGroupScrollable1_8
        SystemDocked
    End Enum

    Public Class PaneSettings
        Public ShowCaption As DefaultableBoolean
    End Class

    Public MustInherit Class DockablePaneBase
        Public Text As String = ""
        Public Size As Size
        Public ReadOnly Settings As New PaneSettings
        Friend Area As DockAreaPane
    End Class

    Public Class DockablePanesCollection
        Inherits System.Collections.ObjectModel.Collection(Of DockablePaneBase)
        Private ReadOnly mOwner As DockAreaPane
        Friend Sub New(ByVal owner As DockAreaPane)
            mOwner = owner
        End Sub
        Public Sub AddRange(ByVal panes() As DockablePaneBase)
            For Each p As DockablePaneBase In panes : p.Area = mOwner : Add(p) : Next
        End Sub
    End Class

    ''' <summary>A pane that shows one control.</summary>
    Public Class DockableControlPane
        Inherits DockablePaneBase
        Private mPinned As Boolean = True
        Public Control As Control
        Public FlyoutSize As Size
        Public OriginalControlBounds As Rectangle
        Friend Manager As UltraDockManager
        Friend HomeArea As WindowDockingArea
        Friend Window As DockableWindow
        Friend Tab As Label

        ''' <summary>
        ''' This stub ignores all five arguments, whereas the Infragistics constructor uses these
        ''' ids and indexes to identify the pane and where it is docked.
        ''' </summary>
        Public Sub New(ByVal id As Guid, ByVal parentId As Guid, ByVal index As Integer, ByVal areaId As Guid, ByVal areaIndex As Integer)
        End Sub

        Public Property Pinned As Boolean
            Get
                Return mPinned
            End Get
            Set(ByVal value As Boolean)
                mPinned = value
                If Manager IsNot Nothing Then Manager.Place(Me)
            End Set
        End Property
    End Class

    ''' <summary>A docked area of panes at one edge of the host.</summary>
    Public Class DockAreaPane
        Inherits DockablePaneBase
        Public ReadOnly DockedLocation As DockedLocation
        Public DockedBefore As Guid
        Public UnfilledSize As Size
        Public ReadOnly DefaultPaneSettings As New PaneSettings
        Public ReadOnly Panes As DockablePanesCollection

        ''' <summary>
        ''' The id is ignored here, whereas Infragistics gives the area that identity.
        ''' </summary>
        Public Sub New(ByVal location As DockedLocation, ByVal id As Guid)
            DockedLocation = location
            Panes = New DockablePanesCollection(Me)
        End Sub
    End Class

    Public Class DockAreasCollection
        Inherits System.Collections.ObjectModel.Collection(Of DockAreaPane)
        Public Sub AddRange(ByVal areas() As DockAreaPane)
            For Each a As DockAreaPane In areas : Add(a) : Next
        End Sub
    End Class

    ''' <summary>The panels the dock manager places (Owner is set by the designer).</summary>
    Public MustInherit Class DockPanelBase
        Inherits Panel
        Public Owner As UltraDockManager
    End Class

    Public Class DockableWindow
        Inherits DockPanelBase
    End Class

    Public Class WindowDockingArea
        Inherits DockPanelBase
    End Class

    Public Class AutoHideControl
        Inherits DockPanelBase
    End Class

    Public Class UnpinnedTabArea
        Inherits DockPanelBase
    End Class

    ''' <summary>Places its panes' windows in the host's docking areas, flyout and unpinned-tab areas.</summary>
    Public Class UltraDockManager
        Inherits Component
        Implements ISupportInitialize

        Public ReadOnly DockAreas As New DockAreasCollection
        Public HostControl As Control
        ''' <summary>
        ''' This is never read here, so the flyout appears and disappears at once, whereas
        ''' Infragistics animates the flyout's slide at this speed.
        ''' </summary>
        Public AnimationSpeed As AnimationSpeed
        ''' <summary>
        ''' CaptionButtonStyle, CaptionStyle, LayoutStyle, the splitter and unpinned-tab settings
        ''' and WindowStyle are stored but never read here, so they change nothing on screen,
        ''' whereas in Infragistics they set the look and size of captions, splitters and tabs.
        ''' </summary>
        Public CaptionButtonStyle As UIElementButtonStyle
        Public CaptionStyle As CaptionStyle
        Public LayoutStyle As DockAreaLayoutStyle
        ''' <summary>
        ''' This is stored but never read here, so panes get no close button, whereas in
        ''' Infragistics a true value shows one in each pane's caption.
        ''' </summary>
        Public ShowCloseButton As Boolean = True
        Public ShowPinButton As Boolean = True
        Public SplitterBarAppearance As Appearance
        Public SplitterBarWidth As Integer
        Public UnpinnedTabAreaAppearance As Appearance
        Public UnpinnedTabStyle As UltraWinTabs.TabStyle
        Public WindowStyle As WindowStyle

        Public Sub New()
        End Sub
        Public Sub New(ByVal container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public ReadOnly Property ControlPanes As List(Of DockableControlPane)
            Get
                Dim l As New List(Of DockableControlPane)
                For Each a As DockAreaPane In DockAreas
                    For Each p As DockablePaneBase In a.Panes
                        If TypeOf p Is DockableControlPane Then l.Add(CType(p, DockableControlPane))
                    Next
                Next
                Return l
            End Get
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        ''' <summary>Finds each pane's window and home area, then places every pane.</summary>
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            If HostControl Is Nothing Then Return
            Dim panes As List(Of DockableControlPane) = ControlPanes
            For Each p As DockableControlPane In panes
                Dim c As Control = p.Control
                Do While c IsNot Nothing AndAlso Not TypeOf c Is DockableWindow
                    c = c.Parent
                Loop
                p.Window = CType(c, DockableWindow)
                If p.Window IsNot Nothing Then p.HomeArea = TryCast(p.Window.Parent, WindowDockingArea)
                If p.Control IsNot Nothing Then p.Control.Dock = DockStyle.Fill
            Next
            For Each p As DockableControlPane In panes
                If p.HomeArea Is Nothing Then p.HomeArea = FreeArea(p, panes)
                p.Manager = Me
                If p.Window IsNot Nothing AndAlso ShowCaption(p) Then AddCaption(p)
                Place(p)
            Next
        End Sub

        Private Function ShowCaption(ByVal p As DockableControlPane) As Boolean
            If p.Settings.ShowCaption <> DefaultableBoolean.Default Then Return p.Settings.ShowCaption = DefaultableBoolean.True
            Return p.Area Is Nothing OrElse p.Area.DefaultPaneSettings.ShowCaption <> DefaultableBoolean.False
        End Function

        Private Shared Function EdgeDock(ByVal p As DockableControlPane) As DockStyle
            Select Case If(p.Area Is Nothing, DockedLocation.DockedLeft, p.Area.DockedLocation)
                Case DockedLocation.DockedRight : Return DockStyle.Right
                Case DockedLocation.DockedTop : Return DockStyle.Top
                Case DockedLocation.DockedBottom : Return DockStyle.Bottom
                Case Else : Return DockStyle.Left
            End Select
        End Function

        ''' <summary>A docking area of this manager that no other pane calls home, at the pane's edge if there is one.</summary>
        Private Function FreeArea(ByVal p As DockableControlPane, ByVal panes As List(Of DockableControlPane)) As WindowDockingArea
            Dim found As WindowDockingArea = Nothing
            For Each c As Control In HostControl.Controls
                Dim a As WindowDockingArea = TryCast(c, WindowDockingArea)
                If a Is Nothing OrElse a.Owner IsNot Me OrElse panes.Exists(Function(o) o.HomeArea Is a) Then Continue For
                If a.Dock = EdgeDock(p) Then Return a
                If found Is Nothing Then found = a
            Next
            Return found
        End Function

        Private Function Find(Of T As DockPanelBase)(ByVal dock As DockStyle) As T
            For Each c As Control In HostControl.Controls
                If TypeOf c Is T AndAlso (dock = DockStyle.None OrElse c.Dock = dock) AndAlso CType(c, DockPanelBase).Owner Is Me Then Return CType(c, T)
            Next
            Return Nothing
        End Function

        Private Sub AddCaption(ByVal p As DockableControlPane)
            Dim cap As New Label With {.Text = p.Text, .Dock = DockStyle.Top, .Height = 20, .TextAlign = ContentAlignment.MiddleLeft,
                                       .BackColor = SystemColors.ActiveCaption, .ForeColor = SystemColors.ActiveCaptionText}
            ' Infragistics pins and unpins a pane through a pin button in its caption, but here a
            ' click anywhere on the caption label toggles Pinned.
            If ShowPinButton Then AddHandler cap.Click, Sub(s As Object, e As EventArgs) p.Pinned = Not p.Pinned
            p.Window.Controls.Add(cap)
            cap.SendToBack()
        End Sub

        ''' <summary>Puts a pane's window in its home area (pinned) or in the flyout behind a tab (unpinned).</summary>
        Friend Sub Place(ByVal p As DockableControlPane)
            If p.Window Is Nothing OrElse HostControl Is Nothing Then Return
            Dim fly As AutoHideControl = Find(Of AutoHideControl)(DockStyle.None)
            Dim tabs As UnpinnedTabArea = Find(Of UnpinnedTabArea)(EdgeDock(p))
            HostControl.SuspendLayout()
            If p.Pinned OrElse fly Is Nothing Then
                If p.HomeArea IsNot Nothing Then
                    p.HomeArea.Controls.Add(p.Window)
                    p.HomeArea.Visible = True
                    If p.Area IsNot Nothing AndAlso p.HomeArea.Dock <> DockStyle.Fill AndAlso p.Area.Size.Width > 0 Then
                        If p.HomeArea.Dock = DockStyle.Top OrElse p.HomeArea.Dock = DockStyle.Bottom Then p.HomeArea.Height = p.Area.Size.Height Else p.HomeArea.Width = p.Area.Size.Width
                    End If
                End If
                p.Window.Dock = DockStyle.Fill
                If p.Tab IsNot Nothing Then p.Tab.Parent.Controls.Remove(p.Tab) : p.Tab = Nothing
                If fly IsNot Nothing AndAlso fly.Controls.Count = 0 Then fly.Visible = False
            Else
                fly.Controls.Add(p.Window)
                p.Window.Dock = DockStyle.Fill
                fly.Visible = False
                If p.HomeArea IsNot Nothing Then p.HomeArea.Visible = p.HomeArea.Controls.Count > 0
                If tabs IsNot Nothing AndAlso p.Tab Is Nothing Then
                    p.Tab = New VerticalTab With {.Text = p.Text, .Dock = DockStyle.Top, .Height = TextRenderer.MeasureText(p.Text, tabs.Font).Width + 16}
                    AddHandler p.Tab.Click, Sub(s As Object, e As EventArgs) Flyout(p, fly, tabs)
                    tabs.Controls.Add(p.Tab)
                End If
            End If
            For Each a As UnpinnedTabArea In New UnpinnedTabArea() {Find(Of UnpinnedTabArea)(DockStyle.Left), Find(Of UnpinnedTabArea)(DockStyle.Right)}
                If a IsNot Nothing Then a.Width = If(a.Controls.Count > 0, 22, 0)
            Next
            Dim fill As WindowDockingArea = Find(Of WindowDockingArea)(DockStyle.Fill)
            If fill IsNot Nothing Then fill.BringToFront() ' docked last, so it fills what the edge areas leave
            HostControl.ResumeLayout()
        End Sub

        ''' <summary>Shows or hides the flyout with the pane's window next to its tab.</summary>
        Private Sub Flyout(ByVal p As DockableControlPane, ByVal fly As AutoHideControl, ByVal tabs As UnpinnedTabArea)
            If fly.Visible Then fly.Visible = False : Return
            Dim w As Integer = If(p.FlyoutSize.Width > 0, p.FlyoutSize.Width, If(p.Area IsNot Nothing AndAlso p.Area.Size.Width > 0, p.Area.Size.Width, 150))
            Dim x As Integer = If(tabs.Dock = DockStyle.Right, tabs.Left - w, tabs.Right)
            fly.Bounds = New Rectangle(x, tabs.Top, w, tabs.Height)
            fly.Visible = True
            fly.BringToFront()
        End Sub

        ''' <summary>An unpinned pane's tab, its caption written top to bottom.</summary>
        Private Class VerticalTab
            Inherits Label
            Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
                e.Graphics.Clear(SystemColors.Control)
                e.Graphics.DrawRectangle(SystemPens.ControlDark, 0, 0, Width - 1, Height - 1)
                e.Graphics.TranslateTransform(Width - 3, 4)
                e.Graphics.RotateTransform(90)
                Using b As New SolidBrush(ForeColor)
                    e.Graphics.DrawString(Text, Font, b, 0, 0)
                End Using
            End Sub
        End Class
    End Class

End Namespace
