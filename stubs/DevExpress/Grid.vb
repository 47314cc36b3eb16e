' Stand-in for DevExpress WinForms GridControl with its GridView and GridColumns: a DataGridView
' showing the rows of the DataTable in DataSource (kept up to date from the table's events) in the
' view's visible columns (by VisibleIndex) with their Caption and Width. Row handles are indexes
' into the table's non-deleted rows, the order the grid shows them in (sorting is off). Cells show
' display text (lookup columns their DisplayMember), button columns (RepositoryItemButtonEdit)
' raise the item's ButtonClick and Click, check columns show a check box. An editable view writes
' cell edits into the table and takes rows typed into its new-row line.
Namespace DevExpress.XtraGrid

    Public Class GridControl
        Inherits Control
        Implements ComponentModel.ISupportInitialize

        Friend ReadOnly Grid As New DataGridView With {
            .Dock = DockStyle.Fill, .AutoGenerateColumns = False, .SelectionMode = DataGridViewSelectionMode.FullRowSelect,
            .MultiSelect = False, .AllowUserToDeleteRows = False, .AllowUserToResizeRows = False,
            .AllowUserToOrderColumns = True, .BackgroundColor = SystemColors.Window, .RowHeadersWidth = 24}
        Friend InitCount As Integer
        Private _dataSource As Object
        Private _mainView As BaseView

        Public ReadOnly Property ViewCollection As New ItemCollection(Of BaseView)
        Public ReadOnly Property RepositoryItems As New ItemCollection(Of RepositoryItem)
        ''' <summary>
        ''' DataMember is stored but not read. Only a DataTable or a DataView in DataSource is
        ''' shown, while DevExpress also takes a DataSet with DataMember naming a table, and lists.
        ''' </summary>
        Public Property DataMember As String = ""
        Public Property MenuManager As Object

        Public Sub New()
            Controls.Add(Grid)
            AddHandler Grid.CellDoubleClick, Sub(s, e)
                                                 If e.RowIndex < 0 Then Return
                                                 If View IsNot Nothing Then View.FocusedRowHandle = e.RowIndex
                                                 OnDoubleClick(EventArgs.Empty)
                                             End Sub
            AddHandler Grid.DataError, Sub(s, e) e.ThrowException = False
            AddHandler Grid.Leave, Sub()
                                       Grid.EndEdit()
                                       View?.CommitTypedRows()
                                   End Sub
            AddHandler Grid.CellEndEdit, Sub() If IsHandleCreated Then BeginInvoke(New Action(Sub() View?.CommitTypedRows()))
            AddHandler Grid.CellValueChanged, Sub(s, e) View?.CellEdited(e)
            AddHandler Grid.CellContentClick, Sub(s, e) View?.CellClicked(e)
            AddHandler Grid.CellPainting, Sub(s, e) View?.PaintCell(e)
            AddHandler Grid.ColumnWidthChanged, Sub() View?.ReadLayout()
            AddHandler Grid.Resize, Sub() View?.ApplyWidths()
            AddHandler Grid.ColumnDisplayIndexChanged, Sub() View?.ReadLayout()
            AddHandler Grid.ColumnHeaderMouseClick, Sub(s, e) If e.Button = MouseButtons.Right Then View?.ShowColumnMenu()
        End Sub

        Private ReadOnly Property View As GridView
            Get
                Return TryCast(_mainView, GridView)
            End Get
        End Property

        Public Property DataSource As Object
            Get
                Return _dataSource
            End Get
            Set(value As Object)
                _dataSource = value
                _mainView?.BuildColumns()
            End Set
        End Property

        Public Property MainView As BaseView
            Get
                Return _mainView
            End Get
            Set(value As BaseView)
                _mainView = value
                If value IsNot Nothing AndAlso value.GridControl IsNot Me Then value.GridControl = Me
                _mainView?.BuildColumns()
            End Set
        End Property

        Public Sub BeginInit() Implements ComponentModel.ISupportInitialize.BeginInit
            InitCount += 1
        End Sub

        Public Sub EndInit() Implements ComponentModel.ISupportInitialize.EndInit
            InitCount -= 1
            _mainView?.BuildColumns()
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraGrid.Views.Base

    Public MustInherit Class BaseView
        Inherits ComponentModel.Component
        Implements ComponentModel.ISupportInitialize

        Private _grid As GridControl
        Friend InitCount As Integer

        Public Property Name As String = ""

        Public Property GridControl As GridControl
            Get
                Return _grid
            End Get
            Set(value As GridControl)
                _grid = value
                If value IsNot Nothing AndAlso value.MainView IsNot Me Then value.MainView = Me Else BuildColumns()
            End Set
        End Property

        ''' <summary>Shows the view's columns in the grid.</summary>
        Friend Overridable Sub BuildColumns()
        End Sub

        Public Sub BeginInit() Implements ComponentModel.ISupportInitialize.BeginInit
            InitCount += 1
        End Sub

        Public Sub EndInit() Implements ComponentModel.ISupportInitialize.EndInit
            InitCount -= 1
            BuildColumns()
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraGrid.Views.Grid

    Public Enum DrawFocusRectStyle
        RowFocus
    End Enum

    Public Class GridOptionsBehavior
        Private _editable As Boolean = True
        Friend Changed As Action

        Public Property Editable As Boolean
            Get
                Return _editable
            End Get
            Set(value As Boolean)
                _editable = value
                Changed?.Invoke()
            End Set
        End Property
    End Class

    Public Class ColumnViewOptionsFilter
        Public Property AllowFilterEditor As Boolean = True
    End Class

    Public Class GridOptionsMenu
        Public Property EnableColumnMenu As Boolean = True
        Public Property EnableFooterMenu As Boolean = True
        Public Property ShowAutoFilterRowItem As Boolean = True
        Public Property ShowFooterItem As Boolean
    End Class

    Public Class GridOptionsSelection
        Public Property EnableAppearanceFocusedCell As Boolean = True
    End Class

    ''' <summary>
    ''' Of these options only ColumnAutoWidth and ShowIndicator are read in this stub.
    ''' ShowGroupPanel, RowAutoHeight and ColumnHeaderAutoHeight change nothing on screen, unlike
    ''' DevExpress.
    ''' </summary>
    Public Class GridOptionsView
        Public Property ColumnAutoWidth As Boolean = True
        Public Property ColumnHeaderAutoHeight As DefaultBoolean
        Public Property RowAutoHeight As Boolean
        Public Property ShowGroupPanel As Boolean = True
        Public Property ShowIndicator As Boolean = True
    End Class

    ''' <summary>
    ''' Neither this HeaderPanel nor a column's AppearanceHeader is read here, so header fonts,
    ''' colors and alignment set on them are not shown, while DevExpress paints the headers with
    ''' them.
    ''' </summary>
    Public Class GridViewAppearances
        Public ReadOnly Property HeaderPanel As New AppearanceObject
    End Class

    Public Class GridView
        Inherits BaseView

        Private Const InvalidRowHandle As Integer = Integer.MinValue, NewItemRowHandle As Integer = Integer.MinValue + 1
        Private _building As Boolean
        Private WithEvents Table As DataTable

        Public ReadOnly Property Columns As New ItemCollection(Of GridColumn) With {.Changed = AddressOf ColumnsChanged}
        Public ReadOnly Property OptionsBehavior As New GridOptionsBehavior With {.Changed = AddressOf BuildColumns}
        Public ReadOnly Property OptionsFilter As New ColumnViewOptionsFilter
        Public ReadOnly Property OptionsMenu As New GridOptionsMenu
        Public ReadOnly Property OptionsSelection As New GridOptionsSelection
        Public ReadOnly Property OptionsView As New GridOptionsView
        Public ReadOnly Property Appearance As New GridViewAppearances
        ''' <summary>
        ''' ColumnPanelRowHeight, IndicatorWidth, LevelIndent, PreviewIndent, RowHeight and
        ''' BestFitMaxRowCount are only stored here. The row header stays 24 pixels wide and rows
        ''' keep the DataGridView's own height, while DevExpress applies these values when set.
        ''' </summary>
        Public Property ColumnPanelRowHeight As Integer = -1
        Public Property IndicatorWidth As Integer = -1
        Public Property LevelIndent As Integer = -1
        Public Property PreviewIndent As Integer = -1
        Public Property RowHeight As Integer = -1
        Public Property FocusRectStyle As DrawFocusRectStyle
        Public Property BestFitMaxRowCount As Integer = -1

        Private ReadOnly Property Grid As DataGridView
            Get
                Return GridControl?.Grid
            End Get
        End Property

        Private Sub ColumnsChanged()
            For Each c In Columns
                c.View = Me
            Next
            BuildColumns()
        End Sub

        Friend Function VisibleColumns() As List(Of GridColumn)
            Return Columns.Where(Function(c) c._visibleIndex >= 0).OrderBy(Function(c) c._visibleIndex).ThenBy(Function(c) Columns.IndexOf(c)).ToList()
        End Function

        ' Sets VisibleIndex as DevExpress does: the column moves to that place among the visible
        ' columns (-1 hides it) and the others close up. While initializing, values are kept as given.
        Friend Sub MoveColumn(column As GridColumn, index As Integer)
            If InitCount > 0 Then
                column._visibleIndex = index
                Return
            End If
            Dim visible = VisibleColumns()
            visible.Remove(column)
            If index >= 0 Then visible.Insert(Math.Min(index, visible.Count), column)
            column._visibleIndex = -1
            For i = 0 To visible.Count - 1
                visible(i)._visibleIndex = i
            Next
            BuildColumns()
        End Sub

        Friend Overrides Sub BuildColumns()
            If InitCount > 0 Then Return
            Dim visible = VisibleColumns()
            For i = 0 To visible.Count - 1
                visible(i)._visibleIndex = i
            Next
            If GridControl Is Nothing OrElse GridControl.InitCount > 0 Then Return
            Dim g = Grid
            Table = SourceTable()
            _building = True
            Try
                ' Leaving the new-row line first: Mono's grid gives no new-row line to columns rebuilt under it.
                g.CurrentCell = Nothing
                g.Columns.Clear()
                For Each c In visible
                    Dim dc As DataGridViewColumn
                    If IsButtonColumn(c) Then
                        dc = New DataGridViewButtonColumn With {.UseColumnTextForButtonValue = True, .Text = ButtonText(CType(c.ColumnEdit, RepositoryItemButtonEdit))}
                    ElseIf TypeOf c.ColumnEdit Is RepositoryItemCheckEdit OrElse (HasField(c) AndAlso Table.Columns(c.FieldName).DataType Is GetType(Boolean)) Then
                        dc = New DataGridViewCheckBoxColumn
                    Else
                        dc = New DataGridViewTextBoxColumn
                    End If
                    dc.Name = c.Name
                    dc.HeaderText = If(c.Caption <> "", c.Caption, c.FieldName)
                    dc.Tag = c
                    ' Every column is made NotSortable, and there is no group panel and no filter
                    ' button in the headers. A DevExpress grid view lets the user sort, group and
                    ' filter by default.
                    dc.SortMode = DataGridViewColumnSortMode.NotSortable
                    dc.ReadOnly = Not (OptionsBehavior.Editable AndAlso c.Editable)
                    dc.Resizable = If(c.OptionsColumn.AllowSize, DataGridViewTriState.True, DataGridViewTriState.False)
                    g.Columns.Add(dc)
                Next
                g.AllowUserToAddRows = OptionsBehavior.Editable AndAlso visible.Any(Function(c) c.Editable AndAlso HasField(c))
                g.RowHeadersVisible = OptionsView.ShowIndicator
            Finally
                _building = False
            End Try
            ApplyWidths()
            FillRows()
        End Sub

        ' Sets the columns' widths on screen; with ColumnAutoWidth the widths are scaled to fill the grid.
        Friend Sub ApplyWidths()
            Dim g = Grid
            If g Is Nothing OrElse g.Columns.Count = 0 Then Return
            Dim columns = g.Columns.Cast(Of DataGridViewColumn).ToList()
            Dim total = columns.Sum(Function(dc) CType(dc.Tag, GridColumn).Width)
            Dim room = g.ClientSize.Width - If(g.RowHeadersVisible, g.RowHeadersWidth, 0) - SystemInformation.VerticalScrollBarWidth - 2
            Dim scale = If(OptionsView.ColumnAutoWidth AndAlso total > 0 AndAlso room > 0, room / total, 1.0)
            _building = True
            Try
                For Each dc In columns
                    dc.Width = Math.Max(5, CInt(CType(dc.Tag, GridColumn).Width * scale))
                Next
            Finally
                _building = False
            End Try
        End Sub

        Private Function HasField(c As GridColumn) As Boolean
            Return Table IsNot Nothing AndAlso c.FieldName <> "" AndAlso Table.Columns.Contains(c.FieldName)
        End Function

        ' Shows a table row in grid row i: display text or a check state (button cells show their button).
        Private Sub ShowRow(i As Integer, row As DataRow)
            Grid.Rows(i).Tag = row
            For Each dc As DataGridViewColumn In Grid.Columns
                Dim c = CType(dc.Tag, GridColumn)
                Dim v = If(HasField(c), row(c.FieldName), Nothing)
                If TypeOf dc Is DataGridViewCheckBoxColumn Then
                    Grid.Rows(i).Cells(dc.Index).Value = (TypeOf v Is Boolean AndAlso CBool(v)) OrElse (IsNumeric(v) AndAlso CDbl(v) <> 0)
                ElseIf Not TypeOf dc Is DataGridViewButtonColumn Then
                    Grid.Rows(i).Cells(dc.Index).Value = c.GetDisplayText(v)
                End If
            Next
        End Sub

        ' Shows the table's rows in the grid, keeping the focused row.
        Private Sub FillRows()
            Dim g = Grid
            If g Is Nothing OrElse g.Columns.Count = 0 Then Return
            Dim focused = FocusedRowHandle
            _building = True
            Try
                g.CancelEdit()
                g.Rows.Clear()
                For Each r In DataRows()
                    ShowRow(g.Rows.Add(), r)
                Next
            Finally
                _building = False
            End Try
            If focused >= 0 Then FocusedRowHandle = Math.Min(focused, DataRowCount - 1)
        End Sub

        ' Follows the table: added, changed and deleted rows, a cleared table.
        Private Sub TableChanged(sender As Object, e As EventArgs) Handles Table.RowChanged, Table.RowDeleted, Table.TableCleared
            Dim g = Grid
            If _building OrElse g Is Nothing OrElse g.Columns.Count = 0 Then Return
            Dim ce = TryCast(e, DataRowChangeEventArgs)
            If ce Is Nothing Then
                FillRows()
                Return
            End If
            Dim i = g.Rows.Cast(Of DataGridViewRow).TakeWhile(Function(r) r.Tag IsNot ce.Row).Count()
            Dim shown = i < g.Rows.Count
            _building = True
            Try
                Select Case ce.Action
                    Case DataRowAction.Add, DataRowAction.Change
                        If Not shown Then
                            ' New rows go after the data rows, before rows still being typed.
                            i = g.Rows.Cast(Of DataGridViewRow).Count(Function(r) r.Tag IsNot Nothing)
                            g.Rows.Insert(i, 1)
                        End If
                        ShowRow(i, ce.Row)
                    Case DataRowAction.Delete
                        If shown Then g.Rows.RemoveAt(i)
                    Case DataRowAction.Commit
                    Case Else
                        _building = False
                        FillRows()
                End Select
            Finally
                _building = False
            End Try
        End Sub

        ' A cell of a shown row edited by the user goes into the table.
        Friend Sub CellEdited(e As DataGridViewCellEventArgs)
            If _building OrElse e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then Return
            Dim row = TryCast(Grid.Rows(e.RowIndex).Tag, DataRow)
            Dim c = CType(Grid.Columns(e.ColumnIndex).Tag, GridColumn)
            If row IsNot Nothing AndAlso HasField(c) Then SetField(row, c.FieldName, Grid.Rows(e.RowIndex).Cells(e.ColumnIndex).Value)
        End Sub

        ' Rows the user typed into the new-row line become table rows.
        Friend Sub CommitTypedRows()
            If Grid Is Nothing OrElse Table Is Nothing Then Return
            For Each r As DataGridViewRow In Grid.Rows
                If r.IsNewRow OrElse r.Tag IsNot Nothing Then Continue For
                Dim typed = Grid.Columns.Cast(Of DataGridViewColumn).Where(
                    Function(dc) Not dc.ReadOnly AndAlso HasField(CType(dc.Tag, GridColumn)) AndAlso CStr(r.Cells(dc.Index).Value & "") <> "").ToList()
                If typed.Count = 0 Then Continue For
                Dim row = Table.NewRow()
                For Each dc In typed
                    SetField(row, CType(dc.Tag, GridColumn).FieldName, r.Cells(dc.Index).Value)
                Next
                r.Tag = row
                Table.Rows.Add(row)
            Next
        End Sub

        Private Shared Sub SetField(row As DataRow, field As String, value As Object)
            Try
                row(field) = If(value Is Nothing OrElse value.ToString() = "", DBNull.Value, System.Convert.ChangeType(value, row.Table.Columns(field).DataType))
            Catch ex As Exception
            End Try
        End Sub

        Private Shared Function IsButtonColumn(c As GridColumn) As Boolean
            Return TypeOf c.ColumnEdit Is RepositoryItemButtonEdit AndAlso Not TypeOf c.ColumnEdit Is RepositoryItemLookUpEditBase
        End Function

        Private Shared Function ButtonText(item As RepositoryItemButtonEdit) As String
            Dim b = item.Buttons.FirstOrDefault()
            If b Is Nothing Then Return "..."
            If b.Caption <> "" OrElse b.ImageOptions.Image IsNot Nothing Then Return b.Caption
            Return If(b.Kind = ButtonPredefines.Delete, "X", If(b.Kind = ButtonPredefines.Combo, "v", "..."))
        End Function

        ' Takes the widths and order the user gave the columns on screen (changes made here are not the user's).
        Friend Sub ReadLayout()
            If _building OrElse Grid Is Nothing Then Return
            Dim shown = Grid.Columns.Cast(Of DataGridViewColumn).OrderBy(Function(dc) dc.DisplayIndex).ToList()
            For i = 0 To shown.Count - 1
                Dim c = TryCast(shown(i).Tag, GridColumn)
                If c Is Nothing Then Continue For
                c._visibleIndex = i
                c._width = shown(i).Width
            Next
            ' With ColumnAutoWidth the columns keep filling the grid after the user's change, so the
            ' widths shown are the ones a restored layout shows.
            ApplyWidths()
        End Sub

        ' The header's right-click menu: ticks show or hide columns.
        Friend Sub ShowColumnMenu()
            ' The menu only has a tick per captioned column to show or hide it, and
            ' EnableColumnMenu is the only menu option read here. DevExpress's column header menu
            ' offers sorting, grouping, best fit and the column chooser instead.
            If Not OptionsMenu.EnableColumnMenu Then Return
            Dim menu As New ContextMenuStrip
            For Each c In Columns.Where(Function(x) x.Caption <> "")
                Dim column = c
                Dim item As New ToolStripMenuItem(c.Caption) With {.Checked = c.Visible}
                AddHandler item.Click, Sub() column.Visible = Not column.Visible
                menu.Items.Add(item)
            Next
            menu.Show(Cursor.Position)
        End Sub

        Friend Sub CellClicked(e As DataGridViewCellEventArgs)
            If e.RowIndex < 0 OrElse e.ColumnIndex < 0 OrElse Grid.Rows(e.RowIndex).IsNewRow Then Return
            Dim c = TryCast(Grid.Columns(e.ColumnIndex).Tag, GridColumn)
            If c Is Nothing OrElse Not IsButtonColumn(c) Then Return
            Dim item = CType(c.ColumnEdit, RepositoryItemButtonEdit)
            FocusedRowHandle = e.RowIndex
            ' Raised after the grid's own click handling, as the handler may delete the row.
            GridControl.BeginInvoke(New Action(Sub() item.PerformClick(item.Buttons.FirstOrDefault())))
        End Sub

        ' Draws a button column's image on its buttons.
        Friend Sub PaintCell(e As DataGridViewCellPaintingEventArgs)
            If e.RowIndex < 0 OrElse e.ColumnIndex < 0 OrElse Grid.Rows(e.RowIndex).IsNewRow Then Return
            Dim c = TryCast(Grid.Columns(e.ColumnIndex).Tag, GridColumn)
            If c Is Nothing OrElse Not IsButtonColumn(c) Then Return
            Dim img = CType(c.ColumnEdit, RepositoryItemButtonEdit).Buttons.FirstOrDefault()?.ImageOptions.Image
            If img Is Nothing Then Return
            e.Paint(e.CellBounds, DataGridViewPaintParts.All)
            Dim size = Math.Min(Math.Min(img.Width, img.Height), e.CellBounds.Height - 6)
            e.Graphics.DrawImage(img, e.CellBounds.X + (e.CellBounds.Width - size) \ 2, e.CellBounds.Y + (e.CellBounds.Height - size) \ 2, size, size)
            e.Handled = True
        End Sub

        Private Function SourceTable() As DataTable
            Dim source = GridControl?.DataSource
            ' The DataView's RowFilter and Sort are not applied: its whole table is shown in table
            ' order, while DevExpress shows only the rows the DataView exposes, in its order.
            If TypeOf source Is DataView Then Return CType(source, DataView).Table
            Return TryCast(source, DataTable)
        End Function

        Private Function DataRows() As List(Of DataRow)
            Dim t = SourceTable()
            If t Is Nothing Then Return New List(Of DataRow)
            Return t.Rows.Cast(Of DataRow).Where(Function(r) r.RowState <> DataRowState.Deleted).ToList()
        End Function

        Public ReadOnly Property DataRowCount As Integer
            Get
                Return DataRows().Count
            End Get
        End Property

        ''' <summary>The focused row's handle; negative when no data row is focused.</summary>
        Public Property FocusedRowHandle As Integer
            Get
                Dim cell = Grid?.CurrentCell
                If cell Is Nothing Then Return InvalidRowHandle
                Return If(Grid.Rows(cell.RowIndex).Tag Is Nothing, NewItemRowHandle, cell.RowIndex)
            End Get
            Set(value As Integer)
                Dim g = Grid
                ' Negative handles, NewItemRowHandle among them, and handles of no shown data row
                ' are ignored. DevExpress also focuses the new item row when it is given that
                ' handle.
                If g Is Nothing OrElse value < 0 OrElse value >= g.Rows.Count OrElse g.Rows(value).Tag Is Nothing Then Return
                g.CurrentCell = g.Rows(value).Cells(0)
                g.Rows(value).Selected = True
            End Set
        End Property

        ''' <summary>The table row shown in the row; Nothing for a handle of no data row.</summary>
        Public Function GetDataRow(rowHandle As Integer) As DataRow
            Dim rows = DataRows()
            Return If(rowHandle >= 0 AndAlso rowHandle < rows.Count, rows(rowHandle), Nothing)
        End Function

        Public Function GetFocusedDataRow() As DataRow
            Return GetDataRow(FocusedRowHandle)
        End Function

        Public Function GetRowCellValue(rowHandle As Integer, fieldName As String) As Object
            Dim row = GetDataRow(rowHandle)
            If row Is Nothing OrElse Not row.Table.Columns.Contains(fieldName) Then Return Nothing
            Return row(fieldName)
        End Function

        Public Function GetRowCellValue(rowHandle As Integer, column As GridColumn) As Object
            Return GetRowCellValue(rowHandle, column.FieldName)
        End Function

        Public Function GetRowCellDisplayText(rowHandle As Integer, column As GridColumn) As String
            Return column.GetDisplayText(GetRowCellValue(rowHandle, column))
        End Function

        Public Function GetFocusedRowCellValue(fieldName As String) As Object
            Return GetRowCellValue(FocusedRowHandle, fieldName)
        End Function

        ''' <summary>Deletes the focused (selected) row's DataRow, as DevExpress does for a DataTable:
        ''' an unchanged row stays in the table as Deleted until AcceptChanges.</summary>
        Public Sub DeleteSelectedRows()
            GetFocusedDataRow()?.Delete()
        End Sub

        ''' <summary>Focuses the new-row line, ready for the user to type a row.</summary>
        Public Sub AddNewRow()
            ' Only the new-row line is focused. No DataRow exists until the user types into it and
            ' leaves the cell or the grid, so GetFocusedDataRow gives Nothing meanwhile, while
            ' DevExpress adds the new row to the data source at once.
            Dim g = Grid
            If g Is Nothing OrElse Not g.AllowUserToAddRows OrElse g.NewRowIndex < 0 Then Return
            Dim editable = g.Columns.Cast(Of DataGridViewColumn).FirstOrDefault(Function(dc) Not dc.ReadOnly)
            g.CurrentCell = g.Rows(g.NewRowIndex).Cells(If(editable Is Nothing, 0, editable.Index))
        End Sub

        ''' <summary>Writes each column's Name, FieldName, VisibleIndex, Visible and Width (as on screen) to an XML file.</summary>
        Public Sub SaveLayoutToXml(fileName As String)
            ' The file uses this stub's own GridLayout format with five attributes per column, not
            ' the DevExpress layout serializer's, so a layout saved by either cannot be restored
            ' by the other.
            Using w = Xml.XmlWriter.Create(fileName, New Xml.XmlWriterSettings With {.Indent = True})
                w.WriteStartElement("GridLayout")
                For Each c In Columns
                    w.WriteStartElement("Column")
                    w.WriteAttributeString("Name", c.Name)
                    w.WriteAttributeString("FieldName", c.FieldName)
                    w.WriteAttributeString("VisibleIndex", Xml.XmlConvert.ToString(c.VisibleIndex))
                    w.WriteAttributeString("Visible", Xml.XmlConvert.ToString(c.Visible))
                    w.WriteAttributeString("Width", Xml.XmlConvert.ToString(c.Width))
                    w.WriteEndElement()
                Next
                w.WriteEndElement()
            End Using
        End Sub

        ''' <summary>Applies a layout written by SaveLayoutToXml to the columns (matched by Name, else FieldName) and the screen.</summary>
        Public Sub RestoreLayoutFromXml(fileName As String)
            Dim doc As New Xml.XmlDocument
            doc.Load(fileName)
            InitCount += 1
            Try
                For Each e As Xml.XmlElement In doc.SelectNodes("/GridLayout/Column")
                    Dim name = e.GetAttribute("Name"), field = e.GetAttribute("FieldName")
                    Dim c = If(Columns.FirstOrDefault(Function(x) name <> "" AndAlso x.Name = name),
                               Columns.FirstOrDefault(Function(x) field <> "" AndAlso x.FieldName = field))
                    If c Is Nothing Then Continue For
                    c._width = Xml.XmlConvert.ToInt32(e.GetAttribute("Width"))
                    c._visibleIndex = If(Xml.XmlConvert.ToBoolean(e.GetAttribute("Visible")), Xml.XmlConvert.ToInt32(e.GetAttribute("VisibleIndex")), -1)
                Next
            Finally
                InitCount -= 1
            End Try
            BuildColumns()
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraGrid.Columns

    ''' <summary>
    ''' AllowMove is not read: the grid lets the user drag any column to a new place, while
    ''' DevExpress keeps a column with AllowMove False in place. AllowFocus, AllowGroup, AllowMerge
    ''' and AllowSort are likewise only stored.
    ''' </summary>
    Public Class OptionsColumn
        Public Property AllowEdit As Boolean = True
        Public Property AllowFocus As Boolean = True
        Public Property AllowGroup As DefaultBoolean
        Public Property AllowMerge As DefaultBoolean
        Public Property AllowMove As Boolean = True
        Public Property AllowSize As Boolean = True
        Public Property AllowSort As DefaultBoolean
        Public Property [ReadOnly] As Boolean
        Public Property ShowInCustomizationForm As Boolean = True
    End Class

    Public Class OptionsColumnFilter
        Public Property AllowAutoFilter As Boolean = True
        Public Property AllowFilter As Boolean = True
    End Class

    Public Class GridColumn
        Inherits ComponentModel.Component

        Friend View As GridView
        Friend _visibleIndex As Integer = -1
        Friend _width As Integer = 75
        Private _caption As String = ""
        Private _fieldName As String = ""
        Private _columnEdit As RepositoryItem

        Public Property Name As String = ""
        Public ReadOnly Property DisplayFormat As New FormatInfo
        Public ReadOnly Property AppearanceHeader As New AppearanceObject
        Public ReadOnly Property OptionsColumn As New OptionsColumn
        Public ReadOnly Property OptionsFilter As New OptionsColumnFilter

        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(value As String)
                _caption = value
                View?.BuildColumns()
            End Set
        End Property

        Public Property FieldName As String
            Get
                Return _fieldName
            End Get
            Set(value As String)
                _fieldName = value
                View?.BuildColumns()
            End Set
        End Property

        Public Property ColumnEdit As RepositoryItem
            Get
                Return _columnEdit
            End Get
            Set(value As RepositoryItem)
                _columnEdit = value
                View?.BuildColumns()
            End Set
        End Property

        Public Property Width As Integer
            Get
                Return _width
            End Get
            Set(value As Integer)
                _width = value
                View?.BuildColumns()
            End Set
        End Property

        ''' <summary>Position among the visible columns; -1 when hidden.</summary>
        Public Property VisibleIndex As Integer
            Get
                Return _visibleIndex
            End Get
            Set(value As Integer)
                If View Is Nothing Then _visibleIndex = value Else View.MoveColumn(Me, value)
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return _visibleIndex >= 0
            End Get
            Set(value As Boolean)
                If value = Visible Then Return
                VisibleIndex = If(Not value, -1, If(View Is Nothing, 0, View.VisibleColumns().Count))
            End Set
        End Property

        Friend ReadOnly Property Editable As Boolean
            Get
                Return OptionsColumn.AllowEdit AndAlso Not OptionsColumn.ReadOnly
            End Get
        End Property

        Friend Function GetDisplayText(value As Object) As String
            If DisplayFormat.FormatType = FormatType.None AndAlso ColumnEdit IsNot Nothing Then Return ColumnEdit.GetDisplayText(value)
            If DisplayFormat.FormatType = FormatType.None AndAlso TypeOf value Is Date Then Return CDate(value).ToShortDateString()
            Return DisplayFormat.GetDisplayText(value)
        End Function
    End Class

End Namespace
