' Stands in for DevExpress: DevExpress.XtraGrid (GridControl, GridView, GridColumn, summaries and the
' view event arguments). GridControl shows its view's rows in a virtual-mode DataGridView over the bound
' DataTable's DefaultView; row handles are positions in that view.
Imports System.ComponentModel
Imports System.Collections.ObjectModel
Imports DevExpress.Data
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid

Namespace DevExpress.XtraGrid
    Public Class GridSummaryItem
        Public Property SummaryType As SummaryItemType
        Public Property FieldName As String = ""
        Public Property DisplayFormat As String = ""
    End Class

    Public Class GridColumnSummaryItem : Inherits GridSummaryItem
        Public Sub New(summaryType As SummaryItemType, fieldName As String, displayFormat As String)
            Me.SummaryType = summaryType : Me.FieldName = fieldName : Me.DisplayFormat = displayFormat
        End Sub
    End Class

    ''' <summary>The DataGridView inside a GridControl; passes keys on to the grid's KeyDown/EditorKeyDown.</summary>
    Friend Class GridBox
        Inherits DataGridView
        Friend Owner As GridControl
        Private _passed As Keys = Keys.None
        Private _noEditor As Boolean

        Protected Overrides Function ProcessCmdKey(ByRef msg As Message, keyData As Keys) As Boolean
            If Owner.View IsNot Nothing AndAlso Owner.View.CellButtonKey(keyData) Then Return True
            If keyData = Keys.Escape AndAlso IsCurrentCellInEditMode Then
                CancelEdit() : EndEdit() : Focus()
                Return True
            End If
            Return MyBase.ProcessCmdKey(msg, keyData)
        End Function

        Protected Overrides Function ProcessDialogKey(keyData As Keys) As Boolean
            If Not IsCurrentCellInEditMode Then
                Dim e As New KeyEventArgs(keyData)
                Owner.RaiseKeys(e, False)
                If e.Handled Then Return True
            End If
            If MyBase.ProcessDialogKey(keyData) Then Return True
            _passed = keyData
            Return False
        End Function

        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            If e.KeyData = _passed Then _passed = Keys.None Else Owner.RaiseKeys(e, False)
            If Not e.Handled Then MyBase.OnKeyDown(e)
        End Sub

        ''' <summary>As on DevExpress's grid, a keystroke held with Ctrl (and not Alt) opens no cell editor, nor does a key going up.</summary>
        Protected Overrides Function ProcessKeyEventArgs(ByRef m As Message) As Boolean
            Const WM_KEYUP As Integer = &H101
            _noEditor = m.Msg = WM_KEYUP OrElse (ModifierKeys And (Keys.Control Or Keys.Alt)) = Keys.Control
            Try
                Return MyBase.ProcessKeyEventArgs(m)
            Finally
                _noEditor = False
            End Try
        End Function

        ''' <summary>As on Windows, a character typed with Ctrl held (and not Alt) does not reach the open cell editor.</summary>
        Protected Overrides Function ProcessKeyPreview(ByRef m As Message) As Boolean
            Const WM_CHAR As Integer = &H102
            If m.Msg = WM_CHAR AndAlso Not Char.IsControl(ChrW(m.WParam.ToInt32())) AndAlso (ModifierKeys And (Keys.Control Or Keys.Alt)) = Keys.Control Then Return True
            Return MyBase.ProcessKeyPreview(m)
        End Function

        Protected Overrides Sub OnCellBeginEdit(e As DataGridViewCellCancelEventArgs)
            If _noEditor Then e.Cancel = True Else MyBase.OnCellBeginEdit(e)
        End Sub
    End Class

    ''' <summary>Shows MainView's rows of DataSource (a DataTable or DataView; "" or Nothing is no data) with a footer of column summaries.</summary>
    Public Class GridControl
        Inherits Control
        Implements ISupportInitialize
        Public Const InvalidRowHandle As Integer = Integer.MinValue
        Friend ReadOnly Grid As New GridBox With {.Dock = DockStyle.Fill, .VirtualMode = True, .AllowUserToAddRows = False, .AllowUserToDeleteRows = False,
            .AllowUserToResizeRows = False, .MultiSelect = False, .SelectionMode = DataGridViewSelectionMode.CellSelect, .BackgroundColor = SystemColors.Window,
            .EditMode = DataGridViewEditMode.EditOnKeystrokeOrF2, .RowHeadersWidth = 30}
        Friend ReadOnly Footer As New Panel With {.Dock = DockStyle.Bottom, .Height = 20, .Visible = False}
        Private _source As Object
        Private _main As BaseView
        Public ReadOnly Property ViewCollection As New List(Of BaseView)
        Public ReadOnly Property RepositoryItems As New List(Of RepositoryItem)
        Public Property MenuManager As Object
        Public Event EditorKeyDown As KeyEventHandler

        Public Sub New()
            Grid.Owner = Me
            Controls.Add(Grid) : Controls.Add(Footer)
            Size = New Size(400, 200)
            AddHandler Grid.CellValueNeeded, Sub(s, e) View?.CellNeeded(e)
            AddHandler Grid.CellValuePushed, Sub(s, e) View?.CellPushed(e)
            AddHandler Grid.CellBeginEdit, Sub(s, e) e.Cancel = View Is Nothing OrElse Not View.CanEdit(e.ColumnIndex)
            AddHandler Grid.CurrentCellChanged, Sub() View?.CurrentCellMoved()
            AddHandler Grid.CellPainting, Sub(s, e) View?.PaintCellButtons(e)
            AddHandler Grid.CellMouseClick, Sub(s, e) View?.CellClicked(e)
            AddHandler Grid.DataError, Sub(s, e) e.ThrowException = False
            AddHandler Grid.DoubleClick, Sub(s, e) OnDoubleClick(e)
            AddHandler Grid.EditingControlShowing, Sub(s, e)
                                                       RemoveHandler e.Control.KeyDown, AddressOf EditorKey
                                                       AddHandler e.Control.KeyDown, AddressOf EditorKey
                                                   End Sub
            AddHandler Grid.ColumnWidthChanged, Sub(s, e)
                                                    View?.ColumnResized(e.Column)
                                                    Footer.Invalidate()
                                                End Sub
            AddHandler Grid.Scroll, Sub() Footer.Invalidate()
            AddHandler Footer.Paint, Sub(s, e) View?.PaintFooter(e.Graphics)
        End Sub

        Friend ReadOnly Property View As GridView
            Get
                Return TryCast(_main, GridView)
            End Get
        End Property

        Private Sub EditorKey(sender As Object, e As KeyEventArgs)
            RaiseEvent EditorKeyDown(Me, e)
        End Sub

        ''' <summary>A key pressed on the grid: KeyDown, then EditorKeyDown.</summary>
        Friend Sub RaiseKeys(e As KeyEventArgs, editorOnly As Boolean)
            If Not editorOnly Then OnKeyDown(e)
            If Not e.Handled Then RaiseEvent EditorKeyDown(Me, e)
        End Sub

        Public Property DataSource As Object
            Get
                Return _source
            End Get
            Set(value As Object)
                _source = value
                View?.Bind()
            End Set
        End Property

        Public Property MainView As BaseView
            Get
                Return _main
            End Get
            Set(value As BaseView)
                _main = value
                If value IsNot Nothing AndAlso value.GridControl IsNot Me Then value.GridControl = Me Else View?.Bind()
            End Set
        End Property

        Protected Overrides Sub OnGotFocus(e As EventArgs)
            MyBase.OnGotFocus(e)
            Grid.Focus()
        End Sub

        ''' <summary>
        ''' This has an empty body, unlike DevExpress's GridControl, which defers its initialization
        ''' between BeginInit and EndInit.
        ''' </summary>
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            View?.Rebuild()
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraGrid.Columns
    Public Class OptionsColumn
        Public Property ShowInCustomizationForm As Boolean = True
        Public Property AllowEdit As Boolean = True
        Public Property [ReadOnly] As Boolean
    End Class
    Public Class OptionsColumnFilter : Public Property AllowAutoFilter As Boolean = True : Public Property AllowFilter As Boolean = True : End Class

    ''' <summary>A column of a view. Visible/VisibleIndex place it among the view's visible columns.</summary>
    Public Class GridColumn
        Inherits Component
        Friend View As GridView
        Private _visible As Boolean
        Private _visibleIndex As Integer = -1
        Private _caption As String = ""
        Private _field As String = ""
        Private _edit As RepositoryItem
        Friend WidthValue As Integer = 75
        Public Property Name As String = ""
        Public ReadOnly Property AppearanceHeader As New AppearanceObject
        Public ReadOnly Property DisplayFormat As New FormatInfo
        Public ReadOnly Property GroupFormat As New FormatInfo
        Public ReadOnly Property OptionsColumn As New OptionsColumn
        Public ReadOnly Property OptionsFilter As New OptionsColumnFilter
        Public ReadOnly Property Summary As New List(Of GridSummaryItem)

        Public Sub New()
            DisplayFormat.Changed = AddressOf Changed
        End Sub

        Private Sub Changed()
            View?.Rebuild()
        End Sub

        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(value As String)
                _caption = If(value, "") : Changed()
            End Set
        End Property
        Public Property FieldName As String
            Get
                Return _field
            End Get
            Set(value As String)
                _field = If(value, "") : Changed()
            End Set
        End Property
        Public Property ColumnEdit As RepositoryItem
            Get
                Return _edit
            End Get
            Set(value As RepositoryItem)
                _edit = value : Changed()
            End Set
        End Property
        Public Property Width As Integer
            Get
                Return WidthValue
            End Get
            Set(value As Integer)
                WidthValue = value : Changed()
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return If(View Is Nothing, _visible, View.VisibleOrder.Contains(Me))
            End Get
            Set(value As Boolean)
                _visible = value
                If View Is Nothing Then Return
                If Not value Then
                    View.VisibleOrder.Remove(Me)
                ElseIf Not View.VisibleOrder.Contains(Me) Then
                    View.VisibleOrder.Add(Me)
                End If
                Changed()
            End Set
        End Property

        ''' <summary>Position among the visible columns (-1 hidden); setting it moves the column there.</summary>
        Public Property VisibleIndex As Integer
            Get
                If View Is Nothing Then Return If(_visible, _visibleIndex, -1)
                Return View.VisibleOrder.IndexOf(Me)
            End Get
            Set(value As Integer)
                _visibleIndex = value : _visible = value >= 0
                If View Is Nothing Then Return
                View.VisibleOrder.Remove(Me)
                If value >= 0 Then View.VisibleOrder.Insert(Math.Min(value, View.VisibleOrder.Count), Me)
                Changed()
            End Set
        End Property

        Friend Sub Attach(v As GridView)
            View = v
            If _visible Then v.VisibleOrder.Insert(If(_visibleIndex < 0, v.VisibleOrder.Count, Math.Min(_visibleIndex, v.VisibleOrder.Count)), Me)
        End Sub

        Friend Sub Detach()
            If View Is Nothing Then Return
            _visibleIndex = VisibleIndex : _visible = _visibleIndex >= 0
            View.VisibleOrder.Remove(Me)
            View = Nothing
        End Sub

        Public Overrides Function ToString() As String
            Return If(_caption <> "", _caption, _field)
        End Function
    End Class

    Public Class GridColumnCollection
        Inherits Collection(Of GridColumn)
        Private ReadOnly _view As GridView
        Friend Sub New(view As GridView)
            _view = view
        End Sub
        Public Sub AddRange(columns As GridColumn())
            For Each c In columns : Add(c) : Next
        End Sub
        ''' <summary>The column bound to fieldName, or Nothing.</summary>
        Default Public Overloads ReadOnly Property Item(fieldName As String) As GridColumn
            Get
                Return ColumnByFieldName(fieldName)
            End Get
        End Property
        Public Function ColumnByFieldName(fieldName As String) As GridColumn
            Return Me.FirstOrDefault(Function(c) String.Equals(c.FieldName, fieldName, StringComparison.OrdinalIgnoreCase))
        End Function
        Protected Overrides Sub InsertItem(index As Integer, item As GridColumn)
            MyBase.InsertItem(index, item) : item.Attach(_view) : _view.Rebuild()
        End Sub
        Protected Overrides Sub RemoveItem(index As Integer)
            Me(index).Detach() : MyBase.RemoveItem(index) : _view.Rebuild()
        End Sub
        Protected Overrides Sub ClearItems()
            For Each c In Me : c.Detach() : Next
            MyBase.ClearItems() : _view.Rebuild()
        End Sub
        Protected Overrides Sub SetItem(index As Integer, item As GridColumn)
            Me(index).Detach() : MyBase.SetItem(index, item) : item.Attach(_view) : _view.Rebuild()
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraGrid.Views.Base
    Public Class BaseView
        Inherits Component
        Implements ISupportInitialize
        Protected InitCount As Integer
        Private _grid As GridControl
        Public Property Name As String = ""

        Public Property GridControl As GridControl
            Get
                Return _grid
            End Get
            Set(value As GridControl)
                _grid = value
                If value IsNot Nothing AndAlso value.MainView Is Nothing Then value.MainView = Me
                Bind()
            End Set
        End Property

        Friend Overridable Sub Bind()
        End Sub
        Friend Overridable Sub Rebuild()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            InitCount += 1
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            InitCount -= 1
            Rebuild()
        End Sub
    End Class

    Public Class CellValueChangedEventArgs : Inherits EventArgs
        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Column As GridColumn
        Public ReadOnly Property Value As Object
        Public Sub New(rowHandle As Integer, column As GridColumn, value As Object)
            Me.RowHandle = rowHandle : Me.Column = column : Me.Value = value
        End Sub
    End Class

    Public Class FocusedRowChangedEventArgs : Inherits EventArgs
        Public ReadOnly Property PrevFocusedRowHandle As Integer
        Public ReadOnly Property FocusedRowHandle As Integer
        Public Sub New(prevFocusedRowHandle As Integer, focusedRowHandle As Integer)
            Me.PrevFocusedRowHandle = prevFocusedRowHandle : Me.FocusedRowHandle = focusedRowHandle
        End Sub
    End Class

    Public Class FocusedRowObjectChangedEventArgs : Inherits EventArgs
        Public ReadOnly Property FocusedRowHandle As Integer
        Public ReadOnly Property Row As Object
        Public Sub New(focusedRowHandle As Integer, row As Object)
            Me.FocusedRowHandle = focusedRowHandle : Me.Row = row
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraGrid.Views.Grid
    Public Class GridAppearances : Public ReadOnly Property HeaderPanel As New AppearanceObject : End Class
    Public Class OptionsBehavior
        Friend Changed As Action
        Private _editable As Boolean = True
        Public Property Editable As Boolean
            Get
                Return _editable
            End Get
            Set(value As Boolean)
                _editable = value : Changed?.Invoke()
            End Set
        End Property
    End Class
    Public Class OptionsFind : Public Property ShowFindButton As Boolean = True : Public Property FindNullPrompt As String = "" : End Class
    ''' <summary>
    ''' MultiSelect is ignored here: the inner DataGridView is always single-select, unlike
    ''' DevExpress, where this option lets several rows be selected.
    ''' </summary>
    Public Class OptionsSelection : Public Property MultiSelect As Boolean : End Class

    Public Class OptionsView
        Friend Changed As Action
        Private _footer As Boolean
        Private _autoWidth As Boolean = True
        Public Property ColumnHeaderAutoHeight As DefaultBoolean
        ''' <summary>
        ''' ShowAutoFilterRow and ShowGroupPanel are stored but have no effect in this stub, unlike
        ''' DevExpress, which shows the auto filter row and the group panel.
        ''' </summary>
        Public Property ShowAutoFilterRow As Boolean
        Public Property ShowGroupPanel As Boolean = True
        Public Property ShowFooter As Boolean
            Get
                Return _footer
            End Get
            Set(value As Boolean)
                _footer = value : Changed?.Invoke()
            End Set
        End Property
        Public Property ColumnAutoWidth As Boolean
            Get
                Return _autoWidth
            End Get
            Set(value As Boolean)
                _autoWidth = value : Changed?.Invoke()
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Rows of the bound DataTable's DefaultView (handle = position, 0..DataRowCount-1; negative = no row) shown
    ''' under the visible columns. Values are read and written on the bound DataRows.
    ''' </summary>
    Public Class GridView
        Inherits BaseView
        Friend ReadOnly VisibleOrder As New List(Of GridColumn)
        Private _view As DataView
        Private _focused As Integer = GridControl.InvalidRowHandle
        Private _focusedColumn As GridColumn
        Private _sync As Integer
        Private _pushing As Boolean
        Public ReadOnly Property Columns As GridColumnCollection
        Public ReadOnly Property Appearance As New GridAppearances
        Public ReadOnly Property OptionsBehavior As New OptionsBehavior
        Public ReadOnly Property OptionsFind As New OptionsFind
        Public ReadOnly Property OptionsSelection As New OptionsSelection
        Public ReadOnly Property OptionsView As New OptionsView
        ''' <summary>
        ''' ColumnPanelRowHeight, IndicatorWidth and RowHeight are only stored here and never reach
        ''' the grid, unlike DevExpress, which applies them to the header panel height, the row
        ''' indicator width and the data row height.
        ''' </summary>
        Public Property ColumnPanelRowHeight As Integer = -1
        Public Property IndicatorWidth As Integer = -1
        Public Property RowHeight As Integer = -1
        Public Event CellValueChanged(sender As Object, e As CellValueChangedEventArgs)
        Public Event FocusedRowChanged(sender As Object, e As FocusedRowChangedEventArgs)
        Public Event FocusedRowObjectChanged(sender As Object, e As FocusedRowObjectChangedEventArgs)
        Public Event SelectionChanged(sender As Object, e As SelectionChangedEventArgs)

        Public Sub New()
            Columns = New GridColumnCollection(Me)
            OptionsView.Changed = AddressOf Rebuild
            OptionsBehavior.Changed = AddressOf Rebuild
        End Sub

        Private ReadOnly Property Box As GridBox
            Get
                Return GridControl?.Grid
            End Get
        End Property

        ''' <summary>The GridControl's DataSource.</summary>
        Public ReadOnly Property DataSource As Object
            Get
                Return GridControl?.DataSource
            End Get
        End Property

        Public ReadOnly Property DataRowCount As Integer
            Get
                Return If(_view Is Nothing, 0, _view.Count)
            End Get
        End Property

        ''' <summary>
        ''' This equals DataRowCount in this stub because there are no group rows or new item row;
        ''' DevExpress counts those rows in RowCount.
        ''' </summary>
        Public ReadOnly Property RowCount As Integer
            Get
                Return DataRowCount
            End Get
        End Property

        ''' <summary>The visible columns in VisibleIndex order.</summary>
        Public ReadOnly Property VisibleColumns As List(Of GridColumn)
            Get
                Return New List(Of GridColumn)(VisibleOrder)
            End Get
        End Property

        Private Function ValidRow(rowHandle As Integer) As Boolean
            Return _view IsNot Nothing AndAlso rowHandle >= 0 AndAlso rowHandle < _view.Count
        End Function

        Private Function HasField(fieldName As String) As Boolean
            Return _view IsNot Nothing AndAlso fieldName <> "" AndAlso _view.Table.Columns.Contains(fieldName)
        End Function

#Region "Binding and display"
        Friend Overrides Sub Bind()
            If _view IsNot Nothing Then RemoveHandler _view.ListChanged, AddressOf ListChanged
            Dim ds = DataSource
            _view = If(TypeOf ds Is DataTable, DirectCast(ds, DataTable).DefaultView, TryCast(ds, DataView))
            If _view IsNot Nothing Then AddHandler _view.ListChanged, AddressOf ListChanged
            If Columns.Count = 0 AndAlso _view IsNot Nothing Then PopulateColumns()
            Rebuild()
            Dim prev = _focused
            _focused = If(DataRowCount > 0, 0, GridControl.InvalidRowHandle)
            SyncCurrent()
            If _view IsNot Nothing OrElse prev <> _focused Then RaiseFocusEvents(prev)
        End Sub

        ''' <summary>Recreates the grid's columns from the visible columns and shows the row count.</summary>
        Friend Overrides Sub Rebuild()
            Dim g = Box
            If g Is Nothing OrElse InitCount > 0 Then Return
            _sync += 1
            Try
                g.Columns.Clear()
                g.SelectionMode = If(OptionsBehavior.Editable, DataGridViewSelectionMode.CellSelect, DataGridViewSelectionMode.FullRowSelect)
                g.AutoSizeColumnsMode = If(OptionsView.ColumnAutoWidth, DataGridViewAutoSizeColumnsMode.Fill, DataGridViewAutoSizeColumnsMode.None)
                For Each c In VisibleOrder
                    Dim type = If(HasField(c.FieldName), _view.Table.Columns(c.FieldName).DataType, GetType(String))
                    If TypeOf c.ColumnEdit Is RepositoryItemLookUpEdit Then type = GetType(String)
                    Dim dc As DataGridViewColumn = If(type Is GetType(Boolean), New DataGridViewCheckBoxColumn(), CType(New DataGridViewTextBoxColumn(), DataGridViewColumn))
                    dc.HeaderText = c.ToString() : dc.Name = c.Name : dc.Tag = c : dc.ValueType = type
                    ' Every column is created as not sortable, so clicking a header never sorts,
                    ' unlike DevExpress, where GridView sorts by a header click.
                    dc.SortMode = DataGridViewColumnSortMode.NotSortable
                    dc.Width = Math.Max(c.WidthValue, 20) : dc.FillWeight = Math.Max(c.WidthValue, 1)
                    If c.DisplayFormat.FormatType <> FormatType.None Then
                        dc.DefaultCellStyle.Format = c.DisplayFormat.FormatString
                    ElseIf type Is GetType(Date) Then
                        dc.DefaultCellStyle.Format = "d"
                    End If
                    If c.DisplayFormat.FormatType = FormatType.Numeric Then dc.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                    g.Columns.Add(dc)
                Next
                g.RowCount = If(g.Columns.Count = 0 OrElse _view Is Nothing, 0, _view.Count)
            Finally
                _sync -= 1
            End Try
            GridControl.Footer.Visible = OptionsView.ShowFooter
            GridControl.Footer.Invalidate()
            SyncCurrent()
        End Sub

        Private Sub ListChanged(sender As Object, e As ListChangedEventArgs)
            Dim g = Box
            If g Is Nothing Then Return
            If e.ListChangedType = ListChangedType.ItemChanged Then
                If e.NewIndex >= 0 AndAlso e.NewIndex < g.RowCount Then g.InvalidateRow(e.NewIndex)
            Else
                _sync += 1
                Try
                    g.RowCount = If(g.Columns.Count = 0, 0, _view.Count)
                Catch
                Finally
                    _sync -= 1
                End Try
                If _focused >= _view.Count Then FocusRow(If(_view.Count > 0, _view.Count - 1, GridControl.InvalidRowHandle)) Else SyncCurrent()
                g.Invalidate()
            End If
            GridControl.Footer.Invalidate()
        End Sub

        ''' <summary>Puts the grid's current cell on the focused row and column.</summary>
        Private Sub SyncCurrent()
            Dim g = Box
            If g Is Nothing Then Return
            _sync += 1
            Try
                Dim ci = If(_focusedColumn Is Nothing, -1, VisibleOrder.IndexOf(_focusedColumn))
                If ci < 0 AndAlso g.Columns.Count > 0 Then ci = 0
                If _focused >= 0 AndAlso _focused < g.RowCount AndAlso ci >= 0 AndAlso ci < g.Columns.Count Then
                    If g.CurrentCell Is Nothing OrElse g.CurrentCell.RowIndex <> _focused OrElse g.CurrentCell.ColumnIndex <> ci Then g.CurrentCell = g(ci, _focused)
                ElseIf g.CurrentCell IsNot Nothing Then
                    g.CurrentCell = Nothing
                End If
            Catch
            Finally
                _sync -= 1
            End Try
        End Sub

        Private Function ColumnAt(index As Integer) As GridColumn
            Return If(index >= 0 AndAlso index < VisibleOrder.Count, VisibleOrder(index), Nothing)
        End Function

        Friend Sub CellNeeded(e As DataGridViewCellValueEventArgs)
            Dim c = ColumnAt(e.ColumnIndex)
            If c Is Nothing Then Return
            Dim v = GetRowCellValue(e.RowIndex, c)
            Dim look = TryCast(c.ColumnEdit, RepositoryItemLookUpEdit)
            If look IsNot Nothing Then v = look.GetDisplayText(v)
            e.Value = v
        End Sub

        Friend Sub CellPushed(e As DataGridViewCellValueEventArgs)
            Dim c = ColumnAt(e.ColumnIndex)
            If c Is Nothing Then Return
            _pushing = True
            Try
                StoreValue(e.RowIndex, c.FieldName, e.Value)
            Finally
                _pushing = False
            End Try
        End Sub

        Friend Sub ColumnResized(dc As DataGridViewColumn)
            Dim c = TryCast(dc.Tag, GridColumn)
            If _sync = 0 AndAlso c IsNot Nothing Then c.WidthValue = dc.Width
        End Sub

        ''' <summary>
        ''' A column with a RepositoryItemLookUpEdit is never editable in this stub, unlike
        ''' DevExpress, where a lookup cell opens its drop-down for picking a value.
        ''' </summary>
        Friend Function CanEdit(columnIndex As Integer) As Boolean
            Dim c = ColumnAt(columnIndex)
            Return c IsNot Nothing AndAlso OptionsBehavior.Editable AndAlso c.OptionsColumn.AllowEdit AndAlso Not c.OptionsColumn.ReadOnly AndAlso
                HasField(c.FieldName) AndAlso TypeOf c.ColumnEdit IsNot RepositoryItemLookUpEdit
        End Function

        Friend Sub CurrentCellMoved()
            Dim g = Box
            If _sync > 0 OrElse g Is Nothing OrElse g.CurrentCell Is Nothing Then Return
            _focusedColumn = ColumnAt(g.CurrentCell.ColumnIndex)
            If g.CurrentCell.RowIndex <> _focused Then
                Dim prev = _focused
                _focused = g.CurrentCell.RowIndex
                RaiseFocusEvents(prev)
            End If
        End Sub

        Private Sub RaiseFocusEvents(prev As Integer)
            RaiseEvent FocusedRowChanged(Me, New FocusedRowChangedEventArgs(prev, _focused))
            RaiseEvent FocusedRowObjectChanged(Me, New FocusedRowObjectChangedEventArgs(_focused, If(ValidRow(_focused), _view(_focused), Nothing)))
            RaiseEvent SelectionChanged(Me, New SelectionChangedEventArgs(CollectionChangeAction.Refresh, _focused))
        End Sub

        Private Sub FocusRow(rowHandle As Integer)
            If _view IsNot Nothing AndAlso rowHandle >= _view.Count Then rowHandle = If(_view.Count > 0, _view.Count - 1, GridControl.InvalidRowHandle)
            If rowHandle = _focused Then
                SyncCurrent()
                Return
            End If
            Dim prev = _focused
            _focused = rowHandle
            SyncCurrent()
            RaiseFocusEvents(prev)
        End Sub

        ''' <summary>The repository ButtonEdit of the focused cell's column, if any.</summary>
        Private Function CurrentButtonItem(columnIndex As Integer) As RepositoryItemButtonEdit
            Dim c = ColumnAt(columnIndex)
            If c Is Nothing OrElse TypeOf c.ColumnEdit Is RepositoryItemLookUpEdit Then Return Nothing
            Return TryCast(c.ColumnEdit, RepositoryItemButtonEdit)
        End Function

        Private Function ShownButtons(item As RepositoryItemButtonEdit) As List(Of EditorButton)
            Return item.Buttons.Where(Function(b) b.Visible).ToList()
        End Function

        Friend Function CellButtonKey(keyData As Keys) As Boolean
            Dim g = Box
            If g.CurrentCell Is Nothing Then Return False
            Dim item = CurrentButtonItem(g.CurrentCell.ColumnIndex)
            Dim b = item?.Buttons.ForKey(keyData)
            If b Is Nothing Then Return False
            item.RaiseButtonClick(item, New ButtonPressedEventArgs(b))
            Return True
        End Function

        Friend Sub PaintCellButtons(e As DataGridViewCellPaintingEventArgs)
            Dim g = Box
            If e.RowIndex < 0 OrElse g.CurrentCell Is Nothing OrElse g.CurrentCell.RowIndex <> e.RowIndex OrElse g.CurrentCell.ColumnIndex <> e.ColumnIndex Then Return
            Dim item = CurrentButtonItem(e.ColumnIndex)
            If item Is Nothing Then Return
            e.Paint(e.CellBounds, DataGridViewPaintParts.All)
            Dim shown = ShownButtons(item)
            For i = 0 To shown.Count - 1
                Dim r As New Rectangle(e.CellBounds.Right - (shown.Count - i) * 18, e.CellBounds.Y + 1, 17, e.CellBounds.Height - 3)
                ControlPaint.DrawButton(e.Graphics, r, ButtonState.Normal)
                TextRenderer.DrawText(e.Graphics, shown(i).Glyph, g.Font, r, Color.Black, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
            Next
            e.Handled = True
        End Sub

        Friend Sub CellClicked(e As DataGridViewCellMouseEventArgs)
            If e.RowIndex < 0 OrElse e.Button <> MouseButtons.Left Then Return
            Dim item = CurrentButtonItem(e.ColumnIndex)
            If item Is Nothing Then Return
            Dim shown = ShownButtons(item)
            Dim w = Box.Columns(e.ColumnIndex).Width
            Dim i = shown.Count - 1 - (w - 1 - e.X) \ 18
            If i >= 0 AndAlso i < shown.Count AndAlso e.X >= w - shown.Count * 18 Then item.RaiseButtonClick(item, New ButtonPressedEventArgs(shown(i)))
        End Sub

        Friend Sub PaintFooter(gr As Graphics)
            Dim g = Box
            For Each dc As DataGridViewColumn In g.Columns
                Dim c = TryCast(dc.Tag, GridColumn)
                If c Is Nothing OrElse c.Summary.Count = 0 Then Continue For
                Dim r = g.GetColumnDisplayRectangle(dc.Index, False)
                If r.Width = 0 Then Continue For
                Dim text = String.Join(" ", c.Summary.Select(Function(s) String.Format(If(s.DisplayFormat <> "", s.DisplayFormat, "{0}"), SummaryValue(s, c))))
                TextRenderer.DrawText(gr, text, g.Font, New Rectangle(r.X, 0, r.Width - 3, 20), g.ForeColor, TextFormatFlags.Right Or TextFormatFlags.VerticalCenter)
            Next
        End Sub

        ''' <summary>Sum of the summary's field over the rows (or the row count).</summary>
        Friend Function SummaryValue(s As GridSummaryItem, c As GridColumn) As Object
            ' Only Count is handled on its own; every other summary type, including Min, Max and
            ' Average, yields the sum of the field. DevExpress computes each of those types as
            ' named.
            If s.SummaryType = SummaryItemType.Count Then Return DataRowCount
            Dim field = If(s.FieldName <> "", s.FieldName, c.FieldName)
            Dim total As Decimal = 0
            If Not HasField(field) Then Return total
            For Each r As DataRowView In _view
                Dim v = r(field)
                If Not IsDBNull(v) AndAlso Information.IsNumeric(v) Then total += CDec(v)
            Next
            Return total
        End Function
#End Region

#Region "Members the forms call"
        ''' <summary>Replaces the columns with one visible column per field of the bound table.</summary>
        Public Sub PopulateColumns()
            InitCount += 1
            Try
                Columns.Clear()
                If _view IsNot Nothing Then
                    For Each dc As DataColumn In _view.Table.Columns
                        Columns.Add(New GridColumn With {.FieldName = dc.ColumnName, .Caption = dc.ColumnName, .Name = "col" & dc.ColumnName, .Visible = True})
                    Next
                End If
            Finally
                InitCount -= 1
            End Try
            Rebuild()
        End Sub

        Public Property FocusedRowHandle As Integer
            Get
                Return _focused
            End Get
            Set(value As Integer)
                FocusRow(value)
            End Set
        End Property

        Public Property FocusedColumn As GridColumn
            Get
                Return If(_focusedColumn, VisibleOrder.FirstOrDefault())
            End Get
            Set(value As GridColumn)
                _focusedColumn = value
                SyncCurrent()
            End Set
        End Property

        Public Function GetDataRow(rowHandle As Integer) As DataRow
            Return If(ValidRow(rowHandle), _view(rowHandle).Row, Nothing)
        End Function

        ''' <summary>The value (DBNull when empty) of any field of the bound row; Nothing for no row or no such field.</summary>
        Public Function GetRowCellValue(rowHandle As Integer, fieldName As String) As Object
            If Not ValidRow(rowHandle) OrElse Not HasField(fieldName) Then Return Nothing
            Return _view(rowHandle).Row(fieldName)
        End Function
        Public Function GetRowCellValue(rowHandle As Integer, column As GridColumn) As Object
            Return If(column Is Nothing, Nothing, GetRowCellValue(rowHandle, column.FieldName))
        End Function
        Public Function GetFocusedRowCellValue(fieldName As String) As Object
            Return GetRowCellValue(_focused, fieldName)
        End Function
        Public Function GetFocusedRowCellValue(column As GridColumn) As Object
            Return GetRowCellValue(_focused, column)
        End Function

        Public Sub SetRowCellValue(rowHandle As Integer, fieldName As String, value As Object)
            StoreValue(rowHandle, fieldName, value)
        End Sub
        Public Sub SetRowCellValue(rowHandle As Integer, column As GridColumn, value As Object)
            If column IsNot Nothing Then StoreValue(rowHandle, column.FieldName, value)
        End Sub
        Public Sub SetFocusedRowCellValue(fieldName As String, value As Object)
            StoreValue(_focused, fieldName, value)
        End Sub
        Public Sub SetFocusedRowCellValue(column As GridColumn, value As Object)
            If column IsNot Nothing Then StoreValue(_focused, column.FieldName, value)
        End Sub

        ''' <summary>Writes the value into the bound row, then raises CellValueChanged.</summary>
        Private Sub StoreValue(rowHandle As Integer, fieldName As String, value As Object)
            If Not ValidRow(rowHandle) OrElse Not HasField(fieldName) Then Return
            Dim dc = _view.Table.Columns(fieldName)
            Dim row = _view(rowHandle).Row
            ' The bound DataColumn's ReadOnly flag is cleared, and below AllowDBNull may be
            ' switched on, so the table's schema is changed. DevExpress writes through its data
            ' controller and does not alter the DataColumn's settings.
            dc.ReadOnly = False
            value = ToColumnType(value, dc.DataType)
            If _pushing AndAlso Object.Equals(value, row(dc)) Then Return
            If IsDBNull(value) Then dc.AllowDBNull = True
            row(dc) = value
            Dim g = Box
            If Not _pushing AndAlso g IsNot Nothing AndAlso g.IsCurrentCellInEditMode AndAlso g.CurrentCell.RowIndex = rowHandle AndAlso
                ColumnAt(g.CurrentCell.ColumnIndex) IsNot Nothing AndAlso ColumnAt(g.CurrentCell.ColumnIndex).FieldName = dc.ColumnName Then g.RefreshEdit()
            Dim column = If(Columns.ColumnByFieldName(dc.ColumnName), New GridColumn With {.FieldName = dc.ColumnName, .Caption = dc.ColumnName})
            RaiseEvent CellValueChanged(Me, New CellValueChangedEventArgs(rowHandle, column, row(dc)))
        End Sub

        Private Shared Function ToColumnType(value As Object, type As Type) As Object
            If value Is Nothing OrElse IsDBNull(value) Then Return DBNull.Value
            If type.IsInstanceOfType(value) Then Return value
            If TypeOf value Is String AndAlso DirectCast(value, String).Trim() = "" Then Return DBNull.Value
            Return System.Convert.ChangeType(value, type, Globalization.CultureInfo.CurrentCulture)
        End Function

        ''' <summary>Appends a blank row to the bound table (focused when no row was).</summary>
        Public Sub AddNewRow()
            ' The blank row goes straight into the DataTable and focus moves only when no row was
            ' focused. DevExpress's AddNewRow instead focuses the new item row and leaves the
            ' record uncommitted until editing ends.
            If _view Is Nothing Then Return
            Dim t = _view.Table
            For Each dc As DataColumn In t.Columns
                ' Non-null columns without defaults are made nullable so the empty row can be
                ' added at once; DevExpress does not change column settings when it adds a row.
                If Not dc.AllowDBNull AndAlso IsDBNull(dc.DefaultValue) AndAlso Not dc.AutoIncrement Then dc.AllowDBNull = True
            Next
            t.Rows.Add(t.NewRow())
            If _focused = GridControl.InvalidRowHandle Then FocusRow(_view.Count - 1)
        End Sub

        Public Sub DeleteRow(rowHandle As Integer)
            If ValidRow(rowHandle) Then _view(rowHandle).Delete()
        End Sub

        Public Sub ClearColumnsFilter()
            If _view IsNot Nothing Then _view.RowFilter = ""
        End Sub

        ''' <summary>
        ''' This has an empty body because this stub has no find panel; DevExpress's ClearFindFilter
        ''' clears the find panel's search text and the filter it applies.
        ''' </summary>
        Public Sub ClearFindFilter()
        End Sub

        Public Sub Focus()
            Box?.Focus()
        End Sub

        Public Sub ShowEditor()
            Dim g = Box
            If g Is Nothing Then Return
            g.Focus()
            SyncCurrent()
            If g.CurrentCell IsNot Nothing AndAlso CanEdit(g.CurrentCell.ColumnIndex) Then g.BeginEdit(True)
        End Sub

        ''' <summary>Sizes the columns to their contents.</summary>
        Public Sub BestFitColumns()
            Dim g = Box
            If g Is Nothing Then Return
            g.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
            g.AutoResizeColumns(DataGridViewAutoSizeColumnsMode.AllCells)
            For Each dc As DataGridViewColumn In g.Columns
                ColumnResized(dc)
            Next
        End Sub

        ''' <summary>Opens a small window listing the columns with a check box for each column's visibility.</summary>
        Public Sub ShowCustomization()
            Dim f As New Form With {.Text = "Kolon Seçimi", .Size = New Size(240, 320), .FormBorderStyle = FormBorderStyle.SizableToolWindow,
                                    .ShowInTaskbar = False, .StartPosition = FormStartPosition.CenterScreen}
            Dim list As New CheckedListBox With {.Dock = DockStyle.Fill, .CheckOnClick = True}
            For Each c In Columns.Where(Function(x) x.OptionsColumn.ShowInCustomizationForm)
                list.Items.Add(c, c.Visible)
            Next
            AddHandler list.ItemCheck, Sub(s, e) DirectCast(list.Items(e.Index), GridColumn).Visible = (e.NewValue = CheckState.Checked)
            f.Controls.Add(list)
            f.Show(GridControl?.FindForm())
        End Sub
#End Region
    End Class
End Namespace
