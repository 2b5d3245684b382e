' Stand-in for DevExpress WinForms, built on plain WinForms: XtraGrid. A GridControl shows its
' MainView's rows through a DataGridView inside it. Its columns are the view's visible columns in
' VisibleIndex order (Caption, Width, DisplayFormat; a RepositoryItemLookUpEdit column shows the
' lookup's text, a RepositoryItemPictureEdit column shows images). A row handle is the row's index
' in the bound list (for a DataTable, its DefaultView). Double-clicking the grid raises the
' GridControl's DoubleClick; double-clicking a cell of a column whose ColumnEdit is a
' RepositoryItemButtonEdit presses that editor's button (its ButtonClick).
Imports System.Collections.ObjectModel
Imports System.ComponentModel
Imports System.Drawing
Imports System.Globalization
Imports System.Data
Imports System.Windows.Forms
Imports System.Xml
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid

Namespace DevExpress.XtraGrid

    Public Class GridSummaryItem
    End Class

    Public Class GridColumnSummaryItem
        Inherits GridSummaryItem
        Public Sub New(summaryType As DevExpress.Data.SummaryItemType, fieldName As String, displayFormat As String)
        End Sub
    End Class

    Public Class GridFormatRule
        Public Property Column As GridColumn
        Public Property ColumnApplyTo As GridColumn
        Public Property Name As String
        Public Property Rule As Object
    End Class

    Public Class GridControl
        Inherits Control
        Implements ISupportInitialize

        ''' <summary>The DataGridView that shows the rows.</summary>
        Public ReadOnly Property InnerGrid As New DataGridView With {
            .Dock = DockStyle.Fill, .AutoGenerateColumns = False, .AllowUserToAddRows = False,
            .AllowUserToDeleteRows = False, .BindingContext = New BindingContext, .BackgroundColor = SystemColors.Window}
        Public ReadOnly Property RepositoryItems As New List(Of RepositoryItem)
        Public ReadOnly Property ViewCollection As New List(Of BaseView)
        Public ReadOnly Property EmbeddedNavigator As New Control
        Private Shared ReadOnly NoImage As New Bitmap(1, 1)
        Private _mainView As BaseView
        Private _dataSource As Object
        Private _initializing, _syncing As Boolean

        Public Sub New()
            Controls.Add(InnerGrid)
            InnerGrid.RowHeadersDefaultCellStyle.Padding = New Padding(12, 0, 0, 0)
            AddHandler InnerGrid.DoubleClick, Sub(s, e) OnDoubleClick(e)
            AddHandler InnerGrid.CellDoubleClick, AddressOf CellDoubleClicked
            AddHandler InnerGrid.CurrentCellChanged, AddressOf CurrentCellChanged
            AddHandler InnerGrid.CellFormatting, AddressOf CellFormatting
            AddHandler InnerGrid.CellParsing, AddressOf CellParsing
            AddHandler InnerGrid.CellBeginEdit, AddressOf CellBeginEdit
            AddHandler InnerGrid.RowPrePaint, Sub(s, e) UpdateIndicator(e.RowIndex)
            AddHandler InnerGrid.DataBindingComplete, Sub(s, e) UpdateIndicators()
            AddHandler InnerGrid.ColumnWidthChanged, Sub(s, e) If Not _syncing AndAlso InnerGrid.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None AndAlso TypeOf e.Column.Tag Is GridColumn Then CType(e.Column.Tag, GridColumn).StoreWidth(e.Column.Width)
            ' Every data error is dropped without a message. DevExpress reports an invalid cell
            ' value to the user instead.
            AddHandler InnerGrid.DataError, Sub(s, e) e.ThrowException = False
            AddHandler InnerGrid.RowPostPaint, AddressOf PaintPreview
        End Sub

        Public Property MainView As BaseView
            Get
                Return _mainView
            End Get
            Set(value As BaseView)
                _mainView = value
                If value IsNot Nothing Then value.GridControl = Me
                Rebuild()
            End Set
        End Property

        Private ReadOnly Property View As GridView
            Get
                Return TryCast(_mainView, GridView)
            End Get
        End Property

        ''' <summary>A DataTable, IList or IListSource; anything else (such as "") shows no rows.</summary>
        Public Property DataSource As Object
            Get
                Return _dataSource
            End Get
            Set(value As Object)
                _dataSource = value
                View?.ResetFocus()
                Rebuild()
            End Set
        End Property

        ''' <summary>The bound rows: a DataTable's DefaultView, or the list itself.</summary>
        Friend Function Rows() As IList
            Return TryCast(ListBindingHelper.GetList(_dataSource), IList)
        End Function

        ''' <summary>Commits a cell being edited into the bound row.</summary>
        Friend Sub EndEdit()
            InnerGrid.EndEdit()
            If Rows() IsNot Nothing Then InnerGrid.BindingContext(_dataSource).EndCurrentEdit()
        End Sub

        ''' <summary>Builds the DataGridView's columns from the view's visible columns and binds the rows again.</summary>
        Friend Sub Rebuild()
            Dim v = View
            If v Is Nothing OrElse _initializing OrElse v.Initializing Then Return
            InnerGrid.EndEdit()
            _syncing = True
            Try
                InnerGrid.DataSource = Nothing
                InnerGrid.Columns.Clear()
                ApplyOptions()
                For Each c In v.VisibleColumns
                    Dim col As DataGridViewColumn
                    If TypeOf c.ColumnEdit Is RepositoryItemPictureEdit Then
                        ' The layout is Zoom whatever the repository item's SizeMode is. In
                        ' DevExpress, Clip shows the picture at its own size and crops it.
                        col = New DataGridViewImageColumn With {.ImageLayout = DataGridViewImageCellLayout.Zoom}
                    Else
                        col = New DataGridViewTextBoxColumn
                    End If
                    col.Tag = c
                    col.Name = If(c.Name, c.FieldName)
                    col.DataPropertyName = c.FieldName
                    col.HeaderText = If(Not c.OptionsColumn.ShowCaption, "", If(String.IsNullOrEmpty(c.Caption), c.FieldName, c.Caption))
                    ' MinWidth is not applied; only the floor of 5 is. DevExpress keeps a column
                    ' at least MinWidth wide.
                    col.Width = Math.Max(c.Width, 5)
                    col.FillWeight = Math.Max(c.Width, 5)
                    col.ReadOnly = Not v.OptionsBehavior.Editable OrElse Not c.OptionsColumn.AllowEdit OrElse (c.ColumnEdit IsNot Nothing AndAlso c.ColumnEdit.ReadOnly)
                    col.DefaultCellStyle.Alignment = c.AppearanceCell.Alignment()
                    InnerGrid.Columns.Add(col)
                    SetMaxLength(col)
                Next
                If TypeOf _dataSource Is IList OrElse TypeOf _dataSource Is IListSource Then InnerGrid.DataSource = _dataSource
            Finally
                _syncing = False
            End Try
            UpdateIndicators()
            SyncCurrentCell()
        End Sub

        Private Sub ApplyOptions()
            Dim v = View
            Dim ov = v.OptionsView
            InnerGrid.ReadOnly = Not v.OptionsBehavior.Editable
            InnerGrid.SelectionMode = If(v.OptionsBehavior.Editable, DataGridViewSelectionMode.CellSelect, DataGridViewSelectionMode.FullRowSelect)
            ' OptionsSelection.MultiSelectMode is never read, so CheckBoxRowSelect adds no check
            ' box column here, unlike DevExpress.
            InnerGrid.MultiSelect = v.OptionsSelection.MultiSelect
            InnerGrid.AllowUserToAddRows = v.OptionsBehavior.Editable AndAlso ov.NewItemRowPosition <> NewItemRowPosition.None
            InnerGrid.AutoSizeColumnsMode = If(ov.ColumnAutoWidth, DataGridViewAutoSizeColumnsMode.Fill, DataGridViewAutoSizeColumnsMode.None)
            InnerGrid.RowHeadersVisible = ov.ShowIndicator
            If v.IndicatorWidth > 0 Then InnerGrid.RowHeadersWidth = Math.Max(v.IndicatorWidth, 4)
            Dim preview = If(ov.ShowPreview AndAlso Not String.IsNullOrEmpty(v.PreviewFieldName), InnerGrid.Font.Height + 4, 0)
            InnerGrid.RowTemplate.DividerHeight = 0
            InnerGrid.RowTemplate.Height = If(v.RowHeight > 0, v.RowHeight, InnerGrid.Font.Height + 9) + preview
            InnerGrid.RowTemplate.DividerHeight = preview
            InnerGrid.ColumnHeadersDefaultCellStyle.Alignment = v.Appearance.HeaderPanel.Alignment()
            If v.Appearance.HeaderPanel.Font IsNot Nothing Then InnerGrid.ColumnHeadersDefaultCellStyle.Font = v.Appearance.HeaderPanel.Font
        End Sub

        Private Shared Sub SetMaxLength(col As DataGridViewColumn)
            Dim t = TryCast(col, DataGridViewTextBoxColumn), edit = TryCast(CType(col.Tag, GridColumn).ColumnEdit, RepositoryItemTextEdit)
            If t IsNot Nothing Then t.MaxInputLength = If(edit IsNot Nothing AndAlso edit.MaxLength > 0, edit.MaxLength, 32767)
        End Sub

        ''' <summary>Moves the DataGridView's current cell to the view's focused row and column (none for -1).</summary>
        Friend Sub SyncCurrentCell()
            Dim v = View
            If v Is Nothing OrElse _syncing Then Return
            _syncing = True
            Try
                Dim r = v.FocusedRowHandle, c = -1
                For Each col As DataGridViewColumn In InnerGrid.Columns
                    If c < 0 OrElse col.Tag Is v.FocusedColumn Then c = col.Index
                    If col.Tag Is v.FocusedColumn Then Exit For
                Next
                If r >= 0 AndAlso r < InnerGrid.Rows.Count AndAlso c >= 0 Then
                    InnerGrid.CurrentCell = InnerGrid(c, r)
                Else
                    InnerGrid.CurrentCell = Nothing
                End If
            Catch ex As Exception
            Finally
                _syncing = False
            End Try
        End Sub

        Private Sub CurrentCellChanged(sender As Object, e As EventArgs)
            Dim cell = InnerGrid.CurrentCell
            If _syncing OrElse cell Is Nothing OrElse View Is Nothing Then Return
            View.SetFocus(If(cell.RowIndex < View.DataRowCount, cell.RowIndex, -1), TryCast(InnerGrid.Columns(cell.ColumnIndex).Tag, GridColumn))
        End Sub

        Private Sub CellDoubleClicked(sender As Object, e As DataGridViewCellEventArgs)
            If e.RowIndex < 0 OrElse e.ColumnIndex < 0 OrElse View Is Nothing Then Return
            Dim c = TryCast(InnerGrid.Columns(e.ColumnIndex).Tag, GridColumn)
            Dim edit = TryCast(c?.ColumnEdit, RepositoryItemButtonEdit)
            If edit Is Nothing Then Return
            View.FocusedRowHandle = e.RowIndex
            View.FocusedColumn = c
            edit.PerformClick(If(edit.Buttons.Count > 0, edit.Buttons(0), New EditorButton))
        End Sub

        Private Sub CellBeginEdit(sender As Object, e As DataGridViewCellCancelEventArgs)
            SetMaxLength(InnerGrid.Columns(e.ColumnIndex))
        End Sub

        Private Sub CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs)
            Dim c = TryCast(InnerGrid.Columns(e.ColumnIndex).Tag, GridColumn)
            If c Is Nothing OrElse e.RowIndex < 0 Then Return
            If TypeOf InnerGrid.Columns(e.ColumnIndex) Is DataGridViewImageColumn Then
                If Not TypeOf e.Value Is Image Then e.Value = NoImage : e.FormattingApplied = True
                Return
            End If
            Dim lookup = TryCast(c.ColumnEdit, RepositoryItemLookUpEdit)
            Dim text = If(lookup IsNot Nothing, lookup.GetDisplayText(e.Value), c.DisplayFormat.Format(e.Value))
            e.Value = View.RaiseCustomDrawCell(e.RowIndex, c, e.Value, text)
            e.FormattingApplied = True
        End Sub

        ''' <summary>Typed text back to a value: a lookup's display text to its value, "1,100.00" to a number.</summary>
        Private Sub CellParsing(sender As Object, e As DataGridViewCellParsingEventArgs)
            Dim c = TryCast(InnerGrid.Columns(e.ColumnIndex).Tag, GridColumn)
            Dim text = System.Convert.ToString(e.Value)
            Dim lookup = TryCast(c?.ColumnEdit, RepositoryItemLookUpEdit)
            Dim d As Decimal
            If lookup IsNot Nothing AndAlso lookup.GetValue(text) IsNot Nothing Then
                e.Value = lookup.GetValue(text)
            ElseIf text <> "" AndAlso IsNumericType(e.DesiredType) AndAlso Decimal.TryParse(text, NumberStyles.Any, CultureInfo.CurrentCulture, d) Then
                e.Value = System.Convert.ChangeType(d, e.DesiredType)
            Else
                Return
            End If
            e.ParsingApplied = True
        End Sub

        Private Shared Function IsNumericType(t As Type) As Boolean
            Return t Is GetType(Decimal) OrElse t Is GetType(Double) OrElse t Is GetType(Single) OrElse t Is GetType(Integer) OrElse t Is GetType(Long) OrElse t Is GetType(Short)
        End Function

        ''' <summary>Raises CustomDrawRowIndicator for the row and shows its DisplayText in the row header.</summary>
        Private Sub UpdateIndicator(row As Integer)
            If View Is Nothing OrElse row < 0 OrElse row >= InnerGrid.Rows.Count OrElse Not InnerGrid.RowHeadersVisible Then Return
            Dim header = InnerGrid.Rows(row).HeaderCell
            Dim e = View.RaiseCustomDrawRowIndicator(row, System.Convert.ToString(header.Value))
            If Not Equals(header.Value, e.Info.DisplayText) Then header.Value = e.Info.DisplayText
            If e.Appearance.TextOptions.HAlignment <> HorzAlignment.Default Then header.Style.Alignment = e.Appearance.Alignment()
        End Sub

        Friend Sub UpdateIndicators()
            For i = 0 To InnerGrid.Rows.Count - 1
                UpdateIndicator(i)
            Next
        End Sub

        ''' <summary>With OptionsView.ShowPreview, the PreviewFieldName text is drawn under each row.</summary>
        Private Sub PaintPreview(sender As Object, e As DataGridViewRowPostPaintEventArgs)
            Dim v = View
            If v Is Nothing OrElse InnerGrid.RowTemplate.DividerHeight = 0 OrElse e.RowIndex >= v.DataRowCount Then Return
            Dim h = InnerGrid.Rows(e.RowIndex).DividerHeight
            Dim left = e.RowBounds.Left + If(InnerGrid.RowHeadersVisible, InnerGrid.RowHeadersWidth, 0)
            Dim r As New Rectangle(left, e.RowBounds.Bottom - h, e.RowBounds.Right - left, h)
            e.Graphics.FillRectangle(SystemBrushes.Window, r)
            r.Inflate(-4, 0)
            TextRenderer.DrawText(e.Graphics, System.Convert.ToString(v.GetRowCellValue(e.RowIndex, v.PreviewFieldName)), InnerGrid.Font, r, Color.DimGray, TextFormatFlags.Left Or TextFormatFlags.VerticalCenter)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            _initializing = True
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            _initializing = False
            Rebuild()
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraGrid.Columns

    Public Enum AutoFilterCondition
        [Default]
        [Like]
    End Enum

    Public Class OptionsColumn
        Public Property AllowEdit As Boolean = True
        Public Property AllowFocus As Boolean = True
        Public Property AllowGroup As DefaultBoolean
        Public Property AllowIncrementalSearch As Boolean = True
        Public Property AllowMerge As DefaultBoolean
        Public Property AllowMove As Boolean = True
        Public Property AllowSize As Boolean = True
        Public Property AllowSort As DefaultBoolean
        Public Property ShowCaption As Boolean = True
        Public Property ShowInCustomizationForm As Boolean = True
        Public Property ShowInExpressionEditor As Boolean = True
    End Class

    Public Class OptionsColumnFilter
        Public Property AllowAutoFilter As Boolean = True
        Public Property AllowFilter As Boolean = True
        Public Property AutoFilterCondition As AutoFilterCondition
    End Class

    ''' <summary>A grid column; a change to what it shows is shown by the grid at once.</summary>
    Public Class GridColumn
        Friend View As GridView
        Private _fieldName As String = "", _caption As String = ""
        Private _width As Integer = 75, _visibleIndex As Integer = -1
        Private _columnEdit As RepositoryItem
        Public Property Name As String
        Public Property Tag As Object
        Public Property MinWidth As Integer
        Public Property ShowUnboundExpressionMenu As Boolean
        Public ReadOnly Property DisplayFormat As New FormatInfo
        Public ReadOnly Property AppearanceCell As New AppearanceObject
        Public ReadOnly Property OptionsColumn As New OptionsColumn
        Public ReadOnly Property OptionsFilter As New OptionsColumnFilter
        Public ReadOnly Property Summary As New List(Of GridSummaryItem)

        Private Sub Changed()
            View?.GridControl?.Rebuild()
        End Sub

        Public Property FieldName As String
            Get
                Return _fieldName
            End Get
            Set(value As String)
                _fieldName = value : Changed()
            End Set
        End Property

        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(value As String)
                _caption = value : Changed()
            End Set
        End Property

        Public Property Width As Integer
            Get
                Return _width
            End Get
            Set(value As Integer)
                _width = value : Changed()
            End Set
        End Property

        Friend Sub StoreWidth(value As Integer)
            _width = value
        End Sub

        Public Property ColumnEdit As RepositoryItem
            Get
                Return _columnEdit
            End Get
            Set(value As RepositoryItem)
                _columnEdit = value : Changed()
            End Set
        End Property

        ''' <summary>True puts a hidden column last among the visible ones; False sets VisibleIndex to -1.</summary>
        Public Property Visible As Boolean
            Get
                Return _visibleIndex >= 0
            End Get
            Set(value As Boolean)
                If value = Visible Then Return
                _visibleIndex = If(value, If(View Is Nothing, 0, View.VisibleColumns.Count), -1)
                Changed()
            End Set
        End Property

        ''' <summary>The column's place among the visible columns; -1 hides it.</summary>
        Public Property VisibleIndex As Integer
            Get
                Return _visibleIndex
            End Get
            Set(value As Integer)
                _visibleIndex = Math.Max(value, -1) : Changed()
            End Set
        End Property
    End Class

    ''' <summary>A view's columns, by index or by field name (or Name).</summary>
    Public Class GridColumnCollection
        Inherits Collection(Of GridColumn)
        Private ReadOnly View As GridView

        Friend Sub New(view As GridView)
            Me.View = view
        End Sub

        Public Sub AddRange(columns As GridColumn())
            For Each c In columns : Add(c) : Next
        End Sub

        Default Public Overloads ReadOnly Property Item(fieldName As String) As GridColumn
            Get
                Return If(Me.FirstOrDefault(Function(c) c.FieldName = fieldName), Me.FirstOrDefault(Function(c) c.Name = fieldName))
            End Get
        End Property

        Protected Overrides Sub InsertItem(index As Integer, item As GridColumn)
            item.View = View
            MyBase.InsertItem(index, item)
            View.GridControl?.Rebuild()
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            Me(index).View = Nothing
            MyBase.RemoveItem(index)
            View.GridControl?.Rebuild()
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraGrid.Views.Base

    Public MustInherit Class BaseView
        Inherits Component
        Implements ISupportInitialize
        Friend Initializing As Boolean
        Public Property Name As String
        Public Property GridControl As GridControl

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            Initializing = True
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Initializing = False
            GridControl?.Rebuild()
        End Sub
    End Class

    Public Class RowCellCustomDrawEventArgs
        Inherits EventArgs
        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Column As GridColumn
        Public ReadOnly Property CellValue As Object
        Public Property DisplayText As String

        Public Sub New(rowHandle As Integer, column As GridColumn, cellValue As Object, displayText As String)
            Me.RowHandle = rowHandle : Me.Column = column : Me.CellValue = cellValue : Me.DisplayText = displayText
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraGrid.Views.Grid.ViewInfo

    Public Class RowIndicatorInfo
        Public Property IsRowIndicator As Boolean = True
        Public Property DisplayText As String
    End Class

End Namespace

Namespace DevExpress.XtraGrid.Views.Grid

    Public Enum DrawFocusRectStyle
        [Default]
        RowFullFocus
    End Enum

    Public Enum GridMultiSelectMode
        RowSelect
        CheckBoxRowSelect
    End Enum

    Public Enum NewItemRowPosition
        None
        Top
        Bottom
    End Enum

    Public Class RowIndicatorCustomDrawEventArgs
        Inherits EventArgs
        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Info As New ViewInfo.RowIndicatorInfo
        Public ReadOnly Property Appearance As New AppearanceObject

        Public Sub New(rowHandle As Integer, displayText As String)
            Me.RowHandle = rowHandle : Info.DisplayText = displayText
        End Sub
    End Class

    Public Class GridViewAppearances
        Public ReadOnly Property HeaderPanel As New AppearanceObject
    End Class

    Public Class OptionsView
        Public Property AutoCalcPreviewLineCount As Boolean
        Public Property ColumnAutoWidth As Boolean = True
        Public Property ColumnHeaderAutoHeight As DefaultBoolean
        Public Property EnableAppearanceEvenRow As Boolean
        Public Property NewItemRowPosition As NewItemRowPosition
        Public Property RowAutoHeight As Boolean
        Public Property ShowAutoFilterRow As Boolean
        Public Property ShowFooter As Boolean
        ''' <summary>
        ''' Never read, like ShowFooter and ShowAutoFilterRow, so no group panel, footer or
        ''' auto-filter row is drawn. DevExpress shows the group panel when this is True, which is
        ''' its default.
        ''' </summary>
        Public Property ShowGroupPanel As Boolean = True
        Public Property ShowHorizontalLines As DefaultBoolean
        Public Property ShowIndicator As Boolean = True
        Public Property ShowPreview As Boolean
        Public Property ShowPreviewRowLines As DefaultBoolean
        Public Property ShowVerticalLines As DefaultBoolean
    End Class

    Public Class OptionsBehavior
        Public Property Editable As Boolean = True
        Public Property AllowAddRows As DefaultBoolean
        Public Property AllowDeleteRows As DefaultBoolean
        Public Property UnboundColumnExpressionEditorMode As DevExpress.XtraEditors.ExpressionEditorMode
    End Class

    Public Class OptionsSelection
        Public Property EnableAppearanceFocusedCell As Boolean = True
        Public Property MultiSelect As Boolean
        Public Property MultiSelectMode As GridMultiSelectMode
    End Class

    Public Class OptionsCustomization
        Public Property AllowColumnMoving As Boolean = True
        Public Property AllowColumnResizing As Boolean = True
        Public Property AllowFilter As Boolean = True
        Public Property AllowGroup As Boolean = True
        Public Property AllowSort As Boolean = True
    End Class

    Public Class OptionsMenu
        Public Property EnableColumnMenu As Boolean = True
        Public Property EnableFooterMenu As Boolean = True
        Public Property EnableGroupPanelMenu As Boolean = True
        Public Property ShowAddNewSummaryItem As DefaultBoolean
        Public Property ShowAutoFilterRowItem As Boolean = True
    End Class

    Public Class OptionsViewMisc
        Public Property AllowFilterEditor As Boolean = True
        Public Property AllowFindPanel As Boolean = True
        Public Property EnterMoveNextColumn As Boolean
    End Class

    ''' <summary>
    ''' The grid's rows and columns. Options take effect each time the grid binds its rows (when
    ''' DataSource is set, or a column changes); IndicatorWidth at once.
    ''' </summary>
    Public Class GridView
        Inherits BaseView
        Private _focusedRow As Integer = -1
        Private _focusedColumn As GridColumn
        Private _indicatorWidth As Integer
        Public ReadOnly Property Columns As GridColumnCollection
        Public ReadOnly Property Appearance As New GridViewAppearances
        Public ReadOnly Property OptionsView As New OptionsView
        Public ReadOnly Property OptionsBehavior As New OptionsBehavior
        Public ReadOnly Property OptionsSelection As New OptionsSelection
        ''' <summary>
        ''' None of these options is read. The inner DataGridView leaves AllowUserToOrderColumns
        ''' off, so dragging a header never reorders columns, while DevExpress allows it when
        ''' AllowColumnMoving is True, its default.
        ''' </summary>
        Public ReadOnly Property OptionsCustomization As New OptionsCustomization
        Public ReadOnly Property OptionsMenu As New OptionsMenu
        Public ReadOnly Property OptionsFilter As New OptionsViewMisc
        Public ReadOnly Property OptionsFind As New OptionsViewMisc
        Public ReadOnly Property OptionsNavigation As New OptionsViewMisc
        ''' <summary>
        ''' Never read by this stub, so a rule changes no cell's look, unlike DevExpress's
        ''' conditional formatting.
        ''' </summary>
        Public ReadOnly Property FormatRules As New List(Of GridFormatRule)
        Public Property PreviewFieldName As String = ""
        Public Property PreviewIndent As Integer
        Public Property RowHeight As Integer
        Public Property ColumnPanelRowHeight As Integer
        Public Property DetailHeight As Integer
        Public Property FooterPanelHeight As Integer
        Public Property GroupRowHeight As Integer
        Public Property LevelIndent As Integer
        Public Property ViewCaptionHeight As Integer
        Public Property FocusRectStyle As DrawFocusRectStyle

        ''' <summary>Raised for each row's indicator (row header) as rows are bound and painted; the DisplayText set is shown.</summary>
        Public Event CustomDrawRowIndicator(sender As Object, e As RowIndicatorCustomDrawEventArgs)
        ''' <summary>Raised for each cell as its text is made; the DisplayText set is shown.</summary>
        Public Event CustomDrawCell(sender As Object, e As RowCellCustomDrawEventArgs)

        Public Sub New()
            Columns = New GridColumnCollection(Me)
        End Sub

        Public Property IndicatorWidth As Integer
            Get
                Return _indicatorWidth
            End Get
            Set(value As Integer)
                _indicatorWidth = value
                If value > 0 AndAlso GridControl IsNot Nothing Then GridControl.InnerGrid.RowHeadersWidth = Math.Max(value, 4)
            End Set
        End Property

        ''' <summary>The visible columns ordered by VisibleIndex.</summary>
        Public ReadOnly Property VisibleColumns As List(Of GridColumn)
            Get
                Return Columns.Where(Function(c) c.Visible).OrderBy(Function(c) c.VisibleIndex).ToList()
            End Get
        End Property

        Public ReadOnly Property DataRowCount As Integer
            Get
                Dim rows = GridControl?.Rows()
                Return If(rows Is Nothing, 0, rows.Count)
            End Get
        End Property

        ''' <summary>The focused row's index (-1 = none); setting it ends an edit and moves the grid's current row.</summary>
        Public Property FocusedRowHandle As Integer
            Get
                ' With no row this gives -1. DevExpress gives GridControl.InvalidRowHandle, a
                ' large negative number, so a test for exactly -1 gives different results there.
                Return If(_focusedRow < DataRowCount, _focusedRow, -1)
            End Get
            Set(value As Integer)
                GridControl?.EndEdit()
                _focusedRow = value
                GridControl?.SyncCurrentCell()
            End Set
        End Property

        Public Property FocusedColumn As GridColumn
            Get
                Return _focusedColumn
            End Get
            Set(value As GridColumn)
                _focusedColumn = value
                GridControl?.SyncCurrentCell()
            End Set
        End Property

        Friend Sub SetFocus(row As Integer, column As GridColumn)
            _focusedRow = row
            If column IsNot Nothing Then _focusedColumn = column
        End Sub

        Friend Sub ResetFocus()
            _focusedRow = If(GridControl?.Rows()?.Count > 0, 0, -1)
        End Sub

        Private Function Cell(rowHandle As Integer, fieldName As String) As (Row As Object, Prop As PropertyDescriptor)
            Dim rows = GridControl?.Rows()
            If rows Is Nothing OrElse rowHandle < 0 OrElse rowHandle >= rows.Count Then Return (Nothing, Nothing)
            Return (rows(rowHandle), ListBindingHelper.GetListItemProperties(rows).Find(fieldName, True))
        End Function

        ''' <summary>The row's value (DBNull as DBNull); Nothing for a missing row or field.</summary>
        Public Function GetRowCellValue(rowHandle As Integer, fieldName As String) As Object
            Dim c = Cell(rowHandle, fieldName)
            Return If(c.Prop Is Nothing, Nothing, c.Prop.GetValue(c.Row))
        End Function

        Public Function GetRowCellValue(rowHandle As Integer, column As GridColumn) As Object
            Return GetRowCellValue(rowHandle, column.FieldName)
        End Function

        Public Function GetFocusedRowCellValue(fieldName As String) As Object
            Return GetRowCellValue(FocusedRowHandle, fieldName)
        End Function

        Public Sub SetFocusedRowCellValue(fieldName As String, value As Object)
            Dim c = Cell(FocusedRowHandle, fieldName)
            If c.Prop Is Nothing Then Return
            GridControl.InnerGrid.CancelEdit()
            c.Prop.SetValue(c.Row, If(value, DBNull.Value))
            TryCast(c.Row, IEditableObject)?.EndEdit()
            GridControl.InnerGrid.Invalidate()
        End Sub

        Public Sub SetFocusedRowCellValue(column As GridColumn, value As Object)
            SetFocusedRowCellValue(column.FieldName, value)
        End Sub

        ''' <summary>Adds a blank row to the bound list (a DataTable gets a new row) and focuses it.</summary>
        Public Sub AddNewRow()
            Dim rows = TryCast(GridControl?.Rows(), IBindingList)
            If rows Is Nothing Then Return
            GridControl.EndEdit()
            Dim i = rows.Count
            Dim view = TryCast(rows, DataView)
            If view IsNot Nothing Then
                ' Through the table: Mono's DataGridView shows a row added by DataView.AddNew twice.
                Dim row = view.Table.NewRow()
                view.Table.Rows.Add(row)
                i = Enumerable.Range(0, view.Count).FirstOrDefault(Function(k) view(k).Row Is row)
            Else
                Dim row = rows.AddNew()
                TryCast(row, IEditableObject)?.EndEdit()
                i = Math.Max(rows.IndexOf(row), i)
            End If
            ' The row is already committed to the list and is focused by its list index. In
            ' DevExpress, AddNewRow opens the new item row, whose handle is the negative
            ' GridControl.NewItemRowHandle until that row is ended.
            FocusedRowHandle = i
            GridControl.UpdateIndicators()
        End Sub

        ''' <summary>
        ''' These three are empty because this stub has no find panel or column filter, so they
        ''' change nothing. DevExpress clears the find text, clears the column filters, or opens the
        ''' find panel.
        ''' </summary>
        Public Sub ClearFindFilter()
        End Sub

        Public Sub ClearColumnsFilter()
        End Sub

        Public Sub ShowFindPanel()
        End Sub

        Public Sub Focus()
            GridControl?.InnerGrid.Focus()
        End Sub

        Friend Function RaiseCustomDrawRowIndicator(row As Integer, text As String) As RowIndicatorCustomDrawEventArgs
            Dim e As New RowIndicatorCustomDrawEventArgs(row, text)
            RaiseEvent CustomDrawRowIndicator(Me, e)
            Return e
        End Function

        Friend Function RaiseCustomDrawCell(row As Integer, column As GridColumn, value As Object, text As String) As String
            Dim e As New RowCellCustomDrawEventArgs(row, column, value, text)
            RaiseEvent CustomDrawCell(Me, e)
            Return e.DisplayText
        End Function

        ''' <summary>Writes each column's Name, FieldName, Visible, VisibleIndex and Width to an XML file.</summary>
        Public Sub SaveLayoutToXml(fileName As String)
            ' This writes its own Layout/Column schema, not DevExpress's layout format. It also
            ' leaves out sorting, grouping, filters and view options, which DevExpress saves too.
            Dim doc As New XmlDocument
            Dim root = doc.AppendChild(doc.CreateElement("Layout"))
            For Each c In Columns
                Dim x = doc.CreateElement("Column")
                x.SetAttribute("Name", If(c.Name, ""))
                x.SetAttribute("FieldName", c.FieldName)
                x.SetAttribute("Visible", c.Visible.ToString)
                x.SetAttribute("VisibleIndex", c.VisibleIndex.ToString)
                x.SetAttribute("Width", c.Width.ToString)
                root.AppendChild(x)
            Next
            doc.Save(fileName)
        End Sub

        ''' <summary>Reads a file written by SaveLayoutToXml; columns are matched by Name, else FieldName.</summary>
        Public Sub RestoreLayoutFromXml(fileName As String)
            Dim doc As New XmlDocument
            doc.Load(fileName)
            Initializing = True
            Try
                ' Only Column elements under the root are read. A layout saved by DevExpress
                ' itself has none, so restoring such a file here changes no column.
                For Each x As XmlElement In doc.DocumentElement.SelectNodes("Column")
                    Dim c = Columns.FirstOrDefault(Function(k) x.GetAttribute("Name") <> "" AndAlso k.Name = x.GetAttribute("Name"))
                    If c Is Nothing Then c = Columns.FirstOrDefault(Function(k) k.FieldName = x.GetAttribute("FieldName"))
                    If c Is Nothing Then Continue For
                    c.Width = CInt(x.GetAttribute("Width"))
                    c.VisibleIndex = If(CBool(x.GetAttribute("Visible")), CInt(x.GetAttribute("VisibleIndex")), -1)
                Next
            Finally
                Initializing = False
            End Try
            GridControl?.Rebuild()
        End Sub
    End Class

End Namespace
