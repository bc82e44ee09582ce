' Stand-in for the Infragistics WinForms controls (for this project, on Mono):
' Infragistics.Win.UltraWinTabControl and Infragistics.Win.UltraWinTabs. UltraTabControl is a
' Windows Forms TabControl that shows one TabPage per visible UltraTab (by key) and switches them.
Imports System.ComponentModel
Imports Infragistics.Win

Namespace Infragistics.Win.UltraWinTabs

    Public Enum TabOrientation
        [Default]
        TopLeft
        TopRight
        BottomLeft
        BottomRight
        LeftTop
        LeftBottom
        RightTop
        RightBottom
    End Enum

    Public Enum TextOrientation
        [Default]
        Horizontal
    End Enum

    Public Enum TabStyle
        [Default]
        Office2007
        ScrollingRibbonTab
        SofficeTabs
        VisualStudio
        VisualStudio2005
        VisualStudio2005Pager
        WindowsXPTaskbar
    End Enum

End Namespace

Namespace Infragistics.Win.UltraWinTabControl

    Public Enum UltraTabControlStyle
        [Default]
        Dropdown
        ExcelPropertyPagePreview
        Office2007Ribbon
        Office2010
        OfficeXP
        OneNote
        PropertyPage
        StateButtons
        VisualStudio
        VisualStudio2005
        VisualStudio2005Dock
        VisualStudio2005Fixed
        WindowsXPTaskbar
        Wizard
    End Enum

    Public Enum ViewStyle
        [Default]
        Standard
        Office2007
        VisualStudio2005
    End Enum

    Public Class SelectedTabChangedEventArgs
        Inherits EventArgs
        Public ReadOnly Tab As UltraTab
        Public ReadOnly PreviousSelectedTab As UltraTab
        Public Sub New(ByVal tab As UltraTab, ByVal previousSelectedTab As UltraTab)
            Me.Tab = tab : Me.PreviousSelectedTab = previousSelectedTab
        End Sub
    End Class

    Public Delegate Sub SelectedTabChangedEventHandler(ByVal sender As Object, ByVal e As SelectedTabChangedEventArgs)

    Public Class Margins
        Public Left, Top, Right, Bottom As Integer
    End Class

    ''' <summary>The page an UltraTab shows. A hidden tab's page is out of the TabControl but stays the
    ''' tab control's page, as in Infragistics: its controls still bind through that control's BindingContext.</summary>
    Public Class UltraTabPageControl
        Inherits TabPage
        Private mHost As Control

        Protected Overrides Sub OnParentChanged(ByVal e As EventArgs)
            If Parent IsNot Nothing Then mHost = Parent
            MyBase.OnParentChanged(e)
        End Sub

        Public Overrides Property BindingContext As BindingContext
            Get
                If Parent Is Nothing AndAlso mHost IsNot Nothing Then Return mHost.BindingContext
                Return MyBase.BindingContext
            End Get
            Set(ByVal value As BindingContext)
                MyBase.BindingContext = value
            End Set
        End Property
    End Class

    ''' <summary>The page of controls shared by all tabs (the designers put none on it).</summary>
    Public Class UltraTabSharedControlsPage
        Inherits TabPage
    End Class

    ''' <summary>One tab: a key, a caption and the page it shows.</summary>
    Public Class UltraTab
        Private mText As String = ""
        Private mVisible As Boolean = True
        Private mPage As UltraTabPageControl
        Private mToolTip As String
        Private mClientArea As Appearance
        Public Key As String
        Public FixedWidth As Integer
        ''' <summary>
        ''' Appearance, ActiveAppearance and FixedWidth are only stored, and the TabControl headers
        ''' ignore them. Infragistics draws each tab with them.
        ''' </summary>
        Public Appearance As New Appearance
        Public ActiveAppearance As New Appearance
        Friend Owner As UltraTabControl

        Public Sub New()
        End Sub
        ''' <summary>
        ''' allowKeyChange is ignored, and Key is a plain field that can be changed at any time. In
        ''' Infragistics this flag decides whether the key may still change after it is set.
        ''' </summary>
        Public Sub New(ByVal allowKeyChange As Boolean)
        End Sub

        Public Property Text As String
            Get
                Return mText
            End Get
            Set(ByVal value As String)
                mText = value
                If mPage IsNot Nothing Then mPage.Text = value
            End Set
        End Property

        Public Property TabPage As UltraTabPageControl
            Get
                Return mPage
            End Get
            Set(ByVal value As UltraTabPageControl)
                mPage = value
                If value IsNot Nothing Then
                    value.Text = mText : value.ToolTipText = mToolTip
                    If mClientArea IsNot Nothing Then mClientArea.ApplyTo(value)
                End If
            End Set
        End Property

        Public Property ToolTipText As String
            Get
                Return mToolTip
            End Get
            Set(ByVal value As String)
                mToolTip = value
                If mPage IsNot Nothing Then mPage.ToolTipText = value
            End Set
        End Property

        Public Property ClientAreaAppearance As Appearance
            Get
                If mClientArea Is Nothing Then mClientArea = New Appearance
                Return mClientArea
            End Get
            Set(ByVal value As Appearance)
                mClientArea = value
                If value IsNot Nothing Then value.ApplyTo(mPage)
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return mVisible
            End Get
            Set(ByVal value As Boolean)
                If value = mVisible Then Return
                mVisible = value
                If Owner IsNot Nothing Then Owner.ShowTabs()
            End Set
        End Property

        Public Property Selected As Boolean
            Get
                Return Owner IsNot Nothing AndAlso Owner.SelectedTab Is Me
            End Get
            Set(ByVal value As Boolean)
                If value AndAlso Owner IsNot Nothing Then Owner.SelectedTab = Me
            End Set
        End Property

        Public ReadOnly Property Index As Integer
            Get
                Return If(Owner Is Nothing, -1, Owner.Tabs.IndexOf(Me))
            End Get
        End Property
    End Class

    ''' <summary>The tabs of an UltraTabControl, by index or by key.</summary>
    Public Class UltraTabsCollection
        Inherits System.Collections.ObjectModel.Collection(Of UltraTab)
        Private ReadOnly mOwner As UltraTabControl

        Friend Sub New(ByVal owner As UltraTabControl)
            mOwner = owner
        End Sub

        Default Public Overloads ReadOnly Property Item(ByVal key As String) As UltraTab
            Get
                For Each t As UltraTab In Me
                    If String.Equals(t.Key, key, StringComparison.OrdinalIgnoreCase) Then Return t
                Next
                Throw New KeyNotFoundException("No tab with key " & key)
            End Get
        End Property

        Public Sub AddRange(ByVal tabs() As UltraTab)
            For Each t As UltraTab In tabs
                Add(t)
            Next
        End Sub

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As UltraTab)
            item.Owner = mOwner
            MyBase.InsertItem(index, item)
            mOwner.ShowTabs()
        End Sub
    End Class

    ''' <summary>A TabControl over UltraTabs: the visible tabs' pages are its TabPages, in tab order.</summary>
    Public Class UltraTabControl
        Inherits TabControl
        Implements ISupportInitialize

        Private ReadOnly mTabs As UltraTabsCollection
        Private mIniting, mShowing As Boolean
        Private mOrientation As UltraWinTabs.TabOrientation
        Private mPadding As Size
        Private mClientArea As Appearance
        Private mLastSelected As UltraTab
        ''' <summary>
        ''' These appearances, the margins, spacing, style, view style, text orientation and hot
        ''' tracking are only stored, and nothing draws with them, while Infragistics renders the
        ''' tabs with them. Only ClientAreaAppearance, TabPadding and TabOrientation change what
        ''' this stub shows.
        ''' </summary>
        Public Appearance As New Appearance
        Public ActiveTabAppearance As New Appearance
        Public SelectedTabAppearance As New Appearance
        Public HotTrackAppearance As New Appearance
        Public HotTrackCloseButtonAppearance As New Appearance
        Public TabHeaderAreaAppearance As New Appearance
        ''' <summary>
        ''' The shared page is held but never added to the TabPages, so any control on it would not
        ''' appear. Infragistics shows those controls on every tab.
        ''' </summary>
        Public SharedControlsPage As UltraTabSharedControlsPage
        Public SpaceAfterTabs, SpaceBeforeTabs As DefaultableInteger
        Public Style As UltraTabControlStyle
        Public ViewStyle As ViewStyle
        Public TextOrientation As UltraWinTabs.TextOrientation
        Public UseHotTracking As DefaultableBoolean
        Public ReadOnly TabPageMargins As New Margins

        Public Event SelectedTabChanged As SelectedTabChangedEventHandler

        Public Sub New()
            mTabs = New UltraTabsCollection(Me)
            ShowToolTips = True
        End Sub

        Public ReadOnly Property Tabs As UltraTabsCollection
            Get
                Return mTabs
            End Get
        End Property

        ''' <summary>The tabs by key; a key not visible is still found, so hidden tabs can be shown again.</summary>
        Public ReadOnly Property VisibleTabs As UltraTabsCollection
            Get
                ' Infragistics' VisibleTabs holds only the tabs with Visible set. This returns the
                ' whole Tabs collection, hidden tabs included, so its count and indexes are those
                ' of Tabs.
                Return mTabs
            End Get
        End Property

        Public Shadows Property SelectedTab As UltraTab
            Get
                Dim p As TabPage = MyBase.SelectedTab
                For Each t As UltraTab In mTabs
                    If p IsNot Nothing AndAlso t.TabPage Is p Then Return t
                Next
                Return Nothing
            End Get
            Set(ByVal value As UltraTab)
                If value IsNot Nothing AndAlso value.TabPage IsNot Nothing AndAlso TabPages.Contains(value.TabPage) Then MyBase.SelectedTab = value.TabPage
            End Set
        End Property

        Public Property TabOrientation As UltraWinTabs.TabOrientation
            Get
                Return mOrientation
            End Get
            Set(ByVal value As UltraWinTabs.TabOrientation)
                mOrientation = value
                ' Each pair, such as TopLeft and TopRight, gives the same alignment here, since a
                ' TabControl only sets the side the tabs are on. Infragistics also starts the tabs
                ' from the named end.
                Select Case value
                    Case UltraWinTabs.TabOrientation.LeftTop, UltraWinTabs.TabOrientation.LeftBottom
                        Multiline = True : Alignment = TabAlignment.Left
                    Case UltraWinTabs.TabOrientation.RightTop, UltraWinTabs.TabOrientation.RightBottom
                        Multiline = True : Alignment = TabAlignment.Right
                    Case UltraWinTabs.TabOrientation.BottomLeft, UltraWinTabs.TabOrientation.BottomRight
                        Alignment = TabAlignment.Bottom
                    Case Else
                        Alignment = TabAlignment.Top
                End Select
            End Set
        End Property

        Public Property TabPadding As Size
            Get
                Return mPadding
            End Get
            Set(ByVal value As Size)
                mPadding = value
                Padding = New Point(Math.Max(value.Width, 6), Math.Max(value.Height, 3))
            End Set
        End Property

        Public Property ClientAreaAppearance As Appearance
            Get
                If mClientArea Is Nothing Then mClientArea = New Appearance
                Return mClientArea
            End Get
            Set(ByVal value As Appearance)
                mClientArea = value
                ShowTabs()
            End Set
        End Property

        ''' <summary>Makes the TabPages the pages of the visible tabs, in tab order, keeping the selection when it stays visible.</summary>
        Friend Sub ShowTabs()
            If mIniting Then Return
            Dim was As UltraTab = SelectedTab
            Dim quiet As Boolean = mShowing
            mShowing = True
            SuspendLayout()
            Try
                TabPages.Clear()
                For Each t As UltraTab In mTabs
                    If t.Visible AndAlso t.TabPage IsNot Nothing Then
                        If mClientArea IsNot Nothing AndAlso (t.TabPage.BackColor = DefaultBackColor OrElse t.TabPage.BackColor = Color.Transparent) Then mClientArea.ApplyTo(t.TabPage)
                        TabPages.Add(t.TabPage)
                    End If
                Next
                If was IsNot Nothing Then SelectedTab = was
            Finally
                ResumeLayout()
            End Try
            mShowing = False
            If Not quiet Then RaiseIfChanged()
        End Sub

        Private Sub RaiseIfChanged()
            Dim now As UltraTab = SelectedTab
            If now Is mLastSelected Then Return
            Dim prev As UltraTab = mLastSelected
            mLastSelected = now
            RaiseEvent SelectedTabChanged(Me, New SelectedTabChangedEventArgs(now, prev))
        End Sub

        Protected Overrides Sub OnSelectedIndexChanged(ByVal e As EventArgs)
            MyBase.OnSelectedIndexChanged(e)
            If Not mShowing AndAlso Not mIniting Then RaiseIfChanged()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            mIniting = True
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            mIniting = False
            mLastSelected = Nothing
            mShowing = True ' the first tab is selected without a SelectedTabChanged, as at load
            ShowTabs()
            mLastSelected = SelectedTab
        End Sub
    End Class

End Namespace
