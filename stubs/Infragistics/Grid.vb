' Stand-in for the Infragistics UltraWinGrid controls (for this project, on Mono): UltraGrid shows
' the rows of its DataSource (a DataTable, DataView, DataSet's first table or another list) in a
' Windows Forms DataGridView, keeps the band 0 columns with their Hidden, Width, caption and
' format, and gives back row and cell values. The layout settings the designers make are kept.
Imports System.ComponentModel
Imports Infragistics.Win

Namespace Infragistics.Win.UltraWinGrid

    Public Enum AllowAddNew
        [Default]
        Yes
        No
    End Enum

    Public Enum AllowRowSummaries
        [Default]
        [False]
        [True]
        BasedOnDataType
    End Enum

    Public Enum AutoFitStyle
        None
        ResizeAllColumns
        ExtendLastColumn
    End Enum

    Public Enum CellClickAction
        [Default]
        Edit
        RowSelect
        CellSelect
        EditAndSelectText
    End Enum

    Public Enum CellHottrackInvalidationStyle
        [Default]
        Always
        Never
        SpecificCells
        DisplayChanges
    End Enum

    Public Enum ColumnChooserStyle
        AllColumnsWithCheckBoxes
        HiddenColumnsAndChildBands
    End Enum

    Public Enum FilterUIType
        [Default]
        HeaderIcons
        FilterRow
    End Enum

    Public Enum HeaderClickAction
        [Default]
        [Select]
        SortSingle
        SortMulti
    End Enum

    Public Enum LabelPosition
        [Default]
        LabelOnly
    End Enum

    Public Enum MultipleBandSupport
        SingleTree
        DisplayColumnsFromAllBands
    End Enum

    Public Enum ScrollBounds
        ScrollToLastItem
        ScrollToFill
    End Enum

    Public Enum ScrollStyle
        Deferred
        Immediate
    End Enum

    Public Enum SelectType
        [Default]
        None
        [Single]
        Extended
    End Enum

    Public Enum SortIndicator
        None
        Ascending
        Descending
    End Enum

    Public Enum SummaryDisplayAreas
        None
        Top
        Bottom
    End Enum

    Public Enum SummaryType
        Sum
    End Enum

    Public Enum ViewStyleBand
        Vertical
        Horizontal
        OutlookGroupBy
    End Enum

    ''' <summary>A grid over a DataGridView. Setting DataSource builds the band 0 columns from the
    ''' data (keeping the settings of columns already known by key) and, when there is data, raises
    ''' InitializeLayout.</summary>
    Public Class UltraGrid
        Inherits Panel
        Implements ISupportInitialize

        ''' <summary>
        ''' The view is read-only with no add or delete, and the Override settings such as
        ''' AllowUpdate, AllowAddNew and CellClickAction are only stored, so cells can never be
        ''' edited here, unlike the library grid, which lets the user edit cells unless AllowUpdate
        ''' is turned off.
        ''' </summary>
        Private ReadOnly mView As New DataGridView With {
            .Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .AllowUserToDeleteRows = False,
            .AutoGenerateColumns = False, .RowHeadersVisible = False, .SelectionMode = DataGridViewSelectionMode.FullRowSelect}
        Private mDataSource As Object
        Friend Items As IList
        Friend Props As PropertyDescriptorCollection

        Public Event InitializeLayout As EventHandler(Of InitializeLayoutEventArgs)

        Public ReadOnly Property DisplayLayout As New UltraGridLayout
        Public ReadOnly Property Rows As RowsCollection
        Public Property UseFlatMode As DefaultableBoolean
        Public Property UseOsThemes As DefaultableBoolean

        Public Sub New()
            _Rows = New RowsCollection(Me)
            Controls.Add(mView)
        End Sub

        Public Property DataSource As Object
            Get
                Return mDataSource
            End Get
            Set(ByVal value As Object)
                mDataSource = value
                Bind()
            End Set
        End Property

        Private Sub Bind()
            Dim src As Object = mDataSource
            ' Only the first table becomes band 0; the library grid also shows the DataSet's
            ' relations as child bands, which this one never builds.
            If TypeOf src Is DataSet Then src = If(CType(src, DataSet).Tables.Count > 0, CType(src, DataSet).Tables(0), Nothing)
            If TypeOf src Is DataTable Then src = CType(src, DataTable).DefaultView
            If TypeOf src Is IListSource Then src = CType(src, IListSource).GetList()
            Items = TryCast(src, IList)
            Props = Nothing
            If TypeOf Items Is ITypedList Then
                Props = CType(Items, ITypedList).GetItemProperties(Nothing)
            ElseIf Items IsNot Nothing AndAlso Items.Count > 0 Then
                Props = TypeDescriptor.GetProperties(Items(0))
            End If

            Dim band As UltraGridBand = DisplayLayout.Bands(0)
            Dim cols As New List(Of UltraGridColumn)
            mView.DataSource = Nothing
            mView.Columns.Clear()
            If Props IsNot Nothing Then
                For Each pd As PropertyDescriptor In Props
                    Dim col As UltraGridColumn = band.Columns.Find(pd.Name)
                    If col Is Nothing Then col = New UltraGridColumn(pd.Name)
                    Dim dgc As DataGridViewColumn
                    If pd.PropertyType Is GetType(Boolean) Then dgc = New DataGridViewCheckBoxColumn Else dgc = New DataGridViewTextBoxColumn
                    dgc.Name = pd.Name
                    dgc.DataPropertyName = pd.Name
                    mView.Columns.Add(dgc)
                    col.Attach(dgc)
                    cols.Add(col)
                Next
            End If
            band.Columns.Reload(cols)
            mView.DataSource = Items
            If Items IsNot Nothing Then RaiseEvent InitializeLayout(Me, New InitializeLayoutEventArgs)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class InitializeLayoutEventArgs
        Inherits EventArgs
    End Class

    ''' <summary>The grid's layout; band 0 is the one the designer serialised, or a new one.</summary>
    Public Class UltraGridLayout
        Public ReadOnly Property Bands As New BandsCollection
        Public ReadOnly Property GroupByBox As New GroupByBox
        Public ReadOnly Property Override As New UltraGridOverride
        ''' <summary>
        ''' The appearances and the other layout settings are kept but never applied to the view,
        ''' whereas the library grid draws with them.
        ''' </summary>
        Public Property Appearance As New Appearance
        Public Property CaptionAppearance As New Appearance
        Public Property AutoFitStyle As AutoFitStyle
        Public Property BorderStyle As UIElementBorderStyle
        Public Property CaptionVisible As DefaultableBoolean
        Public Property CellHottrackInvalidationStyle As CellHottrackInvalidationStyle
        Public Property MaxColScrollRegions As Integer
        Public Property MaxRowScrollRegions As Integer
        Public Property ScrollBarLook As Infragistics.Win.UltraWinScrollBar.ScrollBarLook
        Public Property ScrollBounds As ScrollBounds
        Public Property ScrollStyle As ScrollStyle
        Public Property ViewStyleBand As ViewStyleBand

        ''' <summary>The designer's bands; the first one added becomes band 0.</summary>
        Public ReadOnly Property BandsSerializer As BandsCollection
            Get
                Return Bands
            End Get
        End Property
    End Class

    Public Class BandsCollection
        Private ReadOnly mBands As New List(Of UltraGridBand)

        Default Public ReadOnly Property Item(ByVal index As Integer) As UltraGridBand
            Get
                If mBands.Count = 0 Then mBands.Add(New UltraGridBand)
                Return mBands(index)
            End Get
        End Property

        Public Sub Add(ByVal band As UltraGridBand)
            mBands.Add(band)
        End Sub
    End Class

    Public Class GroupByBox
        Public Property Appearance As New Appearance
        Public Property BandLabelAppearance As New Appearance
        Public Property PromptAppearance As New Appearance
        Public Property BorderStyle As UIElementBorderStyle
        Public Property Hidden As Boolean
    End Class

    Public Class UltraGridOverride
        Public Property ActiveCellAppearance As New Appearance
        Public Property ActiveRowAppearance As New Appearance
        Public Property CardAreaAppearance As New Appearance
        Public Property CellAppearance As New Appearance
        Public Property FixedCellAppearance As New Appearance
        Public Property FixedRowAppearance As New Appearance
        Public Property FixedRowCellAppearance As New Appearance
        Public Property GroupByRowAppearance As New Appearance
        Public Property GroupBySummaryValueAppearance As New Appearance
        Public Property HeaderAppearance As New Appearance
        Public Property HotTrackCellAppearance As New Appearance
        Public Property HotTrackRowCellAppearance As New Appearance
        Public Property RowAppearance As New Appearance
        Public Property RowSelectorAppearance As New Appearance
        Public Property SelectedCellAppearance As New Appearance
        Public Property SelectedRowAppearance As New Appearance
        Public Property SummaryFooterAppearance As New Appearance
        Public Property SummaryValueAppearance As New Appearance
        Public Property TemplateAddRowAppearance As New Appearance
        Public Property AllowAddNew As AllowAddNew
        Public Property AllowDelete As DefaultableBoolean
        Public Property AllowRowFiltering As DefaultableBoolean
        Public Property AllowRowSummaries As AllowRowSummaries
        Public Property AllowUpdate As DefaultableBoolean
        Public Property BorderStyleCell As UIElementBorderStyle
        Public Property BorderStyleHeader As UIElementBorderStyle
        Public Property BorderStyleRow As UIElementBorderStyle
        Public Property CellClickAction As CellClickAction
        Public Property CellPadding As Integer
        Public Property DefaultColWidth As Integer
        Public Property DefaultRowHeight As Integer
        Public Property FilterUIType As FilterUIType
        Public Property HeaderClickAction As HeaderClickAction
        Public Property HeaderStyle As HeaderStyle
        Public Property RowSelectors As DefaultableBoolean
        Public Property SelectTypeCell As SelectType
        Public Property SelectTypeRow As SelectType
        Public Property SummaryDisplayArea As SummaryDisplayAreas
    End Class

    Public Class UltraGridBand
        Public ReadOnly Property Columns As New ColumnsCollection
        Public ReadOnly Property Override As New UltraGridOverride
        Public ReadOnly Property Summaries As New SummarySettingsCollection
        Public Property GroupHeadersVisible As Boolean = True
        Public Property SummaryFooterCaption As String
        Public Property UseRowLayout As Boolean

        Public Sub New()
        End Sub

        ''' <summary>
        ''' Both arguments are ignored, so the band gets no key or parent, unlike the library band,
        ''' which keeps them.
        ''' </summary>
        Public Sub New(ByVal key As String, ByVal parentIndex As Integer)
        End Sub

        ''' <summary>Shows every column again with its own key as caption and no format.</summary>
        Public Sub Reset()
            For Each col As UltraGridColumn In Columns
                col.Hidden = False
                col.Format = Nothing
                col.Header.Caption = Nothing
            Next
        End Sub
    End Class

    Public Class ColumnsCollection
        Implements IEnumerable

        Private mCols As New List(Of UltraGridColumn)

        Public ReadOnly Property Count As Integer
            Get
                Return mCols.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As UltraGridColumn
            Get
                Return mCols(index)
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal key As String) As UltraGridColumn
            Get
                Dim col As UltraGridColumn = Find(key)
                If col Is Nothing Then Throw New ArgumentException("Key not found: " & key, "key")
                Return col
            End Get
        End Property

        Public Sub AddRange(ByVal columns As Object())
            For Each col As UltraGridColumn In columns
                mCols.Add(col)
            Next
        End Sub

        Friend Function Find(ByVal key As String) As UltraGridColumn
            Return mCols.Find(Function(c) String.Equals(c.Key, key, StringComparison.OrdinalIgnoreCase))
        End Function

        Friend Sub Reload(ByVal cols As List(Of UltraGridColumn))
            mCols = cols
        End Sub

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return mCols.GetEnumerator()
        End Function
    End Class

    Public Class UltraGridColumnHeader
        Private ReadOnly mColumn As UltraGridColumn
        Private mCaption As String
        ''' <summary>
        ''' VisiblePosition is stored but never applied, so columns stay in the data source's order,
        ''' whereas the library grid orders columns by it.
        ''' </summary>
        Public Property VisiblePosition As Integer

        Friend Sub New(ByVal column As UltraGridColumn)
            mColumn = column
        End Sub

        ''' <summary>The header text; the column key when no caption is set.</summary>
        Public Property Caption As String
            Get
                Return If(String.IsNullOrEmpty(mCaption), mColumn.Key, mCaption)
            End Get
            Set(ByVal value As String)
                mCaption = value
                mColumn.Apply()
            End Set
        End Property
    End Class

    Public Class RowLayoutColumnInfo
        Public Property LabelPosition As LabelPosition
        Public Property OriginX As Integer
        Public Property OriginY As Integer
        Public Property PreferredCellSize As Size
        Public Property PreferredLabelSize As Size
        Public Property SpanX As Integer
        Public Property SpanY As Integer
    End Class

    ''' <summary>A band column; once bound it shows as a DataGridView column.</summary>
    Public Class UltraGridColumn
        Private mView As DataGridViewColumn
        Private mHidden As Boolean
        Private mWidth As Integer
        Private mFormat As String

        Public ReadOnly Property Key As String
        Public ReadOnly Property Header As UltraGridColumnHeader
        ''' <summary>
        ''' RowLayoutColumnInfo and CellAppearance are kept but never read, so UseRowLayout changes
        ''' nothing here; the library grid places and styles cells with them.
        ''' </summary>
        Public ReadOnly Property RowLayoutColumnInfo As New RowLayoutColumnInfo
        Public Property CellAppearance As New Appearance
        Public Property AutoCompleteMode As AutoCompleteMode

        Public Sub New(ByVal key As String)
            Me.Key = key
            _Header = New UltraGridColumnHeader(Me)
        End Sub

        Public Sub New(ByVal key As String, ByVal index As Integer)
            Me.New(key)
        End Sub

        Public Sub New(ByVal key As String, ByVal index As Integer, ByVal valueList As Object, ByVal sortIndex As Integer, ByVal sortIndicator As SortIndicator, ByVal hidden As Boolean)
            Me.New(key)
            mHidden = hidden
        End Sub

        Public Property Hidden As Boolean
            Get
                Return mHidden
            End Get
            Set(ByVal value As Boolean)
                mHidden = value
                Apply()
            End Set
        End Property

        Public Property Width As Integer
            Get
                Return If(mView IsNot Nothing, mView.Width, mWidth)
            End Get
            Set(ByVal value As Integer)
                mWidth = value
                Apply()
            End Set
        End Property

        Public Property Format As String
            Get
                Return mFormat
            End Get
            Set(ByVal value As String)
                mFormat = value
                Apply()
            End Set
        End Property

        Friend Sub Attach(ByVal view As DataGridViewColumn)
            mView = view
            Apply()
        End Sub

        Friend Sub Apply()
            If mView Is Nothing Then Return
            mView.HeaderText = Header.Caption
            mView.DefaultCellStyle.Format = mFormat
            If mWidth > 0 Then mView.Width = mWidth
            mView.Visible = Not mHidden
        End Sub

        Public Overrides Function ToString() As String
            Return Header.Caption
        End Function
    End Class

    Public Class SummarySettings
        Public ReadOnly Property Appearance As New Appearance
        Public Property SummaryType As SummaryType
        Public Property SourceColumn As UltraGridColumn
    End Class

    Public Class SummarySettingsCollection
        Private ReadOnly mItems As New List(Of SummarySettings)

        Default Public ReadOnly Property Item(ByVal index As Integer) As SummarySettings
            Get
                Return mItems(index)
            End Get
        End Property

        ''' <summary>
        ''' Summaries are only listed: no summary row or footer with the sum is ever shown, unlike
        ''' the library grid.
        ''' </summary>
        Public Function Add(ByVal summaryType As SummaryType, ByVal sourceColumn As UltraGridColumn) As SummarySettings
            Dim s As New SummarySettings With {.SummaryType = summaryType, .SourceColumn = sourceColumn}
            mItems.Add(s)
            Return s
        End Function

        Public Sub Clear()
            mItems.Clear()
        End Sub
    End Class

    ''' <summary>The rows of the grid's data source, in its order.</summary>
    Public Class RowsCollection
        Private ReadOnly mGrid As UltraGrid

        Friend Sub New(ByVal grid As UltraGrid)
            mGrid = grid
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return If(mGrid.Items Is Nothing, 0, mGrid.Items.Count)
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As UltraGridRow
            Get
                ' Each read builds a new row object, so two reads of the same index give different
                ' objects, whereas the library grid hands back the same row.
                Return New UltraGridRow(mGrid, mGrid.Items(index))
            End Get
        End Property
    End Class

    Public Class UltraGridRow
        Private ReadOnly mGrid As UltraGrid
        Private ReadOnly mItem As Object

        Friend Sub New(ByVal grid As UltraGrid, ByVal item As Object)
            mGrid = grid
            mItem = item
        End Sub

        ''' <summary>Cells(key or column index).Value reads the value of that column in this row.</summary>
        Public ReadOnly Property Cells(ByVal key As Object) As UltraGridCell
            Get
                Dim cols As ColumnsCollection = mGrid.DisplayLayout.Bands(0).Columns
                Dim col As UltraGridColumn = If(TypeOf key Is String, cols(CStr(key)), cols(CInt(key)))
                ' The cell holds the value read at this call, and setting its Value writes nothing
                ' back to the data, unlike the library cell, which updates its row.
                Return New UltraGridCell With {.Value = mGrid.Props(col.Key).GetValue(mItem)}
            End Get
        End Property
    End Class

    Public Class UltraGridCell
        Public Property Value As Object
    End Class

    ''' <summary>A dialog listing the columns of a band with a check box each; unchecking hides the column.</summary>
    Public Class ColumnChooserDialog
        Inherits Form

        Public ReadOnly Property ColumnChooserControl As New UltraGridColumnChooser With {.Dock = DockStyle.Fill}

        Public Sub New()
            FormBorderStyle = FormBorderStyle.SizableToolWindow
            ShowInTaskbar = False
            Size = New Size(220, 320)
            Controls.Add(ColumnChooserControl)
        End Sub
    End Class

    Public Class UltraGridColumnChooser
        Inherits CheckedListBox

        Private mBand As UltraGridBand
        Public Property SourceGrid As UltraGrid
        ''' <summary>
        ''' Style, MultipleBandSupport and SourceGrid are stored but never read, so the list always
        ''' holds every column of CurrentBand and no child bands, unlike the library chooser, whose
        ''' style and band settings decide what it lists.
        ''' </summary>
        Public Property Style As ColumnChooserStyle
        Public Property MultipleBandSupport As MultipleBandSupport

        Public Sub New()
            CheckOnClick = True
        End Sub

        Public Property CurrentBand As UltraGridBand
            Get
                Return mBand
            End Get
            Set(ByVal value As UltraGridBand)
                mBand = value
                Items.Clear()
                For Each col As UltraGridColumn In value.Columns
                    Items.Add(col, Not col.Hidden)
                Next
            End Set
        End Property

        Protected Overrides Sub OnItemCheck(ByVal ice As ItemCheckEventArgs)
            MyBase.OnItemCheck(ice)
            CType(Items(ice.Index), UltraGridColumn).Hidden = ice.NewValue <> CheckState.Checked
        End Sub
    End Class

End Namespace
