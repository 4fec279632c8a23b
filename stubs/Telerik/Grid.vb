' Stands in for Telerik UI for WinForms: RadGridView over DataGridView. Rows and cells are reached
' through row/cell info objects; Rows.AddNew() makes the new row current at once (even before the
' grid is shown); summary rows are evaluated into GroupSummaryEvaluate once per change of values; the
' cell/row events carry the argument types the program's handlers declare.
Imports System.ComponentModel
Imports System.Xml

Namespace Telerik.WinControls.UI

    ''' <summary>A data row of the grid.</summary>
    Public Class GridViewRowInfo
        Friend ReadOnly Row As DataGridViewRow
        Friend Sub New(row As DataGridViewRow)
            Me.Row = row
        End Sub

        Friend Shared Function [For](row As DataGridViewRow) As GridViewRowInfo
            If row Is Nothing Then Return Nothing
            Dim info = TryCast(row.Tag, GridViewRowInfo)
            If info Is Nothing OrElse info.Row IsNot row Then
                info = New GridViewRowInfo(row)
                row.Tag = info
            End If
            Return info
        End Function

        Public ReadOnly Property Index As Integer
            Get
                Return Row.Index
            End Get
        End Property

        Public ReadOnly Property Cells As GridViewCellInfoCollection
            Get
                Return New GridViewCellInfoCollection(Row)
            End Get
        End Property
    End Class

    ''' <summary>The header row, as columns are asked for the cell type they show in it.</summary>
    Public Class GridViewTableHeaderRowInfo
        Inherits GridViewRowInfo
        Friend Shared ReadOnly Instance As New GridViewTableHeaderRowInfo()
        Private Sub New()
            MyBase.New(Nothing)
        End Sub
    End Class

    Public Class GridViewCellInfoCollection
        Private ReadOnly _row As DataGridViewRow
        Friend Sub New(row As DataGridViewRow)
            _row = row
        End Sub
        Default Public ReadOnly Property Item(index As Integer) As GridViewCellInfo
            Get
                Return New GridViewCellInfo(_row.Cells(index))
            End Get
        End Property
        Default Public ReadOnly Property Item(name As String) As GridViewCellInfo
            Get
                Return New GridViewCellInfo(_row.Cells(name))
            End Get
        End Property
    End Class

    ''' <summary>A cell's look, kept on the DataGridView cell's own style.</summary>
    Public Class GridViewCellStyle
        Private ReadOnly _cell As DataGridViewCell
        Friend Sub New(cell As DataGridViewCell)
            _cell = cell
        End Sub
        Public Property Font As Font
            Get
                Return _cell.Style.Font
            End Get
            Set(value As Font)
                _cell.Style.Font = value
            End Set
        End Property
        Public Property BackColor As Color
            Get
                Return _cell.Style.BackColor
            End Get
            Set(value As Color)
                _cell.Style.BackColor = value
            End Set
        End Property
        Public Property CustomizeFill As Boolean
        Public Property GradientStyle As GradientStyles
    End Class

    Public Class GridViewCellInfo
        Private ReadOnly _cell As DataGridViewCell
        Friend Sub New(cell As DataGridViewCell)
            _cell = cell
        End Sub

        Private Shared ReadOnly HeldValue As Reflection.FieldInfo = GetType(DataGridViewCell).GetField("valuex", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
        ''' <summary>A cell's value. Mono reads the cells of the new row as empty until it commits the row, though
        ''' each keeps the value the user or the program put in: that value is read, as the new row shows it.</summary>
        Friend Shared Function ValueOf(cell As DataGridViewCell) As Object
            If cell.OwningRow IsNot Nothing AndAlso cell.OwningRow.IsNewRow Then Return HeldValue.GetValue(cell)
            Return cell.Value
        End Function

        ''' <summary>Setting the value the cell already holds changes nothing (no repaint, no summary).</summary>
        Public Property Value As Object
            Get
                Return ValueOf(_cell)
            End Get
            Set(value As Object)
                If Not Equals(ValueOf(_cell), value) Then _cell.Value = value
            End Set
        End Property
        Public Property [ReadOnly] As Boolean
            Get
                Return _cell.ReadOnly
            End Get
            Set(value As Boolean)
                _cell.ReadOnly = value
            End Set
        End Property
        Public ReadOnly Property Style As GridViewCellStyle
            Get
                Return New GridViewCellStyle(_cell)
            End Get
        End Property
    End Class

    ''' <summary>A shown cell: the current cell, or the cell being formatted.</summary>
    Public Class GridCellElement
        Inherits LightVisualElement
        Friend ReadOnly Cell As DataGridViewCell
        Friend Sub New(cell As DataGridViewCell)
            Me.Cell = cell
        End Sub
        Public ReadOnly Property ColumnInfo As GridViewDataColumn
            Get
                Return TryCast(Cell.OwningColumn, GridViewDataColumn)
            End Get
        End Property
        Public ReadOnly Property ColumnIndex As Integer
            Get
                Return Cell.ColumnIndex
            End Get
        End Property
        Public ReadOnly Property RowInfo As GridViewRowInfo
            Get
                Return GridViewRowInfo.[For](Cell.OwningRow)
            End Get
        End Property
        Public Property Value As Object
            Get
                Return GridViewCellInfo.ValueOf(Cell)
            End Get
            Set(value As Object)
                Cell.Value = value
            End Set
        End Property
        Public Sub Focus()
            If Cell.DataGridView Is Nothing Then Return
            Cell.DataGridView.Focus()
            If Cell.Visible Then Cell.DataGridView.CurrentCell = Cell
        End Sub
    End Class

    Public Class GridFilterCellElement
        Inherits GridCellElement
        Private Sub New()
            MyBase.New(Nothing)
        End Sub
    End Class

    Public Class GridViewCellEventArgs
        Inherits EventArgs
        Friend Sub New(grid As RadGridView, rowIndex As Integer, columnIndex As Integer)
            Dim baseGrid As DataGridView = grid
            If rowIndex >= 0 AndAlso rowIndex < baseGrid.Rows.Count Then Row = GridViewRowInfo.[For](baseGrid.Rows(rowIndex))
            If columnIndex >= 0 AndAlso columnIndex < baseGrid.Columns.Count Then Column = TryCast(baseGrid.Columns(columnIndex), GridViewDataColumn)
            If Row IsNot Nothing AndAlso Column IsNot Nothing Then Value = GridViewCellInfo.ValueOf(baseGrid.Rows(rowIndex).Cells(columnIndex))
            Me.ColumnIndex = columnIndex
        End Sub
        Public ReadOnly Property Row As GridViewRowInfo
        Public ReadOnly Property Column As GridViewDataColumn
        Public ReadOnly Property Value As Object
        Public ReadOnly Property ColumnIndex As Integer
    End Class

    Public Class GridViewCellCancelEventArgs
        Inherits GridViewCellEventArgs
        Friend Sub New(grid As RadGridView, rowIndex As Integer, columnIndex As Integer)
            MyBase.New(grid, rowIndex, columnIndex)
        End Sub
        Public Property Cancel As Boolean
    End Class

    Public Class GridViewRowEventArgs
        Inherits EventArgs
    End Class

    Public Class GridViewRowCancelEventArgs
        Inherits CancelEventArgs
    End Class

    Public Class CurrentRowChangedEventArgs
        Inherits EventArgs
    End Class

    Public Class CellFormattingEventArgs
        Inherits EventArgs
        Public Sub New(cellElement As GridCellElement)
            Me.CellElement = cellElement
        End Sub
        Public ReadOnly Property CellElement As GridCellElement
    End Class

    ''' <summary>The drop-down list of a combo box cell being edited.</summary>
    Public Class RadDropDownListEditorElement
        Private ReadOnly _combo As ComboBox
        Friend Sub New(combo As ComboBox)
            _combo = combo
        End Sub
        ''' <summary>A new list keeps the selected value when the new list holds it.</summary>
        Public Property DataSource As Object
            Get
                Return _combo.DataSource
            End Get
            Set(value As Object)
                Dim selected = _combo.SelectedValue
                Dim display = _combo.DisplayMember, valueMember = _combo.ValueMember
                _combo.DataSource = value
                _combo.DisplayMember = display
                _combo.ValueMember = valueMember
                If selected IsNot Nothing Then _combo.SelectedValue = selected
            End Set
        End Property
        Public ReadOnly Property Items As ComboBox.ObjectCollection
            Get
                Return _combo.Items
            End Get
        End Property
        Public Property SelectedValue As Object
            Get
                Return _combo.SelectedValue
            End Get
            Set(value As Object)
                If value Is Nothing Then
                    _combo.SelectedIndex = -1
                Else
                    _combo.SelectedValue = value
                End If
            End Set
        End Property
        Public Property SelectedText As String
            Get
                Return _combo.SelectedText
            End Get
            Set(value As String)
                _combo.SelectedText = value
            End Set
        End Property
    End Class

    Public Class RadDropDownListEditor
        Friend Sub New(combo As ComboBox)
            EditorElement = New RadDropDownListEditorElement(combo)
        End Sub
        Public ReadOnly Property EditorElement As RadDropDownListEditorElement
    End Class

    Public Class GridViewColumnCollection
        Implements IEnumerable(Of GridViewDataColumn)
        Private ReadOnly _columns As DataGridViewColumnCollection
        Friend Sub New(columns As DataGridViewColumnCollection)
            _columns = columns
        End Sub
        Public Sub Add(column As GridViewDataColumn)
            _columns.Add(column)
            column.UseHeaderCellType()
        End Sub
        Public Sub AddRange(ParamArray columns As GridViewDataColumn())
            _columns.AddRange(columns)
            For Each column In columns
                column.UseHeaderCellType()
            Next
        End Sub
        Public Sub Insert(index As Integer, column As GridViewDataColumn)
            _columns.Insert(index, column)
            column.UseHeaderCellType()
        End Sub
        Public Sub RemoveAt(index As Integer)
            _columns.RemoveAt(index)
        End Sub
        Public Sub Clear()
            _columns.Clear()
        End Sub
        Public ReadOnly Property Count As Integer
            Get
                Return _columns.Count
            End Get
        End Property
        Default Public ReadOnly Property Item(index As Integer) As GridViewDataColumn
            Get
                Return CType(_columns(index), GridViewDataColumn)
            End Get
        End Property
        Default Public ReadOnly Property Item(name As String) As GridViewDataColumn
            Get
                Return TryCast(_columns(name), GridViewDataColumn)
            End Get
        End Property
        Public Function GetEnumerator() As IEnumerator(Of GridViewDataColumn) Implements IEnumerable(Of GridViewDataColumn).GetEnumerator
            Return _columns.OfType(Of GridViewDataColumn)().ToList().GetEnumerator()
        End Function
        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return GetEnumerator()
        End Function
    End Class

    ''' <summary>The data rows of the grid (the empty row for new input is not one of them).</summary>
    Public Class GridViewRowCollection
        Implements IEnumerable(Of GridViewRowInfo)
        Private ReadOnly _grid As RadGridView
        Friend Sub New(grid As RadGridView)
            _grid = grid
        End Sub
        Private ReadOnly Property BaseRows As DataGridViewRowCollection
            Get
                Return CType(_grid, DataGridView).Rows
            End Get
        End Property
        Public ReadOnly Property Count As Integer
            Get
                Dim n = BaseRows.Count
                If n > 0 AndAlso BaseRows(n - 1).IsNewRow Then n -= 1
                Return n
            End Get
        End Property
        Default Public ReadOnly Property Item(index As Integer) As GridViewRowInfo
            Get
                If index < 0 OrElse index >= Count Then Throw New ArgumentOutOfRangeException(NameOf(index))
                Return GridViewRowInfo.[For](BaseRows(index))
            End Get
        End Property
        ''' <summary>Adds an empty row and makes it the current row.</summary>
        Public Function AddNew() As GridViewRowInfo
            Dim row = GridViewRowInfo.[For](BaseRows(BaseRows.Add()))
            _grid.CurrentRow = row
            Return row
        End Function
        Public Sub Remove(row As GridViewRowInfo)
            BaseRows.Remove(row.Row)
        End Sub
        Public Sub Clear()
            BaseRows.Clear()
            _grid.EvaluateSummaries()
        End Sub
        Public Function GetEnumerator() As IEnumerator(Of GridViewRowInfo) Implements IEnumerable(Of GridViewRowInfo).GetEnumerator
            Return Enumerable.Range(0, Count).Select(Function(i) Item(i)).ToList().GetEnumerator()
        End Function
        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return GetEnumerator()
        End Function
    End Class

    ''' <summary>The grid's settings as the designers set them, passed on to the DataGridView.</summary>
    Public Class GridViewTemplate
        Implements ISupportInitialize
        Private ReadOnly _grid As RadGridView
        Friend Sub New(grid As RadGridView)
            _grid = grid
        End Sub
        Public ReadOnly Property Columns As GridViewColumnCollection
            Get
                Return _grid.Columns
            End Get
        End Property
        Public Property AllowAddNewRow As Boolean
            Get
                Return _grid.AllowUserToAddRows
            End Get
            Set(value As Boolean)
                _grid.AllowUserToAddRows = value
            End Set
        End Property
        Public Property AllowDeleteRow As Boolean
            Get
                Return _grid.AllowUserToDeleteRows
            End Get
            Set(value As Boolean)
                _grid.AllowUserToDeleteRows = value
            End Set
        End Property
        Public Property AllowEditRow As Boolean
            Get
                Return _grid.AllowEditRow
            End Get
            Set(value As Boolean)
                _grid.AllowEditRow = value
            End Set
        End Property
        Public Property AllowColumnReorder As Boolean
            Get
                Return _grid.AllowUserToOrderColumns
            End Get
            Set(value As Boolean)
                _grid.AllowUserToOrderColumns = value
            End Set
        End Property
        Public Property AutoGenerateColumns As Boolean
            Get
                Return _grid.AutoGenerateColumns
            End Get
            Set(value As Boolean)
                _grid.AutoGenerateColumns = value
            End Set
        End Property
        Public Property AutoSizeColumnsMode As GridViewAutoSizeColumnsMode
            Get
                Return If(_grid.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill, GridViewAutoSizeColumnsMode.Fill, GridViewAutoSizeColumnsMode.None)
            End Get
            Set(value As GridViewAutoSizeColumnsMode)
                _grid.AutoSizeColumnsMode = If(value = GridViewAutoSizeColumnsMode.Fill, DataGridViewAutoSizeColumnsMode.Fill, DataGridViewAutoSizeColumnsMode.None)
            End Set
        End Property
        Public Property EnableGrouping As Boolean
        Public Property AllowCellContextMenu As Boolean
        Public Property AllowRowReorder As Boolean
        Public Property AllowDragToGroup As Boolean
        Public Property AllowColumnChooser As Boolean
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class RadGridView
        Inherits DataGridView
        Private _current As DataGridViewRow
        Private _userEdit As Boolean
        Private _endingEdit As Boolean
        Private _evaluating As Boolean
        Private _changing As Integer
        Private _editor As RadDropDownListEditor
        Private _eventRow As DataGridViewRow

        Public Sub New()
            Columns = New GridViewColumnCollection(MyBase.Columns)
            Rows = New GridViewRowCollection(Me)
            MasterTemplate = New GridViewTemplate(Me)
            SummaryRowsBottom = New GridViewSummaryRowItemCollection(Me)
            SelectionMode = DataGridViewSelectionMode.FullRowSelect
            AddHandler HorizontalScrollBar.Scroll, AddressOf OnHorizontalScroll
        End Sub

        Public ReadOnly Property RootElement As New RootRadElement()
        Public Property ThemeName As String
        Public Property ShowGroupPanel As Boolean
        Public ReadOnly Property MasterTemplate As GridViewTemplate
        Public Shadows ReadOnly Property Columns As GridViewColumnCollection
        Public Shadows ReadOnly Property Rows As GridViewRowCollection
        Public ReadOnly Property SummaryRowsBottom As GridViewSummaryRowItemCollection

        Public Shadows Event CellBeginEdit(sender As Object, e As GridViewCellCancelEventArgs)
        Public Shadows Event CellEndEdit(sender As Object, e As GridViewCellEventArgs)
        Public Shadows Event CellValueChanged(sender As Object, e As GridViewCellEventArgs)
        Public Shadows Event CellClick(sender As Object, e As GridViewCellEventArgs)
        Public Shadows Event CellDoubleClick(sender As Object, e As GridViewCellEventArgs)
        Public Shadows Event CellFormatting(sender As Object, e As CellFormattingEventArgs)
        Public Shadows Event UserDeletingRow(sender As Object, e As GridViewRowCancelEventArgs)
        Public Shadows Event UserAddedRow(sender As Object, e As GridViewRowEventArgs)
        Public Event UserAddingRow(sender As Object, e As GridViewRowCancelEventArgs)
        Public Event CellEditorInitialized(sender As Object, e As GridViewCellEventArgs)
        Public Event ViewCellFormatting(sender As Object, e As CellFormattingEventArgs)
        Public Event CurrentRowChanged(sender As Object, e As CurrentRowChangedEventArgs)
        Public Event GroupSummaryEvaluate(sender As Object, e As GroupSummaryEvaluationEventArgs)

        ''' <summary>False locks the rows already added; the new row stays open to the user's input.</summary>
        Public Property AllowEditRow As Boolean = True

        Public Shadows ReadOnly Property RowCount As Integer
            Get
                Return Rows.Count
            End Get
        End Property

        ''' <summary>The current data row; AddNew sets it at once, the user's moves follow; the new row the user
        ''' types into is the current row while it is edited.</summary>
        Public Shadows Property CurrentRow As GridViewRowInfo
            Get
                If _eventRow IsNot Nothing AndAlso _eventRow.DataGridView Is Me Then Return GridViewRowInfo.[For](_eventRow)
                If _current IsNot Nothing AndAlso _current.DataGridView IsNot Me Then _current = MyBase.CurrentRow
                If _current Is Nothing OrElse (_current.IsNewRow AndAlso _current IsNot _userRow) Then Return Nothing
                Return GridViewRowInfo.[For](_current)
            End Get
            Set(value As GridViewRowInfo)
                _current = value?.Row
                Try
                    If _current Is Nothing AndAlso _endingEdit Then
                        ' Mono's EndEdit still reads its current cell after CellEndEdit: it is cleared afterwards.
                        If IsHandleCreated Then BeginInvoke(Sub() MyBase.CurrentCell = Nothing)
                    ElseIf _current Is Nothing Then
                        MyBase.CurrentCell = Nothing
                    Else
                        Dim cell = _current.Cells.Cast(Of DataGridViewCell)().FirstOrDefault(Function(c) c.Visible)
                        If cell IsNot Nothing Then MyBase.CurrentCell = cell
                    End If
                Catch ex As Exception
                End Try
                _current = value?.Row
            End Set
        End Property

        Public Shadows ReadOnly Property CurrentCell As GridCellElement
            Get
                Dim row = CurrentRow
                If row Is Nothing Then Return Nothing
                Dim column = If(MyBase.CurrentCell IsNot Nothing AndAlso MyBase.CurrentCell.OwningRow Is row.Row, MyBase.CurrentCell.ColumnIndex, 0)
                Return New GridCellElement(row.Row.Cells(column))
            End Get
        End Property

        Public ReadOnly Property CurrentColumn As GridViewDataColumn
            Get
                If MyBase.CurrentCell Is Nothing Then Return Nothing
                Return Columns(MyBase.CurrentCell.ColumnIndex)
            End Get
        End Property

        ''' <summary>The editor of the cell being edited: a RadDropDownListEditor for a combo box cell.</summary>
        Public ReadOnly Property ActiveEditor As Object
            Get
                Return _editor
            End Get
        End Property

        ''' <summary>Raises GroupSummaryEvaluate with each summary's sum: once for a change of the grid's values, after
        ''' the program's CellValueChanged has made its own changes to the row. The row typed into the new row counts
        ''' once it is added.</summary>
        Friend Sub EvaluateSummaries()
            If _evaluating OrElse _changing > 0 OrElse SummaryRowsBottom.Count = 0 Then Return
            _evaluating = True
            Try
                For Each summaryRow In SummaryRowsBottom
                    For Each summary In summaryRow
                        Dim column = Columns(summary.Name)
                        If column Is Nothing Then Continue For
                        Dim sum As Decimal = 0
                        For Each row In Rows.Where(Function(r) r.Row IsNot _userRow)
                            Dim v = row.Row.Cells(column.Index).Value
                            If v IsNot Nothing AndAlso Not TypeOf v Is DBNull AndAlso IsNumeric(v) Then sum += CDec(v)
                        Next
                        RaiseEvent GroupSummaryEvaluate(Me, New GroupSummaryEvaluationEventArgs(sum, summary))
                    Next
                Next
            Finally
                _evaluating = False
            End Try
        End Sub

        ''' <summary>Writes the columns' order, widths, visibility and headers to an XML file.</summary>
        Public Sub SaveLayout(fileName As String)
            Using w = XmlWriter.Create(fileName, New XmlWriterSettings With {.Indent = True})
                w.WriteStartElement("GridLayout")
                For Each c In Columns
                    w.WriteStartElement("Column")
                    w.WriteAttributeString("Name", c.Name)
                    w.WriteAttributeString("HeaderText", c.HeaderText)
                    w.WriteAttributeString("Width", c.Width.ToString())
                    w.WriteAttributeString("Visible", c.Visible.ToString())
                    w.WriteAttributeString("DisplayIndex", c.DisplayIndex.ToString())
                    w.WriteEndElement()
                Next
                w.WriteEndElement()
            End Using
        End Sub

        ''' <summary>Reads a layout written by SaveLayout; a missing or foreign file throws.</summary>
        Public Sub LoadLayout(fileName As String)
            Dim doc As New XmlDocument()
            doc.Load(fileName)
            If doc.DocumentElement.Name <> "GridLayout" Then Throw New FormatException("Not a grid layout: " & fileName)
            For Each node As XmlElement In doc.DocumentElement.SelectNodes("Column")
                Dim c = Columns(node.GetAttribute("Name"))
                If c Is Nothing Then Continue For
                c.HeaderText = node.GetAttribute("HeaderText")
                c.Width = CInt(node.GetAttribute("Width"))
                c.Visible = CBool(node.GetAttribute("Visible"))
                c.DisplayIndex = Math.Min(CInt(node.GetAttribute("DisplayIndex")), MyBase.Columns.Count - 1)
            Next
        End Sub

        Private Shared ReadOnly FirstColumn As Reflection.FieldInfo = GetType(DataGridView).GetField("first_col_index", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
        ''' <summary>The cells follow the horizontal scroll bar to its end. Mono shows whole columns from the one under the
        ''' scrolled offset, so a first column wider than the part cut off kept the last columns out of reach: they are shown
        ''' from the first column at or past the offset.</summary>
        Private Sub OnHorizontalScroll(sender As Object, e As ScrollEventArgs)
            Dim left = 0, first = 0
            For Each column In MyBase.Columns.Cast(Of DataGridViewColumn)().OrderBy(Function(c) c.DisplayIndex)
                If left >= e.NewValue OrElse first = MyBase.Columns.Count - 1 Then Exit For
                If column.Visible Then left += column.Width
                first += 1
            Next
            FirstColumn.SetValue(Me, first)
            Invalidate()
        End Sub

        Protected Overrides Sub OnCurrentCellChanged(e As EventArgs)
            MyBase.OnCurrentCellChanged(e)
            Dim row = MyBase.CurrentRow
            If _userRow IsNot Nothing AndAlso row IsNot _userRow Then BeginInvokeAddUserRow()
            If row Is _current Then Return
            _current = row
            RaiseEvent CurrentRowChanged(Me, New CurrentRowChangedEventArgs())
        End Sub

        Protected Overrides Sub OnCellBeginEdit(e As DataGridViewCellCancelEventArgs)
            MyBase.OnCellBeginEdit(e)
            Dim row = MyBase.Rows(e.RowIndex)
            If Not AllowEditRow AndAlso Not row.IsNewRow AndAlso row IsNot _userRow Then e.Cancel = True
            If row.IsNewRow AndAlso Not e.Cancel Then _userRow = row
            Dim args As New GridViewCellCancelEventArgs(Me, e.RowIndex, e.ColumnIndex)
            If Not e.Cancel Then RaiseForRow(e.RowIndex, Sub() RaiseEvent CellBeginEdit(Me, args))
            e.Cancel = e.Cancel OrElse args.Cancel
            _userEdit = Not e.Cancel
        End Sub

        Protected Overrides Sub OnEditingControlShowing(e As DataGridViewEditingControlShowingEventArgs)
            MyBase.OnEditingControlShowing(e)
            Dim combo = TryCast(e.Control, ComboBox)
            ' A bound list opens on the cell's value, on none if it holds none. Mono's opens on its first item or the one picked
            ' last, and moves from none to its first item unless it is there already.
            Dim cell = TryCast(MyBase.CurrentCell, DataGridViewComboBoxCell)
            Dim key = If(cell Is Nothing OrElse TypeOf cell.DataSource IsNot DataTable, "", If(cell.ValueMember <> "", cell.ValueMember, cell.DisplayMember))
            If combo IsNot Nothing AndAlso key <> "" AndAlso combo.Items.Count > 0 Then
                Dim index = combo.Items.Cast(Of DataRowView)().ToList().FindIndex(Function(r) r(key).ToString() = cell.Value & "")
                combo.SelectedIndex = Math.Max(index, 0)
                combo.SelectedIndex = index
            End If
            _editor = If(combo Is Nothing, Nothing, New RadDropDownListEditor(combo))
            RaiseEvent CellEditorInitialized(Me, New GridViewCellEventArgs(Me, MyBase.CurrentCell.RowIndex, MyBase.CurrentCell.ColumnIndex))
        End Sub

        ''' <summary>A tick in a check box cell counts at once, as a value change.</summary>
        Protected Overrides Sub OnCurrentCellDirtyStateChanged(e As EventArgs)
            MyBase.OnCurrentCellDirtyStateChanged(e)
            If IsCurrentCellDirty AndAlso TypeOf MyBase.CurrentCell Is DataGridViewCheckBoxCell Then CommitEdit(DataGridViewDataErrorContexts.Commit)
        End Sub

        ''' <summary>Mono never marks a clicked check box cell dirty and keeps it in edit mode until the row is
        ''' left: the click's tick ends the edit at once, so its value change comes with the click.</summary>
        Protected Overrides Sub OnCellContentClick(e As DataGridViewCellEventArgs)
            MyBase.OnCellContentClick(e)
            If IsCurrentCellInEditMode AndAlso TypeOf MyBase.CurrentCell Is DataGridViewCheckBoxCell AndAlso MyBase.CurrentCell.RowIndex = e.RowIndex Then EndEdit()
        End Sub

        ''' <summary>Mono's bound combo box cell keeps what its editor held (the picked DataRowView or its display
        ''' text): the item's value member is kept instead, as the column's value. True when it changed.</summary>
        Private Shared Function KeepComboValue(cell As DataGridViewCell) As Boolean
            Dim combo = TryCast(cell, DataGridViewComboBoxCell)
            Dim list = If(combo Is Nothing OrElse combo.ValueMember = "", Nothing, TryCast(combo.DataSource, DataTable))
            If list Is Nothing OrElse combo.Value Is Nothing Then Return False
            Dim picked = TryCast(combo.Value, DataRowView)?.Row
            If picked Is Nothing AndAlso TypeOf combo.Value Is String AndAlso Not list.Rows.Cast(Of DataRow)().Any(Function(r) r(combo.ValueMember).ToString() = CStr(combo.Value)) Then
                picked = list.Rows.Cast(Of DataRow)().FirstOrDefault(Function(r) r(combo.DisplayMember).ToString() = CStr(combo.Value))
            End If
            If picked Is Nothing Then Return False
            combo.Value = picked(combo.ValueMember)
            Return True
        End Function

        ''' <summary>A bound combo box cell shows the display member of the item its value names.</summary>
        Private Shared Sub ShowComboText(cell As DataGridViewCell, e As DataGridViewCellFormattingEventArgs)
            Dim combo = TryCast(cell, DataGridViewComboBoxCell)
            Dim list = If(combo Is Nothing OrElse combo.ValueMember = "" OrElse combo.DisplayMember = "", Nothing, TryCast(combo.DataSource, DataTable))
            If list Is Nothing OrElse combo.Value Is Nothing Then Return
            Dim item = list.Rows.Cast(Of DataRow)().FirstOrDefault(Function(r) r(combo.ValueMember).ToString() = combo.Value.ToString())
            If item IsNot Nothing Then e.Value = item(combo.DisplayMember).ToString() : e.FormattingApplied = True
        End Sub

        ''' <summary>Raises a cell event with CurrentRow held on the event's row: the row being edited, as the
        ''' program's handlers expect, even when Mono has already moved the current cell (Tab, a click on
        ''' another row).</summary>
        Private Sub RaiseForRow(rowIndex As Integer, raise As Action)
            Dim outer = _eventRow
            _eventRow = If(rowIndex >= 0 AndAlso rowIndex < MyBase.Rows.Count, MyBase.Rows(rowIndex), Nothing)
            Try
                raise()
            Finally
                _eventRow = outer
            End Try
        End Sub

        ''' <summary>A value typed by the user or set by the program raises CellValueChanged; every change re-evaluates the summaries.</summary>
        Protected Overrides Sub OnCellValueChanged(e As DataGridViewCellEventArgs)
            If _userEdit AndAlso e.RowIndex >= 0 AndAlso e.ColumnIndex >= 0 AndAlso KeepComboValue(MyBase.Rows(e.RowIndex).Cells(e.ColumnIndex)) Then Return
            _changing += 1
            Try
                MyBase.OnCellValueChanged(e)
                If e.RowIndex >= 0 AndAlso e.ColumnIndex >= 0 Then
                    RaiseForRow(e.RowIndex, Sub() RaiseEvent CellValueChanged(Me, New GridViewCellEventArgs(Me, e.RowIndex, e.ColumnIndex)))
                End If
            Finally
                _changing -= 1
            End Try
            EvaluateSummaries()
        End Sub

        Protected Overrides Sub OnCellEndEdit(e As DataGridViewCellEventArgs)
            MyBase.OnCellEndEdit(e)
            _userEdit = False
            _editor = Nothing
            _endingEdit = True
            Try
                RaiseForRow(e.RowIndex, Sub() RaiseEvent CellEndEdit(Me, New GridViewCellEventArgs(Me, e.RowIndex, e.ColumnIndex)))
            Finally
                _endingEdit = False
            End Try
        End Sub

        ''' <summary>The row the user types into the empty new row. Mono commits it only after CellEndEdit, inside
        ''' EndEdit (then raises its own UserAddedRow); it is added (UserAddingRow, UserAddedRow) when the user
        ''' moves on from it: Enter, Tab out of its last cell, a click on another row, or leaving the grid. A
        ''' grid of one editable column adds it as its edit ends.</summary>
        Private _userRow As DataGridViewRow

        Protected Overrides Sub OnUserAddedRow(e As DataGridViewRowEventArgs)
            MyBase.OnUserAddedRow(e)
            If _userRow IsNot Nothing Then BeginInvokeAddUserRow()
        End Sub

        ''' <summary>Adds the user's row once Mono's moves within the key or click are over, if the user has left it.</summary>
        Private Sub BeginInvokeAddUserRow()
            Dim add = Sub()
                          If _userRow Is Nothing OrElse (MyBase.CurrentRow Is _userRow AndAlso MyBase.Columns.Cast(Of DataGridViewColumn)().Count(Function(c) c.Visible AndAlso Not c.ReadOnly) > 1) Then Return
                          AddUserRow()
                      End Sub
            If IsHandleCreated Then BeginInvoke(add) Else add()
        End Sub

        Private Sub AddUserRow()
            Dim added = _userRow
            If added Is Nothing OrElse added.IsNewRow Then Return
            _userRow = Nothing
            If added.DataGridView IsNot Me Then Return
            ' One left with nothing entered stays the empty new row, as in RadGridView.
            If added.Cells.Cast(Of DataGridViewCell)().All(Function(c) c.Value & "" = "") Then MyBase.Rows.Remove(added) : Return
            For Each cell As DataGridViewCell In added.Cells
                KeepComboValue(cell)
            Next
            _current = added
            Dim args As New GridViewRowCancelEventArgs()
            RaiseEvent UserAddingRow(Me, args)
            If args.Cancel Then
                BeginInvokeRemove(added)
            Else
                RaiseEvent UserAddedRow(Me, New GridViewRowEventArgs())
                EvaluateSummaries()
            End If
        End Sub

        Protected Overrides Sub OnLeave(e As EventArgs)
            MyBase.OnLeave(e)
            AddUserRow()
        End Sub

        Private Sub BeginInvokeRemove(row As DataGridViewRow)
            Dim remove = Sub()
                             If row.DataGridView Is Me AndAlso Not row.IsNewRow Then MyBase.Rows.Remove(row)
                         End Sub
            If IsHandleCreated Then BeginInvoke(remove) Else remove()
        End Sub

        ''' <summary>The Delete key removes the selected rows the program's UserDeletingRow lets go.</summary>
        Protected Overrides Function ProcessDataGridViewKey(e As KeyEventArgs) As Boolean
            If e.KeyCode <> Keys.Delete OrElse Not AllowUserToDeleteRows OrElse [ReadOnly] OrElse IsCurrentCellInEditMode Then Return MyBase.ProcessDataGridViewKey(e)
            Dim selected = SelectedRows.Cast(Of DataGridViewRow)().Where(Function(r) Not r.IsNewRow).ToList()
            If selected.Count = 0 AndAlso MyBase.CurrentRow IsNot Nothing AndAlso Not MyBase.CurrentRow.IsNewRow Then selected.Add(MyBase.CurrentRow)
            For Each row In selected
                _current = row
                Dim args As New GridViewRowCancelEventArgs()
                RaiseEvent UserDeletingRow(Me, args)
                If Not args.Cancel AndAlso row.DataGridView Is Me Then MyBase.Rows.Remove(row)
            Next
            Return True
        End Function

        Protected Overrides Sub OnRowsRemoved(e As DataGridViewRowsRemovedEventArgs)
            MyBase.OnRowsRemoved(e)
            EvaluateSummaries()
        End Sub

        Protected Overrides Sub OnCellClick(e As DataGridViewCellEventArgs)
            MyBase.OnCellClick(e)
            If e.RowIndex >= 0 AndAlso e.ColumnIndex >= 0 Then RaiseEvent CellClick(Me, New GridViewCellEventArgs(Me, e.RowIndex, e.ColumnIndex))
        End Sub

        Protected Overrides Sub OnCellDoubleClick(e As DataGridViewCellEventArgs)
            MyBase.OnCellDoubleClick(e)
            If e.RowIndex >= 0 AndAlso e.ColumnIndex >= 0 Then RaiseEvent CellDoubleClick(Me, New GridViewCellEventArgs(Me, e.RowIndex, e.ColumnIndex))
        End Sub

        ''' <summary>Applies the columns' conditional formatting, then lets the program format the cell.</summary>
        Protected Overrides Sub OnCellFormatting(e As DataGridViewCellFormattingEventArgs)
            MyBase.OnCellFormatting(e)
            If e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then Return
            Dim row = MyBase.Rows(e.RowIndex)
            For Each column In Columns
                For Each condition In column.ConditionalFormattingObjectList
                    If condition.Matches(row.Cells(column.Index).Value) AndAlso (condition.ApplyToRow OrElse column.Index = e.ColumnIndex) Then
                        If Not condition.RowBackColor.IsEmpty Then e.CellStyle.BackColor = condition.RowBackColor
                        If Not condition.CellForeColor.IsEmpty Then e.CellStyle.ForeColor = condition.CellForeColor
                    End If
                Next
            Next
            ShowComboText(row.Cells(e.ColumnIndex), e)
            Dim element As New GridCellElement(row.Cells(e.ColumnIndex))
            Dim args As New CellFormattingEventArgs(element)
            RaiseEvent CellFormatting(Me, args)
            RaiseEvent ViewCellFormatting(Me, args)
            If element.TextAlignment <> 0 Then e.CellStyle.Alignment = CType(element.TextAlignment, DataGridViewContentAlignment)
            If element.ToolTipText IsNot Nothing AndAlso element.Cell.ToolTipText <> element.ToolTipText Then element.Cell.ToolTipText = element.ToolTipText
        End Sub

        ''' <summary>A value a combo box cell cannot show is left as it is, without a message.</summary>
        Protected Overrides Sub OnDataError(displayErrorDialogIfNoHandler As Boolean, e As DataGridViewDataErrorEventArgs)
            e.ThrowException = False
        End Sub
    End Class

End Namespace
