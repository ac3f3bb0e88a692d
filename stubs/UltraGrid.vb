' Stand-in for Infragistics.Win.UltraWinGrid (the UltraGrid control with its layout, band, column,
' row, cell and selection objects), built on the Windows Forms DataGridView in virtual mode. Only
' the members the program's designers and code use are here. Rows come from a DataView (the one
' given, or one made over a given DataTable); sorting sets that view's Sort, so the sorted order
' holds while the data changes. The grid keeps its own list of selected rows, so the selection
' survives re-sorting and loses rows that leave the view (deleted or filtered out).

Imports System.ComponentModel

Namespace Infragistics.Win.UltraWinGrid

    Public Enum AllowAddNew
        [Default]
        No
        Yes
    End Enum

    Public Enum AllowColSizing
        [Default]
        None
    End Enum

    Public Enum AutoFitStyle
        [Default]
        ResizeAllColumns
    End Enum

    Public Enum CellClickAction
        [Default]
        EditAndSelectText
        RowSelect
    End Enum

    Public Enum ColumnAutoSizeMode
        [Default]
        AllRowsInBand
    End Enum

    Public Enum HeaderClickAction
        [Default]
        SortMulti
        SortSingle
    End Enum

    Public Enum RowConnectorStyle
        [Default]
        None
    End Enum

    Public Enum RowSizing
        [Default]
        AutoFree
        Fixed
    End Enum

    Public Enum ScrollBounds
        [Default]
        ScrollToFill
        ScrollToLastItem
    End Enum

    Public Enum ScrollStyle
        [Default]
        Immediate
    End Enum

    Public Enum SelectType
        [Default]
        None
        [Single]
        SingleAutoDrag
        ExtendedAutoDrag
    End Enum

    Public Enum SortIndicator
        None
        Ascending
        Descending
    End Enum

    Public Enum TabNavigation
        [Default]
        NextControl
    End Enum

    Public Enum ViewStyle
        [Default]
        SingleBand
    End Enum

    Public Class AfterSelectChangeEventArgs
        Inherits EventArgs
    End Class

    Public Class ColScrollRegionEventArgs
        Inherits EventArgs
    End Class

    ''' <summary>
    ''' The grid. The rows shown are a snapshot of the view taken by SyncVisual; a change of the
    ''' view asks for a new snapshot, made once the current message is done (or at EndUpdate).
    ''' </summary>
    Public Class UltraGrid
        Inherits DataGridView

        Public Event AfterSelectChange(ByVal sender As Object, ByVal e As AfterSelectChangeEventArgs)
        Public Event AfterColRegionScroll(ByVal sender As Object, ByVal e As ColScrollRegionEventArgs)

        Private ReadOnly _layout As GridLayout
        Private ReadOnly _selected As SelectedItems
        Private ReadOnly _rows As RowsCollection
        Private _source As Object
        Private ownView As Boolean
        Friend View As DataView

        ' Position of each row in View; Nothing after a change until asked for again.
        Private rowMap As Dictionary(Of DataRow, Integer)
        Private ReadOnly wrappers As New Dictionary(Of DataRow, UltraGridRow)
        Private selectedList As New List(Of UltraGridRow)
        ' The rows as shown, by display index.
        Private shownRows As DataRow() = {}
        Private updateLevel, userAction As Integer
        ' Row where the left button went down, -1 when not on a row.
        Private dragFrom As Integer = -1
        Private syncPending, syncPosted, syncing, rebuildRows As Boolean

        Public Sub New()
            VirtualMode = True
            AutoGenerateColumns = False
            [ReadOnly] = True
            AllowUserToAddRows = False
            AllowUserToDeleteRows = False
            AllowUserToResizeRows = False
            AllowUserToOrderColumns = True
            RowHeadersVisible = False
            SelectionMode = DataGridViewSelectionMode.FullRowSelect
            StandardTab = True
            ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.AutoSize
            _layout = New GridLayout(Me)
            _selected = New SelectedItems(Me)
            _rows = New RowsCollection(Me)
        End Sub

        Public ReadOnly Property DisplayLayout As GridLayout
            Get
                Return _layout
            End Get
        End Property

        Public ReadOnly Property Selected As SelectedItems
            Get
                Return _selected
            End Get
        End Property

        Public Shadows ReadOnly Property Rows As RowsCollection
            Get
                Return _rows
            End Get
        End Property

        ''' <summary>
        ''' A DataTable or a DataView. Data columns missing from the band are added to its end;
        ''' band columns the data lacks are not shown. The selection is cleared.
        ''' </summary>
        Public Shadows Property DataSource As Object
            Get
                Return _source
            End Get
            Set(ByVal value As Object)
                ReleaseView()
                _source = value
                ownView = TypeOf value Is DataTable
                View = If(ownView, New DataView(DirectCast(value, DataTable)), TryCast(value, DataView))
                selectedList.Clear()
                wrappers.Clear()
                rowMap = Nothing
                Dim band As UltraGridBand = _layout.Bands(0)
                If View IsNot Nothing Then
                    For Each dc As DataColumn In View.Table.Columns
                        If band.Columns.Find(dc.ColumnName) Is Nothing Then band.Columns.Add(dc.ColumnName)
                    Next
                    band.ApplySort()
                    AddHandler View.ListChanged, AddressOf View_ListChanged
                End If
                band.ShowColumns()
                SyncVisual()
            End Set
        End Property

        Private Sub ReleaseView()
            If View Is Nothing Then Return
            RemoveHandler View.ListChanged, AddressOf View_ListChanged
            If ownView Then View.Dispose()
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then ReleaseView()
            MyBase.Dispose(disposing)
        End Sub

        Public Sub BeginUpdate()
            updateLevel += 1
        End Sub

        Public Sub EndUpdate()
            If updateLevel > 0 Then updateLevel -= 1
            If updateLevel = 0 AndAlso syncPending Then SyncVisual()
        End Sub

        ''' <summary>
        ''' Shows pending changes of the data, then repaints.
        ''' </summary>
        Public Shadows Sub Update()
            If syncPending AndAlso updateLevel = 0 Then SyncVisual()
            MyBase.Update()
        End Sub

#Region "Rows and selection"

        Friend ReadOnly Property RowCountNow As Integer
            Get
                Return If(View Is Nothing, 0, View.Count)
            End Get
        End Property

        Friend Function RowAt(ByVal index As Integer) As UltraGridRow
            If index < 0 OrElse index >= RowCountNow Then Throw New ArgumentOutOfRangeException("index")
            Return Wrap(View(index).Row)
        End Function

        Private Function Wrap(ByVal dr As DataRow) As UltraGridRow
            Dim r As UltraGridRow = Nothing
            If Not wrappers.TryGetValue(dr, r) Then
                r = New UltraGridRow(Me, dr)
                wrappers(dr) = r
            End If
            Return r
        End Function

        ''' <summary>
        ''' Position of the row in the view, -1 when it has left it.
        ''' </summary>
        Friend Function IndexOf(ByVal r As UltraGridRow) As Integer
            EnsureMap()
            Dim i As Integer
            Return If(rowMap.TryGetValue(r.DataRow, i), i, -1)
        End Function

        ''' <summary>
        ''' Rebuilds the row positions after a change of the view and drops selected rows that
        ''' have left it.
        ''' </summary>
        Private Sub EnsureMap()
            If rowMap IsNot Nothing Then Return
            rowMap = New Dictionary(Of DataRow, Integer)
            For i As Integer = 0 To RowCountNow - 1
                rowMap(View(i).Row) = i
            Next
            selectedList.RemoveAll(Function(r) Not rowMap.ContainsKey(r.DataRow))
            For Each dr As DataRow In wrappers.Keys.Where(Function(k) Not rowMap.ContainsKey(k)).ToList()
                wrappers.Remove(dr)
            Next
        End Sub

        Friend ReadOnly Property PickedRows As List(Of UltraGridRow)
            Get
                EnsureMap()
                Return selectedList
            End Get
        End Property

        ''' <summary>
        ''' Changes the selection from code: rows to add (or remove when select is False), or all
        ''' rows out when rows is Nothing. A single-select grid keeps only the newest row.
        ''' </summary>
        Friend Sub ChangeSelection(ByVal rows As IEnumerable(Of UltraGridRow), ByVal [select] As Boolean)
            EnsureMap()
            Dim before As New List(Of UltraGridRow)(selectedList)
            Dim have As New HashSet(Of UltraGridRow)(selectedList)
            If rows Is Nothing Then
                selectedList.Clear()
            Else
                For Each r As UltraGridRow In rows
                    If Not [select] Then
                        If have.Remove(r) Then selectedList.Remove(r)
                    ElseIf Not have.Contains(r) AndAlso rowMap.ContainsKey(r.DataRow) Then
                        If Not MultiSelect Then
                            selectedList.Clear()
                            have.Clear()
                        End If
                        selectedList.Add(r)
                        have.Add(r)
                    End If
                Next
            End If
            If Not before.SequenceEqual(selectedList) Then
                RequestSync()
                RaiseEvent AfterSelectChange(Me, New AfterSelectChangeEventArgs())
            End If
        End Sub

        ''' <summary>
        ''' After a mouse or key action of the user: takes the rows the grid shows selected,
        ''' keeping earlier ones first in the order they were picked, and reports a change.
        ''' </summary>
        Private Sub TakeUserSelection()
            If userAction > 0 OrElse syncing Then Return
            EnsureMap()
            Dim picked As New List(Of UltraGridRow)
            Dim shown As Integer = 0
            For i As Integer = 0 To Math.Min(MyBase.RowCount, shownRows.Length) - 1
                If (MyBase.Rows.GetRowState(i) And DataGridViewElementStates.Selected) <> 0 Then
                    shown += 1
                    If rowMap.ContainsKey(shownRows(i)) AndAlso _layout.Override.SelectTypeRow <> SelectType.None Then picked.Add(Wrap(shownRows(i)))
                End If
            Next
            Dim pickedSet As New HashSet(Of UltraGridRow)(picked)
            Dim had As New HashSet(Of UltraGridRow)(selectedList)
            Dim result As List(Of UltraGridRow) = selectedList.Where(Function(r) pickedSet.Contains(r)).ToList()
            result.AddRange(picked.Where(Function(r) Not had.Contains(r)))
            If result.SequenceEqual(selectedList) Then
                ' Nothing taken (rows that left the view, or a grid without row selection): the
                ' grid is set back to show the selection as it is.
                If shown <> selectedList.Count Then RequestSync()
                Return
            End If
            selectedList = result
            RaiseEvent AfterSelectChange(Me, New AfterSelectChangeEventArgs())
        End Sub

        Private Sub View_ListChanged(ByVal sender As Object, ByVal e As ListChangedEventArgs)
            rowMap = Nothing
            RequestSync()
        End Sub

        Private Sub RequestSync()
            syncPending = True
            If updateLevel > 0 OrElse syncPosted OrElse Not IsHandleCreated Then Return
            syncPosted = True
            BeginInvoke(New MethodInvoker(AddressOf PostedSync))
        End Sub

        Private Sub PostedSync()
            syncPosted = False
            If syncPending AndAlso updateLevel = 0 AndAlso Not IsDisposed Then SyncVisual()
        End Sub

        ''' <summary>
        ''' Makes the DataGridView show the view's rows now, with the selected ones marked.
        ''' </summary>
        Friend Sub SyncVisual()
            syncPending = False
            syncing = True
            Try
                EnsureMap()
                Dim n As Integer = If(ColumnCount = 0, 0, RowCountNow)
                shownRows = New DataRow(n - 1) {}
                For i As Integer = 0 To n - 1
                    shownRows(i) = View(i).Row
                Next
                If rebuildRows Then MyBase.RowCount = 0
                rebuildRows = False
                If MyBase.RowCount <> n Then MyBase.RowCount = n
                ClearSelection()
                For Each r As UltraGridRow In selectedList
                    If rowMap(r.DataRow) < n Then MyBase.Rows(rowMap(r.DataRow)).Selected = True
                Next
            Finally
                syncing = False
            End Try
            Invalidate()
        End Sub

        Friend Sub ScrollToRow(ByVal r As UltraGridRow)
            If syncPending Then SyncVisual()
            Dim i As Integer = IndexOf(r)
            If i >= 0 AndAlso i < MyBase.RowCount Then FirstDisplayedScrollingRowIndex = i
        End Sub

#End Region

#Region "DataGridView overrides"

        Protected Overrides Sub OnCellValueNeeded(ByVal e As DataGridViewCellValueEventArgs)
            MyBase.OnCellValueNeeded(e)
            If e.RowIndex < 0 OrElse e.RowIndex >= shownRows.Length Then Return
            Dim dr As DataRow = shownRows(e.RowIndex)
            Dim key As String = MyBase.Columns(e.ColumnIndex).Name
            If (dr.RowState And (DataRowState.Deleted Or DataRowState.Detached)) = 0 AndAlso dr.Table.Columns.Contains(key) Then e.Value = dr(key)
        End Sub

        Protected Overrides Sub OnSelectionChanged(ByVal e As EventArgs)
            MyBase.OnSelectionChanged(e)
            ' A change the user did not make (such as the first row taken on focus) is undone.
            If Not syncing AndAlso userAction = 0 Then RequestSync()
        End Sub

        ''' <summary>
        ''' Runs a mouse (left button) or key action of the user, then takes the selection it made.
        ''' </summary>
        Private Sub AsUser(ByVal action As Action)
            userAction += 1
            Try
                action()
            Finally
                userAction -= 1
            End Try
            TakeUserSelection()
        End Sub

        Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
            Dim hit As HitTestInfo = HitTest(e.X, e.Y)
            dragFrom = If(hit.Type = DataGridViewHitTestType.Cell, hit.RowIndex, -1)
            If e.Button = MouseButtons.Left Then AsUser(Sub() MyBase.OnMouseDown(e)) Else MyBase.OnMouseDown(e)
        End Sub

        ''' <summary>
        ''' Dragging from a row over others selects that run of rows (Mono's grid does not do this
        ''' itself).
        ''' </summary>
        Protected Overrides Sub OnMouseMove(ByVal e As MouseEventArgs)
            If e.Button <> MouseButtons.Left Then
                MyBase.OnMouseMove(e)
                Return
            End If
            AsUser(Sub()
                       MyBase.OnMouseMove(e)
                       Dim overRow As Integer = HitTest(e.X, e.Y).RowIndex
                       If Not MultiSelect OrElse dragFrom < 0 OrElse overRow < 0 OrElse overRow = dragFrom Then Return
                       ClearSelection()
                       For i As Integer = Math.Min(dragFrom, overRow) To Math.Max(dragFrom, overRow)
                           MyBase.Rows(i).Selected = True
                       Next
                   End Sub)
        End Sub

        Protected Overrides Sub OnMouseUp(ByVal e As MouseEventArgs)
            If e.Button = MouseButtons.Left Then AsUser(Sub() MyBase.OnMouseUp(e)) Else MyBase.OnMouseUp(e)
        End Sub

        Protected Overrides Sub OnKeyDown(ByVal e As KeyEventArgs)
            AsUser(Sub() MyBase.OnKeyDown(e))
        End Sub

        Protected Overrides Function ProcessDialogKey(ByVal keyData As Keys) As Boolean
            Dim handled As Boolean
            AsUser(Sub() handled = MyBase.ProcessDialogKey(keyData))
            Return handled
        End Function

        ''' <summary>
        ''' Header click sorts by that column, turning ascending to descending; with SortMulti a
        ''' Ctrl+click adds the column to the sort instead of replacing it.
        ''' </summary>
        Protected Overrides Sub OnColumnHeaderMouseClick(ByVal e As DataGridViewCellMouseEventArgs)
            MyBase.OnColumnHeaderMouseClick(e)
            Dim action As HeaderClickAction = _layout.Override.HeaderClickAction
            If e.Button <> MouseButtons.Left OrElse action = HeaderClickAction.Default Then Return
            Dim band As UltraGridBand = _layout.Bands(0)
            Dim col As UltraGridColumn = band.Columns.Find(MyBase.Columns(e.ColumnIndex).Name)
            Dim direction As SortIndicator = If(col.SortIndicator = SortIndicator.Ascending, SortIndicator.Descending, SortIndicator.Ascending)
            If action = HeaderClickAction.SortSingle OrElse (ModifierKeys And Keys.Control) = 0 Then band.SortedColumns.Clear()
            col.SortIndicator = direction
        End Sub

        Protected Overrides Sub OnScroll(ByVal e As ScrollEventArgs)
            MyBase.OnScroll(e)
            If e.ScrollOrientation = ScrollOrientation.HorizontalScroll Then RaiseEvent AfterColRegionScroll(Me, New ColScrollRegionEventArgs())
        End Sub

        Protected Overrides Sub OnHandleCreated(ByVal e As EventArgs)
            MyBase.OnHandleCreated(e)
            If syncPending Then RequestSync()
        End Sub

        Protected Overrides Sub OnFontChanged(ByVal e As EventArgs)
            MyBase.OnFontChanged(e)
            ApplyLook()
        End Sub

#End Region

        ''' <summary>
        ''' Applies the fonts and colours of the layout's appearances.
        ''' </summary>
        Friend Sub ApplyLook()
            If _layout Is Nothing Then Return
            Dim o As GridOverride = _layout.Override
            Dim cellFont As Font = If(o.HeldCellAppearance Is Nothing, Font, o.HeldCellAppearance.FontData.MakeFont(Font))
            DefaultCellStyle.Font = cellFont
            If RowTemplate.Height <> cellFont.Height + 7 Then
                RowTemplate.Height = cellFont.Height + 7
                rebuildRows = True
                RequestSync()
            End If
            Dim header As Appearance = o.HeldHeaderAppearance
            ColumnHeadersDefaultCellStyle.Font = If(header Is Nothing, Font, header.FontData.MakeFont(Font))
            If header IsNot Nothing Then
                EnableHeadersVisualStyles = False
                If Solid(header.BackColor) Then ColumnHeadersDefaultCellStyle.BackColor = header.BackColor
                If Solid(header.ForeColor) Then ColumnHeadersDefaultCellStyle.ForeColor = header.ForeColor
            End If
            If o.SelectedRowAppearance IsNot Nothing Then
                If Solid(o.SelectedRowAppearance.BackColor) Then DefaultCellStyle.SelectionBackColor = o.SelectedRowAppearance.BackColor
                If Solid(o.SelectedRowAppearance.ForeColor) Then DefaultCellStyle.SelectionForeColor = o.SelectedRowAppearance.ForeColor
            End If
            If o.RowAlternateAppearance IsNot Nothing AndAlso Solid(o.RowAlternateAppearance.BackColor) Then
                AlternatingRowsDefaultCellStyle.BackColor = o.RowAlternateAppearance.BackColor
            End If
            If _layout.Appearance IsNot Nothing AndAlso Solid(_layout.Appearance.BackColor) Then
                DefaultCellStyle.BackColor = _layout.Appearance.BackColor
                BackgroundColor = _layout.Appearance.BackColor
            End If
        End Sub

        Private Shared Function Solid(ByVal c As Color) As Boolean
            Return Not c.IsEmpty AndAlso c.A = 255
        End Function

    End Class

    ''' <summary>
    ''' The grid's DisplayLayout. Settings that only shape the look are held.
    ''' </summary>
    Public Class GridLayout
        Private ReadOnly grid As UltraGrid
        Private _appearance As Appearance
        Private _autoFit As AutoFitStyle
        Private _border As UIElementBorderStyle

        Public ReadOnly Property Bands As BandsCollection
        Public ReadOnly Property Override As GridOverride
        Public ReadOnly Property RowScrollRegions As RowScrollRegionsCollection
        Public Property MaxBandDepth As Integer
        Public Property MaxColScrollRegions As Integer
        Public Property MaxRowScrollRegions As Integer
        Public Property PriorityScrolling As Boolean
        Public Property RowConnectorColor As Color
        Public Property RowConnectorStyle As RowConnectorStyle
        Public Property ScrollBounds As ScrollBounds
        Public Property ScrollStyle As ScrollStyle
        Public Property TabNavigation As TabNavigation
        Public Property ViewStyle As ViewStyle

        Friend Sub New(ByVal grid As UltraGrid)
            Me.grid = grid
            Bands = New BandsCollection(grid)
            Override = New GridOverride(grid)
            RowScrollRegions = New RowScrollRegionsCollection(grid)
        End Sub

        ''' <summary>
        ''' The designer adds its band through here.
        ''' </summary>
        Public ReadOnly Property BandsSerializer As BandsCollection
            Get
                Return Bands
            End Get
        End Property

        Public Property Appearance As Appearance
            Get
                Return _appearance
            End Get
            Set(ByVal value As Appearance)
                _appearance = value
                grid.ApplyLook()
            End Set
        End Property

        Public Property AutoFitStyle As AutoFitStyle
            Get
                Return _autoFit
            End Get
            Set(ByVal value As AutoFitStyle)
                _autoFit = value
                grid.AutoSizeColumnsMode = If(value = AutoFitStyle.ResizeAllColumns, DataGridViewAutoSizeColumnsMode.Fill, DataGridViewAutoSizeColumnsMode.None)
            End Set
        End Property

        Public Property BorderStyle As UIElementBorderStyle
            Get
                Return _border
            End Get
            Set(ByVal value As UIElementBorderStyle)
                _border = value
                If value = UIElementBorderStyle.None Then grid.BorderStyle = System.Windows.Forms.BorderStyle.None
            End Set
        End Property
    End Class

    ''' <summary>
    ''' DisplayLayout.Override: how rows are selected, sorted, sized and drawn.
    ''' </summary>
    Public Class GridOverride
        Private ReadOnly grid As UltraGrid
        Private _cell, _header, _selectedRow, _alternate As Appearance
        Private _colSizing As AllowColSizing
        Private _selectTypeRow As SelectType

        Public Property AllowAddNew As AllowAddNew
        Public Property AllowDelete As DefaultableBoolean
        Public Property AllowRowFiltering As DefaultableBoolean
        Public Property AllowUpdate As DefaultableBoolean
        Public Property CardAreaAppearance As Appearance
        Public Property CellClickAction As CellClickAction
        Public Property ColumnAutoSizeMode As ColumnAutoSizeMode
        Public Property HeaderClickAction As HeaderClickAction
        Public Property RowSelectorAppearance As Appearance
        Public Property RowSelectors As DefaultableBoolean
        Public Property RowSizing As RowSizing
        Public Property SelectTypeCell As SelectType
        Public Property SelectTypeCol As SelectType

        Friend Sub New(ByVal grid As UltraGrid)
            Me.grid = grid
        End Sub

        Friend ReadOnly Property HeldCellAppearance As Appearance
            Get
                Return _cell
            End Get
        End Property

        Friend ReadOnly Property HeldHeaderAppearance As Appearance
            Get
                Return _header
            End Get
        End Property

        ''' <summary>
        ''' Cell text; its FontData.SizeInPoints sets the grid's cell font size.
        ''' </summary>
        Public Property CellAppearance As Appearance
            Get
                If _cell Is Nothing Then _cell = Hook(Nothing, New Appearance())
                Return _cell
            End Get
            Set(ByVal value As Appearance)
                _cell = Hook(_cell, value)
            End Set
        End Property

        ''' <summary>
        ''' Column headers; its FontData.SizeInPoints sets the header font size.
        ''' </summary>
        Public Property HeaderAppearance As Appearance
            Get
                If _header Is Nothing Then _header = Hook(Nothing, New Appearance())
                Return _header
            End Get
            Set(ByVal value As Appearance)
                _header = Hook(_header, value)
            End Set
        End Property

        Public Property SelectedRowAppearance As Appearance
            Get
                Return _selectedRow
            End Get
            Set(ByVal value As Appearance)
                _selectedRow = value
                grid.ApplyLook()
            End Set
        End Property

        Public Property RowAlternateAppearance As Appearance
            Get
                Return _alternate
            End Get
            Set(ByVal value As Appearance)
                _alternate = value
                grid.ApplyLook()
            End Set
        End Property

        Public Property AllowColSizing As AllowColSizing
            Get
                Return _colSizing
            End Get
            Set(ByVal value As AllowColSizing)
                _colSizing = value
                grid.AllowUserToResizeColumns = (value <> AllowColSizing.None)
            End Set
        End Property

        ''' <summary>
        ''' ExtendedAutoDrag (or unset) lets the user pick several rows, Single one, None none.
        ''' </summary>
        Public Property SelectTypeRow As SelectType
            Get
                Return _selectTypeRow
            End Get
            Set(ByVal value As SelectType)
                _selectTypeRow = value
                grid.MultiSelect = (value = SelectType.ExtendedAutoDrag OrElse value = SelectType.Default)
            End Set
        End Property

        Private Function Hook(ByVal old As Appearance, ByVal value As Appearance) As Appearance
            If old IsNot Nothing Then RemoveHandler old.Changed, AddressOf AppearanceChanged
            If value IsNot Nothing Then AddHandler value.Changed, AddressOf AppearanceChanged
            grid.ApplyLook()
            Return value
        End Function

        Private Sub AppearanceChanged(ByVal sender As Object, ByVal e As EventArgs)
            grid.ApplyLook()
        End Sub
    End Class

    Public Class BandsCollection
        Private ReadOnly grid As UltraGrid
        Private ReadOnly list As New List(Of UltraGridBand)

        Friend Sub New(ByVal grid As UltraGrid)
            Me.grid = grid
        End Sub

        ''' <summary>
        ''' Band 0 is made empty when the designer gave none.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal index As Integer) As UltraGridBand
            Get
                If list.Count = 0 AndAlso index = 0 Then Add(New UltraGridBand("Band 0", -1))
                Return list(index)
            End Get
        End Property

        Public Sub Add(ByVal band As UltraGridBand)
            list.Add(band)
            band.Attach(grid)
        End Sub
    End Class

    Public Class UltraGridBand
        Friend Grid As UltraGrid
        Private _colHeadersVisible As Boolean = True

        Public ReadOnly Property Columns As ColumnsCollection
        Public ReadOnly Property SortedColumns As SortedColumnsCollection
        Public Property UseRowLayout As Boolean

        Public Sub New(ByVal key As String, ByVal parentIndex As Integer)
            Columns = New ColumnsCollection(Me)
            SortedColumns = New SortedColumnsCollection(Me)
        End Sub

        Public Property ColHeadersVisible As Boolean
            Get
                Return _colHeadersVisible
            End Get
            Set(ByVal value As Boolean)
                _colHeadersVisible = value
                If Grid IsNot Nothing Then Grid.ColumnHeadersVisible = value
            End Set
        End Property

        ''' <summary>
        ''' Puts the band's columns into the grid, in their visible positions.
        ''' </summary>
        Friend Sub Attach(ByVal grid As UltraGrid)
            Me.Grid = grid
            For Each c As UltraGridColumn In Columns.List
                c.MakeGridColumn()
            Next
            ApplyOrder(Columns.List.OrderBy(Function(x) x.HeldPosition).ToList())
            grid.ColumnHeadersVisible = _colHeadersVisible
            ShowColumns()
            ApplySort()
        End Sub

        ''' <summary>
        ''' The grid's columns in display order.
        ''' </summary>
        Friend Function ShownOrder() As List(Of UltraGridColumn)
            Return Columns.List.Where(Function(c) c.GridColumn IsNot Nothing).OrderBy(Function(c) c.GridColumn.DisplayIndex).ToList()
        End Function

        ''' <summary>
        ''' Shows the columns in the given order by moving each in turn to the end. Mono renumbers
        ''' the display indexes after each change and breaks ties by collection index, so there the
        ''' column is moved past the end (an index .NET refuses) to avoid a tie.
        ''' </summary>
        Friend Sub ApplyOrder(ByVal order As List(Of UltraGridColumn))
            Dim last As Integer = Grid.Columns.Count - If(Type.GetType("Mono.Runtime") Is Nothing, 1, 0)
            For Each c As UltraGridColumn In order
                c.GridColumn.DisplayIndex = last
            Next
        End Sub

        Friend Sub ShowColumns()
            For Each c As UltraGridColumn In Columns.List
                ShowColumn(c)
            Next
        End Sub

        ''' <summary>
        ''' A column shows unless hidden or missing from the bound data.
        ''' </summary>
        Friend Sub ShowColumn(ByVal c As UltraGridColumn)
            If c.GridColumn Is Nothing Then Return
            c.GridColumn.Visible = Not c.Hidden AndAlso (Grid.View Is Nothing OrElse Grid.View.Table.Columns.Contains(c.Key))
        End Sub

        ''' <summary>
        ''' Sorts the bound view by the sorted columns, in the order they were set.
        ''' </summary>
        Friend Sub ApplySort()
            If Grid Is Nothing Then Return
            Dim keys As New List(Of String)
            For Each c As UltraGridColumn In Columns.List
                If c.GridColumn IsNot Nothing Then
                    c.GridColumn.HeaderCell.SortGlyphDirection = If(c.SortIndicator = SortIndicator.Ascending, SortOrder.Ascending, If(c.SortIndicator = SortIndicator.Descending, SortOrder.Descending, SortOrder.None))
                End If
            Next
            If Grid.View Is Nothing Then Return
            For Each c As UltraGridColumn In SortedColumns.List
                If Grid.View.Table.Columns.Contains(c.Key) Then
                    keys.Add("[" & c.Key & "]" & If(c.SortIndicator = SortIndicator.Descending, " DESC", " ASC"))
                End If
            Next
            Grid.View.Sort = String.Join(", ", keys)
        End Sub
    End Class

    Public Class ColumnsCollection
        Private ReadOnly band As UltraGridBand
        Friend ReadOnly List As New List(Of UltraGridColumn)

        Friend Sub New(ByVal band As UltraGridBand)
            Me.band = band
        End Sub

        Default Public ReadOnly Property Item(ByVal key As String) As UltraGridColumn
            Get
                Dim c As UltraGridColumn = Find(key)
                If c Is Nothing Then Throw New ArgumentException("No column with key '" & key & "'.", "key")
                Return c
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As UltraGridColumn
            Get
                Return List(index)
            End Get
        End Property

        Public ReadOnly Property Count As Integer
            Get
                Return List.Count
            End Get
        End Property

        Public Sub AddRange(ByVal columns As Object())
            For Each c As UltraGridColumn In columns
                Insert(c)
            Next
        End Sub

        Friend Function Find(ByVal key As String) As UltraGridColumn
            Return List.Find(Function(c) String.Equals(c.Key, key, StringComparison.OrdinalIgnoreCase))
        End Function

        ''' <summary>
        ''' A column for a data field the band lacks, placed last.
        ''' </summary>
        Friend Sub Add(ByVal key As String)
            Dim c As New UltraGridColumn(key)
            Insert(c)
            c.Header.VisiblePosition = List.Count - 1
            band.ShowColumn(c)
        End Sub

        Private Sub Insert(ByVal c As UltraGridColumn)
            List.Add(c)
            c.Band = band
            If c.SortIndicator <> SortIndicator.None Then band.SortedColumns.Place(c)
            If band.Grid IsNot Nothing Then c.MakeGridColumn()
        End Sub
    End Class

    Public Class SortedColumnsCollection
        Private ReadOnly band As UltraGridBand
        Friend ReadOnly List As New List(Of UltraGridColumn)

        Friend Sub New(ByVal band As UltraGridBand)
            Me.band = band
        End Sub

        Public Sub Clear()
            For Each c As UltraGridColumn In List
                c.ClearSort()
            Next
            List.Clear()
            band.ApplySort()
        End Sub

        ''' <summary>
        ''' Sorts again by the current sorted columns.
        ''' </summary>
        Public Sub RefreshSort(ByVal regroup As Boolean)
            band.ApplySort()
        End Sub

        ''' <summary>
        ''' A newly sorted column goes after those already sorted; an unsorted one leaves.
        ''' </summary>
        Friend Sub Place(ByVal c As UltraGridColumn)
            If c.SortIndicator = SortIndicator.None Then
                List.Remove(c)
            ElseIf Not List.Contains(c) Then
                List.Add(c)
            End If
        End Sub
    End Class

    ''' <summary>
    ''' A band column. Until its band is in a grid it holds its settings; after that width,
    ''' caption and position live in the DataGridView column, where the user can change them.
    ''' </summary>
    Public Class UltraGridColumn
        Friend ReadOnly Key As String
        Friend Band As UltraGridBand
        Friend GridColumn As DataGridViewColumn
        Friend HeldPosition As Integer
        Private _width, _minWidth As Integer
        Private _hidden As Boolean
        Private _sort As SortIndicator

        Public ReadOnly Property Header As GridColumnHeader
        Public ReadOnly Property RowLayoutColumnInfo As New ColumnLayoutInfo()
        Public Property AutoCompleteMode As AutoCompleteMode

        Public Sub New(ByVal key As String)
            Me.Key = key
            Header = New GridColumnHeader(Me)
        End Sub

        ''' <summary>
        ''' The designer's form for a column that starts sorted.
        ''' </summary>
        Public Sub New(ByVal key As String, ByVal index As Integer, ByVal valueList As Object, ByVal sortedPosition As Integer, ByVal sortIndicator As SortIndicator, ByVal hidden As Boolean)
            Me.New(key)
            _sort = sortIndicator
            _hidden = hidden
        End Sub

        Friend Sub MakeGridColumn()
            GridColumn = New DataGridViewTextBoxColumn()
            GridColumn.Name = Key
            GridColumn.HeaderText = Key
            GridColumn.SortMode = DataGridViewColumnSortMode.Programmatic
            If _minWidth > 0 Then GridColumn.MinimumWidth = Math.Max(2, _minWidth)
            If _width > 0 Then GridColumn.Width = _width
            Band.Grid.Columns.Add(GridColumn)
        End Sub

        Public Property Hidden As Boolean
            Get
                Return _hidden
            End Get
            Set(ByVal value As Boolean)
                _hidden = value
                If Band IsNot Nothing Then Band.ShowColumn(Me)
            End Set
        End Property

        Public Property Width As Integer
            Get
                Return If(GridColumn Is Nothing, _width, GridColumn.Width)
            End Get
            Set(ByVal value As Integer)
                _width = value
                If GridColumn IsNot Nothing Then GridColumn.Width = Math.Max(value, GridColumn.MinimumWidth)
            End Set
        End Property

        Public Property MinWidth As Integer
            Get
                Return _minWidth
            End Get
            Set(ByVal value As Integer)
                _minWidth = value
                If GridColumn IsNot Nothing Then GridColumn.MinimumWidth = Math.Max(2, value)
            End Set
        End Property

        ''' <summary>
        ''' Setting Ascending or Descending adds the column to the band's sort (after the columns
        ''' already there) and sorts; None takes it out.
        ''' </summary>
        Public Property SortIndicator As SortIndicator
            Get
                Return _sort
            End Get
            Set(ByVal value As SortIndicator)
                _sort = value
                If Band IsNot Nothing Then
                    Band.SortedColumns.Place(Me)
                    Band.ApplySort()
                End If
            End Set
        End Property

        Friend Sub ClearSort()
            _sort = SortIndicator.None
        End Sub
    End Class

    Public Class GridColumnHeader
        Private ReadOnly column As UltraGridColumn

        Friend Sub New(ByVal column As UltraGridColumn)
            Me.column = column
        End Sub

        ''' <summary>
        ''' The column's key, which is also the bound data field's name.
        ''' </summary>
        Public ReadOnly Property Caption As String
            Get
                Return column.Key
            End Get
        End Property

        ''' <summary>
        ''' Display position among the band's columns, hidden ones included; setting it moves the
        ''' column there and shifts the others.
        ''' </summary>
        Public Property VisiblePosition As Integer
            Get
                Return If(column.GridColumn Is Nothing, column.HeldPosition, column.GridColumn.DisplayIndex)
            End Get
            Set(ByVal value As Integer)
                column.HeldPosition = value
                If column.GridColumn IsNot Nothing Then
                    Dim order As List(Of UltraGridColumn) = column.Band.ShownOrder()
                    order.Remove(column)
                    order.Insert(Math.Max(0, Math.Min(value, order.Count)), column)
                    column.Band.ApplyOrder(order)
                End If
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Row-layout placement of a column; held only.
    ''' </summary>
    Public Class ColumnLayoutInfo
        Public Property OriginX As Integer
        Public Property OriginY As Integer
        Public Property SpanX As Integer
        Public Property SpanY As Integer
        Public Property PreferredCellSize As Size
    End Class

    ''' <summary>
    ''' The rows of the bound view, in the grid's (sorted) order.
    ''' </summary>
    Public Class RowsCollection
        Private ReadOnly grid As UltraGrid

        Friend Sub New(ByVal grid As UltraGrid)
            Me.grid = grid
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return grid.RowCountNow
            End Get
        End Property

        ''' <summary>
        ''' Rows that are listed; the grid hides none, so all of them.
        ''' </summary>
        Public ReadOnly Property VisibleRowCount As Integer
            Get
                Return grid.RowCountNow
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As UltraGridRow
            Get
                Return grid.RowAt(index)
            End Get
        End Property

        ''' <summary>
        ''' Every row, as an object array that holds UltraGridRow items.
        ''' </summary>
        Public ReadOnly Property All As Object()
            Get
                Dim a(Count - 1) As UltraGridRow
                For i As Integer = 0 To a.Length - 1
                    a(i) = grid.RowAt(i)
                Next
                Return a
            End Get
        End Property
    End Class

    ''' <summary>
    ''' A row of the grid, standing for one DataRow of the bound view.
    ''' </summary>
    Public Class UltraGridRow
        Private ReadOnly grid As UltraGrid
        Friend ReadOnly DataRow As DataRow

        Public ReadOnly Property Cells As CellsCollection

        Friend Sub New(ByVal grid As UltraGrid, ByVal dataRow As DataRow)
            Me.grid = grid
            Me.DataRow = dataRow
            Cells = New CellsCollection(grid, Me)
        End Sub

        Public Property Selected As Boolean
            Get
                Return grid.PickedRows.Contains(Me)
            End Get
            Set(ByVal value As Boolean)
                grid.ChangeSelection({Me}, value)
            End Set
        End Property
    End Class

    ''' <summary>
    ''' A row's cells, one per band column, by key or by band index.
    ''' </summary>
    Public Class CellsCollection
        Private ReadOnly grid As UltraGrid
        Private ReadOnly row As UltraGridRow

        Friend Sub New(ByVal grid As UltraGrid, ByVal row As UltraGridRow)
            Me.grid = grid
            Me.row = row
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return grid.DisplayLayout.Bands(0).Columns.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal key As String) As GridCell
            Get
                Return New GridCell(row.DataRow, grid.DisplayLayout.Bands(0).Columns(key).Key)
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As GridCell
            Get
                Return New GridCell(row.DataRow, grid.DisplayLayout.Bands(0).Columns(index).Key)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' One cell. Its value is read from and written to the bound DataRow; an empty text written
    ''' to a column that is not text stores no value (DBNull), and a text column with no value
    ''' reads as empty text (the callers put text cells into strings), its DBNull kept.
    ''' </summary>
    Public Class GridCell
        Private ReadOnly dataRow As DataRow
        Private ReadOnly key As String

        Friend Sub New(ByVal dataRow As DataRow, ByVal key As String)
            Me.dataRow = dataRow
            Me.key = key
        End Sub

        Public Property Value As Object
            Get
                If Not dataRow.Table.Columns.Contains(key) Then Return Nothing
                If dataRow.Table.Columns(key).DataType Is GetType(String) AndAlso IsDBNull(dataRow(key)) Then Return ""
                Return dataRow(key)
            End Get
            Set(ByVal value As Object)
                Dim dc As DataColumn = dataRow.Table.Columns(key)
                If value Is Nothing OrElse (dc.DataType IsNot GetType(String) AndAlso TypeOf value Is String AndAlso CStr(value) = "") Then value = DBNull.Value
                dataRow(dc) = value
            End Set
        End Property
    End Class

    Public Class SelectedItems
        Public ReadOnly Property Rows As SelectedRowsCollection

        Friend Sub New(ByVal grid As UltraGrid)
            Rows = New SelectedRowsCollection(grid)
        End Sub
    End Class

    ''' <summary>
    ''' The selected rows, first picked first. Changes raise the grid's AfterSelectChange.
    ''' </summary>
    Public Class SelectedRowsCollection
        Private ReadOnly grid As UltraGrid

        Friend Sub New(ByVal grid As UltraGrid)
            Me.grid = grid
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return grid.PickedRows.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As UltraGridRow
            Get
                Return grid.PickedRows(index)
            End Get
        End Property

        Public Sub AddRange(ByVal rows As UltraGridRow())
            grid.ChangeSelection(rows, True)
        End Sub

        Public Sub Clear()
            grid.ChangeSelection(Nothing, False)
        End Sub
    End Class

    Public Class RowScrollRegionsCollection
        Private ReadOnly list As New List(Of RowScrollRegion)

        Friend Sub New(ByVal grid As UltraGrid)
            list.Add(New RowScrollRegion(grid))
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return list.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As RowScrollRegion
            Get
                Return list(index)
            End Get
        End Property

        Public Sub Remove(ByVal region As RowScrollRegion)
            list.Remove(region)
        End Sub
    End Class

    ''' <summary>
    ''' The grid's one scrolling area; FirstRow is the row shown at its top.
    ''' </summary>
    Public Class RowScrollRegion
        Private ReadOnly grid As UltraGrid

        Friend Sub New(ByVal grid As UltraGrid)
            Me.grid = grid
        End Sub

        Public Property FirstRow As UltraGridRow
            Get
                Dim i As Integer = grid.FirstDisplayedScrollingRowIndex
                Return If(i >= 0 AndAlso i < grid.Rows.Count, grid.Rows(i), Nothing)
            End Get
            Set(ByVal value As UltraGridRow)
                grid.ScrollToRow(value)
            End Set
        End Property
    End Class

End Namespace
