' Stands in for Telerik UI for WinForms: the grid's columns (text, check box, combo box, date, decimal)
' over DataGridView columns, with the conditional formatting and summary items the program adds.
Imports System.Collections.ObjectModel

Namespace Telerik.WinControls.UI

    Public Enum GridViewAutoSizeColumnsMode
        None = 0
        Fill = 1
    End Enum

    Public Enum RadSortOrder
        None = 0
        Ascending = 1
        Descending = 2
    End Enum

    Public Enum GridAggregateFunction
        None = 0
        Sum = 1
    End Enum

    Public Enum ConditionTypes
        None = 0
        Equal = 1
    End Enum

    ''' <summary>A column of a RadGridView; the name given to the constructor is its name, field and header.</summary>
    Public Class GridViewDataColumn
        Inherits DataGridViewColumn

        Public Sub New()
            MyBase.New(New DataGridViewTextBoxCell())
        End Sub

        Protected Sub New(template As DataGridViewCell, fieldName As String)
            MyBase.New(template)
            If fieldName IsNot Nothing Then
                Name = fieldName
                DataPropertyName = fieldName
                HeaderText = fieldName
            End If
        End Sub

        Public Property IsVisible As Boolean
            Get
                Return Visible
            End Get
            Set(value As Boolean)
                Visible = value
            End Set
        End Property

        Public Property TextAlignment As ContentAlignment
            Get
                Return CType(DefaultCellStyle.Alignment, ContentAlignment)
            End Get
            Set(value As ContentAlignment)
                DefaultCellStyle.Alignment = CType(value, DataGridViewContentAlignment)
            End Set
        End Property

        Public Property MinWidth As Integer
            Get
                Return MinimumWidth
            End Get
            Set(value As Integer)
                MinimumWidth = Math.Max(2, value)
            End Set
        End Property

        Public Property EnableExpressionEditor As Boolean
        Public Property StretchVertically As Boolean
        Public Property DisableHTMLRendering As Boolean

        ''' <summary>The user's sort on this column, as the grid shows it.</summary>
        Public ReadOnly Property SortOrder As RadSortOrder
            Get
                If DataGridView Is Nothing OrElse DataGridView.SortedColumn IsNot Me Then Return RadSortOrder.None
                Select Case DataGridView.SortOrder
                    Case System.Windows.Forms.SortOrder.Ascending : Return RadSortOrder.Ascending
                    Case System.Windows.Forms.SortOrder.Descending : Return RadSortOrder.Descending
                    Case Else : Return RadSortOrder.None
                End Select
            End Get
        End Property

        Public ReadOnly Property ConditionalFormattingObjectList As New List(Of ConditionalFormattingObject)

        ''' <summary>The type of cell the column shows for a row (the header row included).</summary>
        Public Overridable Function GetCellType(row As GridViewRowInfo) As Type
            If TypeOf row Is GridViewTableHeaderRowInfo Then Return HeaderCell.GetType()
            Return CellTemplate.GetType()
        End Function

        ''' <summary>Gives the column the header cell its GetCellType names for the header row.</summary>
        Friend Sub UseHeaderCellType()
            Dim t = GetCellType(GridViewTableHeaderRowInfo.Instance)
            If GetType(DataGridViewColumnHeaderCell).IsAssignableFrom(t) AndAlso Not t.IsInstanceOfType(HeaderCell) Then
                Dim text = HeaderText
                HeaderCell = CType(Activator.CreateInstance(t), DataGridViewColumnHeaderCell)
                HeaderText = text
            End If
        End Sub
    End Class

    Public Class GridViewTextBoxColumn
        Inherits GridViewDataColumn
        Public Sub New()
            Me.New(Nothing)
        End Sub
        Public Sub New(fieldName As String)
            MyBase.New(New DataGridViewTextBoxCell(), fieldName)
            SortMode = DataGridViewColumnSortMode.Automatic
        End Sub
    End Class

    ''' <summary>A check box column's cell holds a Boolean: a number set into it (1, 0) is kept as True or False.</summary>
    Public Class GridViewCheckBoxCell
        Inherits DataGridViewCheckBoxCell
        Protected Overrides Function SetValue(rowIndex As Integer, value As Object) As Boolean
            If value IsNot Nothing AndAlso Not TypeOf value Is Boolean AndAlso IsNumeric(value) Then value = CBool(value)
            Return MyBase.SetValue(rowIndex, value)
        End Function
    End Class

    Public Class GridViewCheckBoxColumn
        Inherits GridViewDataColumn
        Public Sub New()
            Me.New(Nothing)
        End Sub
        Public Sub New(fieldName As String)
            MyBase.New(New GridViewCheckBoxCell(), fieldName)
        End Sub
    End Class

    ''' <summary>Cells hold the ValueMember value and show the DisplayMember text of the DataSource.</summary>
    ''' <summary>A combo box column's cell: the display text picked in its editor is parsed to the item's value
    ''' member (Mono parses the text itself to the value's type).</summary>
    Public Class GridViewComboBoxCell
        Inherits DataGridViewComboBoxCell
        Public Overrides Function ParseFormattedValue(formattedValue As Object, cellStyle As DataGridViewCellStyle, formattedValueTypeConverter As System.ComponentModel.TypeConverter, valueTypeConverter As System.ComponentModel.TypeConverter) As Object
            Dim list = TryCast(DataSource, DataTable)
            If list IsNot Nothing AndAlso DisplayMember <> "" AndAlso TypeOf formattedValue Is String Then
                Dim item = list.Rows.Cast(Of DataRow)().FirstOrDefault(Function(r) r(DisplayMember).ToString() = CStr(formattedValue))
                ' Without a value member the cell holds the display text; an editor left without a pick keeps the cell's value.
                Return If(item Is Nothing, Value, item(If(ValueMember <> "", ValueMember, DisplayMember)))
            End If
            Return MyBase.ParseFormattedValue(formattedValue, cellStyle, formattedValueTypeConverter, valueTypeConverter)
        End Function
        ''' <summary>Mono's editor lists the items without a display member when there is no value member and
        ''' hands over the picked DataRowView's type name: the picked item's display text is kept.</summary>
        Protected Overrides Function SetValue(rowIndex As Integer, value As Object) As Boolean
            Dim editor = If(DataGridView Is Nothing, Nothing, TryCast(DataGridView.EditingControl, ComboBox))
            Dim picked = If(editor Is Nothing, Nothing, TryCast(editor.SelectedItem, DataRowView))
            If picked IsNot Nothing AndAlso DisplayMember <> "" AndAlso TypeOf value Is String AndAlso CStr(value) = picked.ToString() Then value = picked(If(ValueMember <> "", ValueMember, DisplayMember))
            ' The cell's own value again (an edit left without a pick) is no change, as in RadGridView; nor is what the
            ' editor held before it was shown (Mono ends a grid's first edit as the editor's list binds the form).
            If GetValue(rowIndex) & "" = value & "" OrElse (editor IsNot Nothing AndAlso CType(DataGridView, RadGridView).ActiveEditor Is Nothing) Then Return False
            Return MyBase.SetValue(rowIndex, value)
        End Function
    End Class

    Public Class GridViewComboBoxColumn
        Inherits GridViewDataColumn
        Public Sub New()
            Me.New(Nothing)
        End Sub
        Public Sub New(fieldName As String)
            MyBase.New(New GridViewComboBoxCell(), fieldName)
        End Sub

        Private Sub ForEachCell(action As Action(Of DataGridViewComboBoxCell))
            action(CType(CellTemplate, DataGridViewComboBoxCell))
            If DataGridView Is Nothing Then Return
            For Each row As DataGridViewRow In DataGridView.Rows
                action(CType(row.Cells(Index), DataGridViewComboBoxCell))
            Next
            DataGridView.InvalidateColumn(Index)
        End Sub

        Public Property DataSource As Object
            Get
                Return CType(CellTemplate, DataGridViewComboBoxCell).DataSource
            End Get
            Set(value As Object)
                ForEachCell(Sub(c) c.DataSource = value)
            End Set
        End Property

        Public Property DisplayMember As String
            Get
                Return CType(CellTemplate, DataGridViewComboBoxCell).DisplayMember
            End Get
            Set(value As String)
                ForEachCell(Sub(c) c.DisplayMember = value)
            End Set
        End Property

        Public Property ValueMember As String
            Get
                Return CType(CellTemplate, DataGridViewComboBoxCell).ValueMember
            End Get
            Set(value As String)
                ForEachCell(Sub(c) c.ValueMember = value)
            End Set
        End Property
    End Class

    ''' <summary>A date column's cell: a date given as text is kept as a Date, as the column's type is.</summary>
    Public Class GridViewDateTimeCell
        Inherits DataGridViewTextBoxCell
        Protected Overrides Function SetValue(rowIndex As Integer, value As Object) As Boolean
            Dim d As Date
            If TypeOf value Is String AndAlso Date.TryParse(CStr(value), d) Then value = d
            Return MyBase.SetValue(rowIndex, value)
        End Function
    End Class

    Public Class GridViewDateTimeColumn
        Inherits GridViewDataColumn
        Public Sub New()
            Me.New(Nothing)
        End Sub
        Public Sub New(fieldName As String)
            MyBase.New(New GridViewDateTimeCell(), fieldName)
            ValueType = GetType(Date)
            SortMode = DataGridViewColumnSortMode.Automatic
        End Sub

        Public Property Format As DateTimePickerFormat
        Public Property CustomFormat As String

        ''' <summary>A composite format such as "{0:dd/MM/yyyy}"; the cells show their dates with it.</summary>
        Public Property FormatString As String
            Get
                Return "{0:" & DefaultCellStyle.Format & "}"
            End Get
            Set(value As String)
                Dim f = If(value, "")
                If f.StartsWith("{0:") AndAlso f.EndsWith("}") Then f = f.Substring(3, f.Length - 4)
                DefaultCellStyle.Format = f
            End Set
        End Property

        Public Property AllowResize As Boolean
            Get
                Return Resizable <> DataGridViewTriState.False
            End Get
            Set(value As Boolean)
                Resizable = If(value, DataGridViewTriState.True, DataGridViewTriState.False)
            End Set
        End Property
    End Class

    Public Class GridViewDecimalColumn
        Inherits GridViewDataColumn
        Private _decimalPlaces As Integer = 2
        Public Sub New()
            MyBase.New(New DataGridViewTextBoxCell(), Nothing)
            ValueType = GetType(Decimal)
            DefaultCellStyle.Format = "N2"
            SortMode = DataGridViewColumnSortMode.Automatic
        End Sub
        Public Property DecimalPlaces As Integer
            Get
                Return _decimalPlaces
            End Get
            Set(value As Integer)
                _decimalPlaces = value
                DefaultCellStyle.Format = "N" & value
            End Set
        End Property
    End Class

    ''' <summary>Colours a cell (or its whole row) whose value equals Value1; an empty Value1 matches an empty cell.</summary>
    Public Class ConditionalFormattingObject
        Public Sub New(name As String, type As ConditionTypes, value1 As String, value2 As String, applyToRow As Boolean)
            Me.Name = name
            ConditionType = type
            Me.Value1 = value1
            Me.Value2 = value2
            Me.ApplyToRow = applyToRow
        End Sub
        Public Property Name As String
        Public Property ConditionType As ConditionTypes
        Public Property Value1 As String
        Public Property Value2 As String
        Public Property ApplyToRow As Boolean
        Public Property CellForeColor As Color
        Public Property RowBackColor As Color

        Friend Function Matches(value As Object) As Boolean
            Dim text = If(value Is Nothing OrElse TypeOf value Is DBNull, "", value.ToString())
            Return ConditionType = ConditionTypes.Equal AndAlso text = If(Value1, "")
        End Function
    End Class

    Public Class GridViewSummaryItem
        Public Property Name As String
        Public Property Aggregate As GridAggregateFunction
    End Class

    ''' <summary>One summary row: the items evaluated, in order, into GroupSummaryEvaluate.</summary>
    Public Class GridViewSummaryRowItem
        Inherits List(Of GridViewSummaryItem)
        Public Sub New(items As GridViewSummaryItem())
            MyBase.New(items)
        End Sub
    End Class

    Public Class GridViewSummaryRowItemCollection
        Inherits Collection(Of GridViewSummaryRowItem)
        Private ReadOnly _grid As RadGridView
        Friend Sub New(grid As RadGridView)
            _grid = grid
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, item As GridViewSummaryRowItem)
            MyBase.InsertItem(index, item)
            _grid.EvaluateSummaries()
        End Sub
    End Class

    Public Class GroupSummaryEvaluationEventArgs
        Inherits EventArgs
        Public Sub New(value As Object, item As GridViewSummaryItem)
            Me.Value = value
            SummaryItem = item
        End Sub
        Public Property Value As Object
        Public ReadOnly Property SummaryItem As GridViewSummaryItem
    End Class

End Namespace
