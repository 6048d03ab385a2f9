' Stand-in for Telerik UI for WinForms' grid (RadGridView and its row, column, group and summary
' types; no registry serves Telerik here). Written for this project from its callers in src/.
' The grid is a DataGridView in virtual mode showing the rows in group order, a caption row per
' group, summary rows and the colours set by the RowFormatting handlers.
Imports System.Collections
Imports System.ComponentModel
Imports System.Data
Imports System.Globalization
Imports System.Text.RegularExpressions

Namespace Telerik.WinControls

    ''' <summary>
    ''' Telerik has further gradient styles, and it draws Linear as a gradient. This stub defines
    ''' only these two and never draws a gradient: a row's BackColor is painted as a solid fill
    ''' whatever GradientStyle is set.
    ''' </summary>
    Public Enum GradientStyles
        Linear
        Solid
    End Enum

    ''' <summary>
    ''' Telerik's ValueResetFlags has more members than Local. ResetValue in this stub ignores the
    ''' flag it is given.
    ''' </summary>
    Public Enum ValueResetFlags
        Local
    End Enum

End Namespace

Namespace Telerik.WinControls.Data

    ''' <summary>A group of items with one key, in the order the grid holds them.</summary>
    Public Class Group(Of T)
        Implements IEnumerable(Of T)
        Friend ReadOnly Items As New List(Of T)
        Public ReadOnly Property Key As Object
        Friend Sub New(key As Object)
            Me.Key = key
        End Sub
        Public ReadOnly Property ItemCount As Integer
            Get
                Return Items.Count
            End Get
        End Property
        Public Function GetEnumerator() As IEnumerator(Of T) Implements IEnumerable(Of T).GetEnumerator
            Return Items.GetEnumerator()
        End Function
        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return Items.GetEnumerator()
        End Function
    End Class

End Namespace

Namespace Telerik.WinControls.UI

    Public Enum GridViewAutoSizeColumnsMode
        None
        Fill
    End Enum

    Public Enum GridViewSelectionMode
        FullRowSelect
        CellSelect
    End Enum

    ''' <summary>
    ''' Only Sum and First are defined, while Telerik's enum offers further aggregates such as
    ''' Count, Min, Max and Avg. Summary in RadGridView treats every value other than First as Sum.
    ''' </summary>
    Public Enum GridAggregateFunction
        Sum
        First
    End Enum

    ''' <summary>Fill and text settings a formatting handler sets or resets.</summary>
    Public Class LightVisualElement
        Public Const BackColorProperty As String = "BackColor", GradientStyleProperty As String = "GradientStyle"
        Public Const DrawFillProperty As String = "DrawFill", DrawTextProperty As String = "DrawText"
        Public Property BackColor As Color = Color.Empty
        Public Property DrawFill As Boolean
        Public Property GradientStyle As GradientStyles = GradientStyles.Linear
        Public Property Text As String

        ''' <summary>
        ''' Telerik takes a RadProperty here, but this stub matches the property by name string. The
        ''' flags are ignored, and DrawTextProperty or any other name resets nothing.
        ''' </summary>
        Public Sub ResetValue(prop As String, flags As ValueResetFlags)
            If prop = BackColorProperty Then BackColor = Color.Empty
            If prop = GradientStyleProperty Then GradientStyle = GradientStyles.Linear
            If prop = DrawFillProperty Then DrawFill = False
        End Sub
    End Class

    Public Class GridRowElement
        Inherits LightVisualElement
        Public Property RowInfo As GridViewRowInfo
    End Class

    Public Class GridCellElement
        Inherits LightVisualElement
    End Class

    ''' <summary>A cell's own fill; it is drawn over the row's colour while CustomizeFill is set.</summary>
    Public Class GridViewCellStyle
        Inherits LightVisualElement
        Public Property CustomizeFill As Boolean
            Get
                Return DrawFill
            End Get
            Set(value As Boolean)
                DrawFill = value
            End Set
        End Property
    End Class

    Public Class GridViewCellEventArgs
        Inherits EventArgs
        Friend Sub New(cell As GridViewCellInfo)
            Row = cell.RowInfo
            Column = cell.ColumnInfo
            Value = cell.Value
            RowIndex = cell.RowInfo.Index
        End Sub
        Public ReadOnly Property Row As GridViewRowInfo
        Public ReadOnly Property Column As GridViewDataColumn
        Public ReadOnly Property Value As Object
        Public ReadOnly Property RowIndex As Integer
    End Class

    Public Class RowFormattingEventArgs
        Inherits EventArgs
        Friend Sub New(element As GridRowElement)
            RowElement = element
        End Sub
        Public ReadOnly Property RowElement As GridRowElement
    End Class

    ''' <summary>
    ''' RadGridView in this stub declares no CellFormatting event, so these arguments are never
    ''' created or filled. Telerik raises CellFormatting for each visible cell.
    ''' </summary>
    Public Class CellFormattingEventArgs
        Inherits EventArgs
        Public Property CellElement As GridCellElement
        Public Property Column As GridViewDataColumn
        Public Property Row As GridViewRowInfo
    End Class

    ''' <summary>Raised once for each group; FormatString is the caption shown, formatted with Value.</summary>
    Public Class GroupSummaryEvaluationEventArgs
        Inherits EventArgs
        Friend Sub New(item As GridViewSummaryItem, value As Object, group As DataGroup, format As String)
            SummaryItem = item
            Me.Value = value
            Me.Group = group
            FormatString = format
        End Sub
        Public ReadOnly Property SummaryItem As GridViewSummaryItem
        Public ReadOnly Property Value As Object
        Public ReadOnly Property Group As Telerik.WinControls.Data.Group(Of GridViewRowInfo)
        Public Property FormatString As String
    End Class

    ''' <summary>A column; Name addresses it, FieldName is the bound field, Expression makes it calculated.</summary>
    Public MustInherit Class GridViewDataColumn
        Friend Owner As RadGridView
        Private expr As String = ""
        Public Property Name As String = ""
        Public Property HeaderText As String = ""
        Public Property FieldName As String = ""
        Public Property IsVisible As Boolean = True
        Public Property [ReadOnly] As Boolean
        Public Property Width As Integer = 100
        ''' <summary>A composite format such as "{0:C}".</summary>
        Public Property FormatString As String = ""
        Public Property FormatInfo As CultureInfo
        Public Property NullValue As Object
        ''' <summary>A DataColumn expression over other columns' Names, e.g. "A * B".</summary>
        Public Property Expression As String
            Get
                Return expr
            End Get
            Set(value As String)
                expr = If(value, "")
                If Owner IsNot Nothing Then Owner.OnColumnsChanged()
            End Set
        End Property
        Public ReadOnly Property Index As Integer
            Get
                Return If(Owner Is Nothing, -1, Owner.Columns.IndexOf(Me))
            End Get
        End Property

        Friend Function Caption() As String
            Return If(HeaderText = "", Name, HeaderText)
        End Function

        Friend Function Format(value As Object) As String
            If value Is Nothing OrElse IsDBNull(value) Then value = NullValue
            If value Is Nothing Then Return ""
            Dim culture As IFormatProvider = If(FormatInfo, CultureInfo.CurrentCulture)
            If FormatString <> "" Then Return String.Format(culture, FormatString, value)
            Return Convert.ToString(value, culture)
        End Function
    End Class

    Public Class GridViewTextBoxColumn
        Inherits GridViewDataColumn
    End Class

    Public Class GridViewDecimalColumn
        Inherits GridViewDataColumn
        ''' <summary>
        ''' Kept but never read in this stub, so it changes neither display nor editing. Display
        ''' follows FormatString only, whereas in Telerik DecimalPlaces sets the decimals of the
        ''' column's editor.
        ''' </summary>
        Public Property DecimalPlaces As Integer = 2
    End Class

    Public Class GridViewColumnCollection
        Inherits System.Collections.ObjectModel.Collection(Of GridViewDataColumn)
        Private ReadOnly grid As RadGridView
        Friend Sub New(grid As RadGridView)
            Me.grid = grid
        End Sub
        Default Public Overloads ReadOnly Property Item(name As String) As GridViewDataColumn
            Get
                Return Me.FirstOrDefault(Function(c) c.Name = name)
            End Get
        End Property
        Public Sub AddRange(ParamArray columns() As GridViewDataColumn)
            For Each c In columns
                Add(c)
            Next
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, item As GridViewDataColumn)
            item.Owner = grid
            MyBase.InsertItem(index, item)
            grid.OnColumnsChanged()
        End Sub
    End Class

    ''' <summary>MasterTemplate: the columns and the grid-wide settings.</summary>
    Public Class GridViewTemplate
        Friend Sub New(grid As RadGridView)
            Columns = New GridViewColumnCollection(grid)
        End Sub
        Public ReadOnly Property Columns As GridViewColumnCollection
        Public Property AutoGenerateColumns As Boolean = True
        ''' <summary>
        ''' Read only when the grid is bound to an IBindingList. An unbound grid shows no new-row
        ''' line here, unlike Telerik, where unbound grids also get one.
        ''' </summary>
        Public Property AllowAddNewRow As Boolean = True
        ''' <summary>
        ''' AllowDeleteRow and EnableGrouping are stored but not read in this stub, so the user can
        ''' neither delete a row nor group by dragging a column. Telerik enables both through these
        ''' settings.
        ''' </summary>
        Public Property AllowDeleteRow As Boolean = True
        Public Property EnableGrouping As Boolean = True
        ''' <summary>Whether groups made by the next grouping start expanded.</summary>
        Public Property AutoExpandGroups As Boolean
        ''' <summary>Shows the SummaryRowsTop over all rows at the top of the grid.</summary>
        Public Property ShowTotals As Boolean
        Public Property AutoSizeColumnsMode As GridViewAutoSizeColumnsMode
    End Class

    ''' <summary>One data row: a DataRowView of the bound list, or its own values when unbound.</summary>
    Public Class GridViewRowInfo
        Friend ReadOnly Grid As RadGridView
        Friend Item As Object
        Friend ReadOnly Values As New Dictionary(Of GridViewDataColumn, Object)
        Friend ReadOnly CellInfos As New Dictionary(Of GridViewDataColumn, GridViewCellInfo)
        Friend Sub New(grid As RadGridView, item As Object)
            Me.Grid = grid
            Me.Item = item
        End Sub
        Public ReadOnly Property Cells(name As String) As GridViewCellInfo
            Get
                Dim col = Grid.Columns(name)
                If col Is Nothing Then Throw New ArgumentException("No column named " & name)
                Return Cell(col)
            End Get
        End Property
        Public ReadOnly Property Cells(index As Integer) As GridViewCellInfo
            Get
                Return Cell(Grid.Columns(index))
            End Get
        End Property
        Public ReadOnly Property DataBoundItem As Object
            Get
                Return Item
            End Get
        End Property
        ''' <summary>Position in Rows (the bound list's order).</summary>
        Public ReadOnly Property Index As Integer
            Get
                Return Grid.RowList.IndexOf(Me)
            End Get
        End Property
        Friend Function Cell(col As GridViewDataColumn) As GridViewCellInfo
            Dim c As GridViewCellInfo = Nothing
            If Not CellInfos.TryGetValue(col, c) Then
                c = New GridViewCellInfo(Me, col)
                CellInfos.Add(col, c)
            End If
            Return c
        End Function
    End Class

    Public Class GridViewCellInfo
        Friend Sub New(row As GridViewRowInfo, col As GridViewDataColumn)
            RowInfo = row
            ColumnInfo = col
        End Sub
        Public ReadOnly Property RowInfo As GridViewRowInfo
        Public ReadOnly Property ColumnInfo As GridViewDataColumn
        ''' <summary>Reads or writes the bound row; a write that changes it raises CellValueChanged.</summary>
        Public Property Value As Object
            Get
                Return RowInfo.Grid.GetValue(RowInfo, ColumnInfo)
            End Get
            Set(value As Object)
                RowInfo.Grid.SetValue(Me, value)
            End Set
        End Property
        Public ReadOnly Property Style As New GridViewCellStyle()
        Public Property IsSelected As Boolean
            Get
                Return RowInfo.Grid.IsCellSelected(RowInfo, ColumnInfo)
            End Get
            Set(value As Boolean)
                RowInfo.Grid.SelectCell(RowInfo, ColumnInfo, value)
            End Set
        End Property
        ''' <summary>Values written through Value are stored at once, so there is no edit to open or close.</summary>
        Public Function BeginEdit() As Boolean
            Return True
        End Function
        Public Function EndEdit() As Boolean
            Return True
        End Function
    End Class

    ''' <summary>
    ''' Offers only Count, the index and Add. Unlike Telerik's row collection, it cannot be
    ''' enumerated with For Each and has no Remove, Insert or Clear.
    ''' </summary>
    Public Class GridViewRowCollection
        Private ReadOnly grid As RadGridView
        Friend Sub New(grid As RadGridView)
            Me.grid = grid
        End Sub
        Public ReadOnly Property Count As Integer
            Get
                Return grid.RowList.Count
            End Get
        End Property
        Default Public ReadOnly Property Item(index As Integer) As GridViewRowInfo
            Get
                Return grid.RowList(index)
            End Get
        End Property
        ''' <summary>Adds a row with values in column order; a bound grid adds it to the bound table.</summary>
        Public Function Add(ParamArray values() As Object) As GridViewRowInfo
            Return grid.AddRow(values)
        End Function
    End Class

    ''' <summary>Parses "Caption Group By FIELD".</summary>
    Public Class GridGroupByExpression
        ''' <summary>
        ''' Text before "Group By" is taken whole as the caption instead of being parsed as
        ''' Telerik's select list with its "as" and "format" clauses. Text that does not match the
        ''' pattern leaves both Field and Caption empty.
        ''' </summary>
        Public Sub New(expression As String)
            Dim m = Regex.Match(expression, "^(.*?)\s*group\s+by\s+(.+)$", RegexOptions.IgnoreCase)
            Field = m.Groups(2).Value.Trim()
            Caption = m.Groups(1).Value.Trim()
            If Caption = "" Then Caption = Field
        End Sub
        Public ReadOnly Property Field As String
        Public ReadOnly Property Caption As String
    End Class

    ''' <summary>
    ''' Only InsertItem and ClearItems regroup the grid. Removing or replacing a single descriptor
    ''' leaves the old groups on screen until something else marks them dirty, whereas Telerik
    ''' regroups on any change.
    ''' </summary>
    Public Class GroupDescriptorCollection
        Inherits System.Collections.ObjectModel.Collection(Of GridGroupByExpression)
        Private ReadOnly grid As RadGridView
        Friend Sub New(grid As RadGridView)
            Me.grid = grid
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, item As GridGroupByExpression)
            MyBase.InsertItem(index, item)
            grid.OnGroupingChanged()
        End Sub
        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            grid.OnGroupingChanged()
        End Sub
    End Class

    Public Class DataGroup
        Inherits Telerik.WinControls.Data.Group(Of GridViewRowInfo)
        Private ReadOnly grid As RadGridView
        Friend Caption As String
        Friend Sub New(grid As RadGridView, key As Object)
            MyBase.New(key)
            Me.grid = grid
        End Sub
        Public Property IsExpanded As Boolean
        Public Sub Expand()
            IsExpanded = True
            grid.ScheduleRefresh()
        End Sub
        Public Sub Collapse()
            IsExpanded = False
            grid.ScheduleRefresh()
        End Sub
    End Class

    Public Class GridViewSummaryItem
        Public Sub New(name As String, formatString As String, aggregate As GridAggregateFunction)
            Me.Name = name
            Me.FormatString = formatString
            Me.Aggregate = aggregate
        End Sub
        Public Property Name As String
        Public Property FormatString As String
        Public Property Aggregate As GridAggregateFunction
    End Class

    Public Class GridViewSummaryRowItem
        Inherits List(Of GridViewSummaryItem)
        Public Sub New(items() As GridViewSummaryItem)
            MyBase.New(items)
        End Sub
    End Class

    Public Class GridViewSummaryRowCollection
        Inherits System.Collections.ObjectModel.Collection(Of GridViewSummaryRowItem)
        Private ReadOnly grid As RadGridView
        Friend Sub New(grid As RadGridView)
            Me.grid = grid
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, item As GridViewSummaryRowItem)
            MyBase.InsertItem(index, item)
            grid.ScheduleRefresh()
        End Sub
    End Class

    Public Class GridNavigator
        Private ReadOnly grid As RadGridView
        Friend Sub New(grid As RadGridView)
            Me.grid = grid
        End Sub
        Public Sub SelectRow(row As GridViewRowInfo)
            grid.SelectRow(row)
        End Sub
        Public Sub SelectFirstRow()
            Dim rows = grid.RowsInGroupOrder()
            If rows.Count > 0 Then grid.SelectRow(rows(0))
        End Sub
        Public Sub SelectLastRow()
            Dim rows = grid.RowsInGroupOrder()
            If rows.Count > 0 Then grid.SelectRow(rows(rows.Count - 1))
        End Sub
        Public Sub SelectNextRow(steps As Integer)
            Dim rows = grid.RowsInGroupOrder(), i = rows.IndexOf(grid.CurrentRow)
            If rows.Count > 0 Then grid.SelectRow(rows(If(i < 0, 0, Math.Max(0, Math.Min(rows.Count - 1, i + steps)))))
        End Sub
        Public Sub SelectPreviousRow(steps As Integer)
            SelectNextRow(-steps)
        End Sub
    End Class

    Public Class GridTableElement
        Private ReadOnly grid As RadGridView
        Friend Sub New(grid As RadGridView)
            Me.grid = grid
        End Sub
        ''' <summary>Scrolls so that Rows(rowIndex) is at the top.</summary>
        Public Sub ScrollToRow(rowIndex As Integer)
            grid.ScrollToRow(rowIndex)
        End Sub
    End Class

    ''' <summary>One line on screen: a data row, a group caption or a summary row.</summary>
    Friend Class GridLine
        Public Row As GridViewRowInfo
        Public Group As DataGroup
        Public Texts As Dictionary(Of GridViewDataColumn, String)
    End Class

    Public Class RadGridView
        Inherits RadControl

        Private ReadOnly view As New DataGridView()
        Private ReadOnly timer As New Timer() With {.Interval = 100}
        Private ReadOnly boldFont As Font
        Private source As Object, boundList As IList, columnsGenerated As Boolean
        Private ReadOnly dataRows As New List(Of GridViewRowInfo)
        Private ReadOnly rowMap As New Dictionary(Of Object, GridViewRowInfo)
        Private ReadOnly groupList As New List(Of DataGroup)
        Private lines As New List(Of GridLine)
        Private lineOf As New Dictionary(Of GridViewRowInfo, Integer)
        Private rowsDirty, groupsDirty, captionsDirty, refreshing, building As Boolean, shownColumns As String
        Private calcTable As DataTable
        Private newRow As GridViewRowInfo

        Public Event CellValueChanged(sender As Object, e As GridViewCellEventArgs)
        Public Event RowFormatting(sender As Object, e As RowFormattingEventArgs)
        Public Event GroupSummaryEvaluate(sender As Object, e As GroupSummaryEvaluationEventArgs)

        Public Sub New()
            MasterTemplate = New GridViewTemplate(Me)
            Rows = New GridViewRowCollection(Me)
            GroupDescriptors = New GroupDescriptorCollection(Me)
            SummaryRowsTop = New GridViewSummaryRowCollection(Me)
            GridNavigator = New GridNavigator(Me)
            TableElement = New GridTableElement(Me)
            boldFont = New Font(Font, FontStyle.Bold)
            With view
                .Dock = DockStyle.Fill
                .VirtualMode = True
                .RowHeadersVisible = False
                .AllowUserToAddRows = False
                .AllowUserToDeleteRows = False
                .AllowUserToResizeRows = False
                .MultiSelect = False
                .SelectionMode = DataGridViewSelectionMode.FullRowSelect
                .BackgroundColor = SystemColors.Window
            End With
            AddHandler view.CellValueNeeded, AddressOf OnCellValueNeeded
            AddHandler view.CellValuePushed, AddressOf OnCellValuePushed
            AddHandler view.CellFormatting, AddressOf OnCellFormatting
            AddHandler view.CellPainting, AddressOf OnCellPainting
            AddHandler view.CellClick, AddressOf OnCellClick
            AddHandler view.CellBeginEdit, Sub(s, e) e.Cancel = lines(e.RowIndex).Row Is Nothing
            AddHandler view.CurrentCellChanged, AddressOf OnCurrentCellChanged
            ' Mono's grid refuses empty text for a number; Telerik's stores a null, as here, and ends
            ' the edit first, so that the empty text is not stored again when the current cell moves.
            AddHandler view.DataError, Sub(s, e)
                                           e.Cancel = True
                                           If Convert.ToString(view(e.ColumnIndex, e.RowIndex).EditedFormattedValue) <> "" Then Return
                                           view.CancelEdit()
                                           OnCellValuePushed(view, New DataGridViewCellValueEventArgs(e.ColumnIndex, e.RowIndex))
                                       End Sub
            AddHandler view.Leave, Sub(s, e) CommitNewRow()
            AddHandler timer.Tick, Sub(s, e)
                                       timer.Stop()
                                       RefreshView()
                                   End Sub
            Controls.Add(view)
        End Sub

        Public ReadOnly Property MasterTemplate As GridViewTemplate
        Public ReadOnly Property Rows As GridViewRowCollection
        Public ReadOnly Property GroupDescriptors As GroupDescriptorCollection
        Public ReadOnly Property SummaryRowsTop As GridViewSummaryRowCollection
        Public ReadOnly Property GridNavigator As GridNavigator
        Public ReadOnly Property TableElement As GridTableElement
        ''' <summary>
        ''' Read-only in this stub, whereas Telerik's CurrentRow can be assigned. Here a row becomes
        ''' current through GridNavigator, a cell's IsSelected, or the user moving the current cell.
        ''' </summary>
        Public ReadOnly Property CurrentRow As GridViewRowInfo

        Public ReadOnly Property Columns As GridViewColumnCollection
            Get
                Return MasterTemplate.Columns
            End Get
        End Property

        Public ReadOnly Property RowCount As Integer
            Get
                Return Rows.Count
            End Get
        End Property

        ''' <summary>The groups of the current grouping, ordered by key.</summary>
        Public ReadOnly Property Groups As IList(Of DataGroup)
            Get
                EnsureGroups()
                Return groupList.AsReadOnly()
            End Get
        End Property

        Public Property [ReadOnly] As Boolean

        Public Property SelectionMode As GridViewSelectionMode

        ''' <summary>A BindingSource (or other list) whose rows the grid shows and follows.</summary>
        Public Property DataSource As Object
            Get
                Return source
            End Get
            Set(value As Object)
                Dim old = TryCast(boundList, IBindingList)
                If old IsNot Nothing Then RemoveHandler old.ListChanged, AddressOf OnListChanged
                source = value
                boundList = If(value Is Nothing, Nothing, TryCast(ListBindingHelper.GetList(value), IList))
                Dim bl = TryCast(boundList, IBindingList)
                If bl IsNot Nothing Then AddHandler bl.ListChanged, AddressOf OnListChanged
                dataRows.Clear()
                rowMap.Clear()
                columnsGenerated = False
                rowsDirty = True
                groupsDirty = True
                ScheduleRefresh()
            End Set
        End Property

        Public Sub ClearSelection()
            view.ClearSelection()
        End Sub

        ' ---- rows and values ----

        Friend ReadOnly Property RowList As List(Of GridViewRowInfo)
            Get
                EnsureRows()
                Return dataRows
            End Get
        End Property

        Private Sub OnListChanged(sender As Object, e As ListChangedEventArgs)
            If e.ListChangedType <> ListChangedType.ItemChanged Then rowsDirty = True
            groupsDirty = True
            ScheduleRefresh()
        End Sub

        Private Sub EnsureRows()
            If boundList Is Nothing OrElse Not rowsDirty Then Return
            rowsDirty = False
            GenerateColumns()
            Dim old = New Dictionary(Of Object, GridViewRowInfo)(rowMap)
            dataRows.Clear()
            rowMap.Clear()
            For i = 0 To boundList.Count - 1
                Dim item = boundList(i)
                Dim drv = TryCast(item, DataRowView)
                Dim key = If(drv Is Nothing, item, drv.Row)
                Dim r As GridViewRowInfo = Nothing
                If old.TryGetValue(key, r) Then r.Item = item Else r = New GridViewRowInfo(Me, item)
                dataRows.Add(r)
                rowMap(key) = r
            Next
        End Sub

        Private Sub GenerateColumns()
            If columnsGenerated OrElse Not MasterTemplate.AutoGenerateColumns Then Return
            Dim props = ListBindingHelper.GetListItemProperties(source)
            If props.Count = 0 Then Return
            columnsGenerated = True
            For Each p As PropertyDescriptor In props
                If Columns.Any(Function(c) c.FieldName = p.Name) Then Continue For
                Dim t = If(Nullable.GetUnderlyingType(p.PropertyType), p.PropertyType)
                Dim col As GridViewDataColumn = If(t Is GetType(Decimal) OrElse t Is GetType(Double) OrElse t Is GetType(Single), New GridViewDecimalColumn(), New GridViewTextBoxColumn())
                col.Name = p.Name
                col.FieldName = p.Name
                col.HeaderText = p.Name
                Columns.Add(col)
            Next
        End Sub

        Private Function BoundRow(row As GridViewRowInfo, col As GridViewDataColumn) As DataRow
            Dim drv = TryCast(row.Item, DataRowView)
            ' A row that a refill has just removed shows nothing until the grid catches up.
            If drv IsNot Nothing AndAlso drv.Row.RowState <> DataRowState.Detached AndAlso drv.Row.Table.Columns.Contains(col.FieldName) Then Return drv.Row
            Return Nothing
        End Function

        Private Function RawValue(row As GridViewRowInfo, col As GridViewDataColumn) As Object
            If BoundRow(row, col) IsNot Nothing Then Return CType(row.Item, DataRowView)(col.FieldName)
            Dim v As Object = Nothing
            row.Values.TryGetValue(col, v)
            Return v
        End Function

        Friend Function GetValue(row As GridViewRowInfo, col As GridViewDataColumn) As Object
            If col.Expression = "" Then Return RawValue(row, col)
            ' Calculated: one row of a private table whose columns carry the expressions.
            If calcTable Is Nothing Then
                calcTable = New DataTable()
                For Each c In Columns
                    calcTable.Columns.Add(c.Name, GetType(Object))
                Next
                For Each c In Columns
                    If c.Expression <> "" Then calcTable.Columns(c.Name).Expression = c.Expression
                Next
                calcTable.Rows.Add(calcTable.NewRow())
            End If
            Dim calcRow = calcTable.Rows(0)
            For Each c In Columns
                If c.Expression = "" Then calcRow(c.Name) = If(RawValue(row, c), DBNull.Value)
            Next
            ' A result with an empty operand is null (Nothing), as for a cell never given a value.
            Return If(IsDBNull(calcRow(col.Name)), Nothing, calcRow(col.Name))
        End Function

        Friend Sub SetValue(cell As GridViewCellInfo, value As Object)
            Dim row = cell.RowInfo, col = cell.ColumnInfo
            Dim old = GetValue(row, col)
            Dim dr = BoundRow(row, col)
            If dr IsNot Nothing Then
                dr(col.FieldName) = ToColumnValue(dr.Table.Columns(col.FieldName), value)
            Else
                row.Values(col) = value
            End If
            If Object.Equals(old, GetValue(row, col)) Then Return
            groupsDirty = True
            ScheduleRefresh()
            RaiseEvent CellValueChanged(Me, New GridViewCellEventArgs(cell))
        End Sub

        Private Shared Function ToColumnValue(dc As DataColumn, value As Object) As Object
            If value Is Nothing OrElse (TypeOf value Is String AndAlso CStr(value) = "" AndAlso dc.DataType IsNot GetType(String)) Then Return DBNull.Value
            Return value
        End Function

        Friend Function AddRow(values() As Object) As GridViewRowInfo
            Dim dv = TryCast(boundList, DataView)
            If TypeOf boundList Is BindingSource Then dv = TryCast(CType(boundList, BindingSource).List, DataView)
            If dv IsNot Nothing Then
                Dim t = dv.Table, dr = t.NewRow()
                For i = 0 To Math.Min(values.Length, Columns.Count) - 1
                    Dim c = Columns(i)
                    If c.Expression = "" AndAlso t.Columns.Contains(c.FieldName) Then dr(c.FieldName) = ToColumnValue(t.Columns(c.FieldName), values(i))
                Next
                t.Rows.Add(dr)
                ' The list picks the row up on its next rebuild, which reuses this row info.
                Dim r As New GridViewRowInfo(Me, Nothing)
                rowMap(dr) = r
                Return r
            End If
            Dim row As New GridViewRowInfo(Me, Nothing)
            For i = 0 To Math.Min(values.Length, Columns.Count) - 1
                row.Values(Columns(i)) = values(i)
            Next
            dataRows.Add(row)
            groupsDirty = True
            ScheduleRefresh()
            Return row
        End Function

        ' ---- grouping and summaries ----

        Friend Sub OnGroupingChanged()
            groupList.Clear()
            groupsDirty = True
            RefreshView()
        End Sub

        Friend Sub OnColumnsChanged()
            calcTable = Nothing
            ScheduleRefresh()
        End Sub

        Private Sub EnsureGroups()
            EnsureRows()
            If Not groupsDirty Then Return
            groupsDirty = False
            Dim expanded = groupList.ToDictionary(Function(g) g.Key, Function(g) g.IsExpanded)
            groupList.Clear()
            If GroupDescriptors.Count = 0 Then Return
            ' Only the first descriptor is used, so the grid here shows one level of groups.
            ' Telerik nests a level of groups for each descriptor.
            Dim field = GroupDescriptors(0).Field
            Dim col = If(Columns(field), Columns.FirstOrDefault(Function(c) c.FieldName = field))
            Dim byKey As New Dictionary(Of Object, DataGroup)
            For Each r In dataRows
                Dim k = If(GetValue(r, col), DBNull.Value)
                Dim g As DataGroup = Nothing
                If Not byKey.TryGetValue(k, g) Then
                    g = New DataGroup(Me, k)
                    g.IsExpanded = If(expanded.ContainsKey(k), expanded(k), MasterTemplate.AutoExpandGroups)
                    byKey.Add(k, g)
                    groupList.Add(g)
                End If
                g.Items.Add(r)
            Next
            groupList.Sort(Function(a, b)
                               If IsDBNull(a.Key) OrElse IsDBNull(b.Key) Then Return IsDBNull(b.Key).CompareTo(IsDBNull(a.Key))
                               Return Comparer.Default.Compare(a.Key, b.Key)
                           End Function)
            captionsDirty = True
        End Sub

        Friend Function RowsInGroupOrder() As List(Of GridViewRowInfo)
            EnsureGroups()
            If groupList.Count = 0 Then Return New List(Of GridViewRowInfo)(dataRows)
            Return groupList.SelectMany(Function(g) g.Items).ToList()
        End Function

        ''' <summary>Raises GroupSummaryEvaluate once per group when the groups were rebuilt, then redraws.</summary>
        Friend Sub RefreshView()
            If refreshing Then
                ScheduleRefresh()
                Return
            End If
            refreshing = True
            Try
                EnsureGroups()
                If captionsDirty AndAlso GroupDescriptors.Count > 0 Then
                    captionsDirty = False
                    Dim field = GroupDescriptors(0).Field, caption = GroupDescriptors(0).Caption
                    For Each g In groupList.ToList()
                        Dim e As New GroupSummaryEvaluationEventArgs(New GridViewSummaryItem(field, caption & ": {0}", GridAggregateFunction.First), g.Key, g, caption & ": {0}")
                        RaiseEvent GroupSummaryEvaluate(Me, e)
                        Try
                            g.Caption = String.Format(e.FormatString, g.Key)
                        Catch ex As FormatException
                            g.Caption = e.FormatString
                        End Try
                    Next
                End If
                BuildView()
            Finally
                refreshing = False
            End Try
        End Sub

        ''' <summary>The lines shown (allRows: as exported, with every group's rows).</summary>
        Friend Function GridLines(allRows As Boolean) As List(Of GridLine)
            EnsureGroups()
            Dim result As New List(Of GridLine)
            If MasterTemplate.ShowTotals Then
                For Each s In SummaryRowsTop
                    result.Add(Summary(s, dataRows))
                Next
            End If
            If groupList.Count = 0 Then
                result.AddRange(dataRows.Select(Function(r) New GridLine With {.Row = r}))
                Return result
            End If
            For Each g In groupList
                result.Add(New GridLine With {.Group = g})
                If Not (g.IsExpanded OrElse allRows) Then Continue For
                For Each s In SummaryRowsTop
                    result.Add(Summary(s, g.Items))
                Next
                result.AddRange(g.Items.Select(Function(r) New GridLine With {.Row = r}))
            Next
            Return result
        End Function

        Private Function Summary(items As GridViewSummaryRowItem, rows As List(Of GridViewRowInfo)) As GridLine
            Dim line As New GridLine With {.Texts = New Dictionary(Of GridViewDataColumn, String)}
            For Each item In items
                Dim col = Columns(item.Name)
                If col Is Nothing OrElse rows.Count = 0 Then Continue For
                Dim value As Object
                If item.Aggregate = GridAggregateFunction.First Then
                    value = GetValue(rows(0), col)
                Else
                    value = rows.Select(Function(r) GetValue(r, col)).Where(Function(v) v IsNot Nothing AndAlso Not IsDBNull(v)).Sum(Function(v) Convert.ToDouble(v))
                End If
                line.Texts(col) = String.Format(If(col.FormatInfo, CultureInfo.CurrentCulture), item.FormatString, value)
            Next
            Return line
        End Function

        ' ---- display ----

        Friend Sub ScheduleRefresh()
            If IsHandleCreated Then timer.Start()
        End Sub

        Protected Overrides Sub OnHandleCreated(e As EventArgs)
            MyBase.OnHandleCreated(e)
            ScheduleRefresh()
        End Sub

        Private Sub BuildView()
            building = True
            Try
                view.ReadOnly = [ReadOnly]
                view.SelectionMode = If(SelectionMode = GridViewSelectionMode.CellSelect, DataGridViewSelectionMode.CellSelect, DataGridViewSelectionMode.FullRowSelect)
                view.AutoSizeColumnsMode = If(MasterTemplate.AutoSizeColumnsMode = GridViewAutoSizeColumnsMode.Fill, DataGridViewAutoSizeColumnsMode.Fill, DataGridViewAutoSizeColumnsMode.None)
                Dim shape = String.Join("|", Columns.Select(Function(c) String.Join(";", c.Name, c.Caption(), c.IsVisible, c.ReadOnly, c.Width, c.Expression)))
                Dim newLines = GridLines(False)
                ' The new-row line at the bottom, where a user types a row to add.
                If MasterTemplate.AllowAddNewRow AndAlso Not [ReadOnly] AndAlso TypeOf boundList Is IBindingList Then
                    If newRow Is Nothing Then newRow = New GridViewRowInfo(Me, Nothing)
                    newLines.Add(New GridLine With {.Row = newRow})
                End If
                ' The current cell is let go before rows or columns change under it.
                If (shape <> shownColumns OrElse newLines.Count <> view.RowCount) AndAlso view.CurrentCell IsNot Nothing Then view.CurrentCell = Nothing
                lines = newLines
                If shape <> shownColumns Then
                    shownColumns = shape
                    view.RowCount = 0
                    view.Columns.Clear()
                    For Each c In Columns
                        view.Columns.Add(New DataGridViewTextBoxColumn With {.Name = c.Name, .HeaderText = c.Caption(), .Visible = c.IsVisible,
                            .ReadOnly = c.ReadOnly OrElse c.Expression <> "", .Width = Math.Max(c.Width, 5), .FillWeight = Math.Max(c.Width, 1),
                            .SortMode = DataGridViewColumnSortMode.NotSortable})
                    Next
                End If
                lineOf = New Dictionary(Of GridViewRowInfo, Integer)
                For i = 0 To lines.Count - 1
                    If lines(i).Row IsNot Nothing Then lineOf(lines(i).Row) = i
                Next
                Dim count = If(view.Columns.Count = 0, 0, lines.Count)
                If view.RowCount <> count Then view.RowCount = count
                view.Invalidate()
                If CurrentRow IsNot Nothing AndAlso lineOf.ContainsKey(CurrentRow) Then ShowCell(CurrentRow, Nothing, True) Else view.ClearSelection()
            Finally
                building = False
            End Try
        End Sub

        Private Sub OnCellValueNeeded(sender As Object, e As DataGridViewCellValueEventArgs)
            If e.RowIndex >= lines.Count Then Return
            Dim line = lines(e.RowIndex), col = Columns(e.ColumnIndex)
            If line.Row IsNot Nothing Then
                e.Value = GetValue(line.Row, col)
            ElseIf line.Texts IsNot Nothing AndAlso line.Texts.ContainsKey(col) Then
                e.Value = line.Texts(col)
            End If
        End Sub

        Private Sub OnCellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs)
            If e.RowIndex < 0 OrElse e.RowIndex >= lines.Count Then Return
            Dim line = lines(e.RowIndex)
            If line.Row Is Nothing Then
                e.CellStyle.BackColor = SystemColors.ControlLight
                e.CellStyle.Font = boldFont
                Return
            End If
            Dim col = Columns(e.ColumnIndex)
            e.Value = col.Format(e.Value)
            e.FormattingApplied = True
            ' A new element is made for every cell, so one handler call never sees what it set for
            ' another row. Telerik recycles row elements, which is why handlers there must reset
            ' the values they set.
            Dim element As New GridRowElement With {.RowInfo = line.Row}
            RaiseEvent RowFormatting(Me, New RowFormattingEventArgs(element))
            ' Only BackColor with DrawFill is used. GradientStyle and Text set by a handler have
            ' no effect in this stub, unlike Telerik.
            If element.DrawFill AndAlso Not element.BackColor.IsEmpty Then e.CellStyle.BackColor = element.BackColor
            Dim cell As GridViewCellInfo = Nothing
            If line.Row.CellInfos.TryGetValue(col, cell) AndAlso cell.Style.CustomizeFill AndAlso Not cell.Style.BackColor.IsEmpty Then
                e.CellStyle.BackColor = cell.Style.BackColor
            End If
        End Sub

        ' A group caption runs across the whole row: each cell draws its slice of it.
        Private Sub OnCellPainting(sender As Object, e As DataGridViewCellPaintingEventArgs)
            If e.RowIndex < 0 OrElse e.RowIndex >= lines.Count OrElse lines(e.RowIndex).Group Is Nothing Then Return
            Dim g = lines(e.RowIndex).Group
            Using back As New SolidBrush(SystemColors.ControlLight)
                e.Graphics.FillRectangle(back, e.CellBounds)
            End Using
            e.Graphics.DrawLine(SystemPens.ControlDark, e.CellBounds.Left, e.CellBounds.Bottom - 1, e.CellBounds.Right, e.CellBounds.Bottom - 1)
            Dim state = e.Graphics.Save()
            e.Graphics.SetClip(e.CellBounds, Drawing2D.CombineMode.Intersect)
            Dim x = If(view.RowHeadersVisible, view.RowHeadersWidth, 0) - view.HorizontalScrollingOffset + 4
            Dim text = If(g.IsExpanded, "- ", "+ ") & If(g.Caption, Convert.ToString(g.Key))
            e.Graphics.DrawString(text, boldFont, SystemBrushes.ControlText, x, e.CellBounds.Top + (e.CellBounds.Height - boldFont.Height) \ 2)
            e.Graphics.Restore(state)
            e.Handled = True
        End Sub

        Private Sub OnCellClick(sender As Object, e As DataGridViewCellEventArgs)
            If e.RowIndex < 0 OrElse e.RowIndex >= lines.Count OrElse lines(e.RowIndex).Group Is Nothing Then Return
            Dim g = lines(e.RowIndex).Group
            If g.IsExpanded Then g.Collapse() Else g.Expand()
        End Sub

        ' A user's edit writes the bound row (and raises CellValueChanged); text that does not
        ' convert to the field's type, or an empty cell in a field that takes no null, is dropped.
        Private Sub OnCellValuePushed(sender As Object, e As DataGridViewCellValueEventArgs)
            Dim row = lines(e.RowIndex).Row
            If row Is Nothing Then Return
            Try
                row.Cell(Columns(e.ColumnIndex)).Value = e.Value
            Catch ex As Exception When TypeOf ex Is FormatException OrElse TypeOf ex Is ArgumentException OrElse TypeOf ex Is InvalidCastException OrElse TypeOf ex Is NoNullAllowedException
            End Try
        End Sub

        ''' <summary>The values typed in the new-row line become a row of the bound list once the user leaves that line or the grid.</summary>
        Private Sub CommitNewRow()
            If newRow Is Nothing OrElse newRow.Values.Count = 0 Then Return
            Dim drv = CType(CType(boundList, IBindingList).AddNew(), DataRowView)
            For Each kv In newRow.Values.Where(Function(v) drv.Row.Table.Columns.Contains(v.Key.FieldName))
                Try
                    drv(kv.Key.FieldName) = ToColumnValue(drv.Row.Table.Columns(kv.Key.FieldName), kv.Value)
                Catch ex As Exception When TypeOf ex Is FormatException OrElse TypeOf ex Is ArgumentException OrElse TypeOf ex Is InvalidCastException
                End Try
            Next
            newRow.Values.Clear()
            drv.EndEdit()
        End Sub

        Private Sub OnCurrentCellChanged(sender As Object, e As EventArgs)
            If building OrElse view.CurrentCell Is Nothing OrElse view.CurrentCell.RowIndex >= lines.Count Then Return
            Dim row = lines(view.CurrentCell.RowIndex).Row
            If row IsNot newRow Then CommitNewRow()
            If row IsNot Nothing Then _CurrentRow = row
        End Sub

        ' ---- selection ----

        Friend Sub SelectRow(row As GridViewRowInfo)
            _CurrentRow = row
            ShowCell(row, Nothing, True)
        End Sub

        Friend Sub SelectCell(row As GridViewRowInfo, col As GridViewDataColumn, selected As Boolean)
            If selected Then _CurrentRow = row
            ShowCell(row, col, selected)
        End Sub

        Friend Function IsCellSelected(row As GridViewRowInfo, col As GridViewDataColumn) As Boolean
            Dim i As Integer
            Return lineOf.TryGetValue(row, i) AndAlso i < view.RowCount AndAlso view(col.Index, i).Selected
        End Function

        ''' <summary>Makes the row's line current (expanding its group) and selects it or the cell.</summary>
        Private Sub ShowCell(row As GridViewRowInfo, col As GridViewDataColumn, selected As Boolean)
            Dim i As Integer
            If Not lineOf.TryGetValue(row, i) Then
                Dim g = groupList.FirstOrDefault(Function(x) x.Items.Contains(row))
                If g Is Nothing OrElse g.IsExpanded Then Return
                g.IsExpanded = True
                BuildView()
                If Not lineOf.TryGetValue(row, i) Then Return
            End If
            If i >= view.RowCount Then Return
            view.SelectionMode = If(SelectionMode = GridViewSelectionMode.CellSelect, DataGridViewSelectionMode.CellSelect, DataGridViewSelectionMode.FullRowSelect)
            Dim c = If(col, Columns.FirstOrDefault(Function(x) x.IsVisible))
            If c Is Nothing OrElse Not c.IsVisible Then Return
            Dim wasBuilding = building
            building = True
            Try
                If selected AndAlso view.IsHandleCreated Then view.CurrentCell = view(c.Index, i)
                view(c.Index, i).Selected = selected
            Finally
                building = wasBuilding
            End Try
        End Sub

        Friend Sub ScrollToRow(rowIndex As Integer)
            Dim i As Integer
            If rowIndex < RowList.Count AndAlso lineOf.TryGetValue(dataRows(rowIndex), i) AndAlso i < view.RowCount AndAlso view.IsHandleCreated Then
                view.FirstDisplayedScrollingRowIndex = i
            End If
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then
                timer.Dispose()
                boldFont.Dispose()
            End If
            MyBase.Dispose(disposing)
        End Sub
    End Class

End Namespace
