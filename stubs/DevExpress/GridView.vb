' Stand-in for DevExpress (not the real library): the grid view. It keeps the row model (row handles,
' group rows, the new-item row, the row being edited) over the bound DataView and draws it into its
' GridControl's DataGridView.

Imports System.Linq
Imports DevExpress.Data
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base

Namespace DevExpress.XtraGrid.Views.Grid

    Public Enum NewItemRowPosition
        None
        Top
        Bottom
    End Enum

    Public Class GridOptionsView
        Public Property ShowFooter As Boolean
        Public Property ShowGroupPanel As Boolean = True
        Public Property ShowIndicator As Boolean = True
        Public Property ShowViewCaption As Boolean
        Public Property ColumnAutoWidth As Boolean = True
        Public Property EnableAppearanceEvenRow As Boolean
        Public Property EnableAppearanceOddRow As Boolean
        Public Property NewItemRowPosition As NewItemRowPosition = NewItemRowPosition.None
    End Class

    Public Class GridOptionsBehavior
        Public Property AutoExpandAllGroups As Boolean
    End Class

    Public Class GridOptionsNavigation
        Public Property AutoFocusNewRow As Boolean
        Public Property EnterMoveNextColumn As Boolean
    End Class

    ''' <summary>Printing options: accepted, used by no one yet.</summary>
    Public Class GridOptionsPrint
        Public Property ExpandAllDetails As Boolean
        Public Property ExpandAllGroups As Boolean = True
        Public Property PrintDetails As Boolean
        Public Property PrintFilterInfo As Boolean
        Public Property PrintPreview As Boolean
        Public Property UsePrintStyles As Boolean = True
    End Class

    Public Class GridOptionsSelection
        Public Property EnableAppearanceFocusedCell As Boolean = True
        Public Property EnableAppearanceHideSelection As Boolean = True
        Public Property UseIndicatorForSelection As Boolean = True
    End Class

    Public Class GridOptionsFilter
        Public Property UseNewCustomFilterDialog As Boolean
    End Class

    Public Class GridViewAppearances
        Public ReadOnly Property HeaderPanel As New AppearanceObject
        Public ReadOnly Property Row As New AppearanceObject
        Public ReadOnly Property FooterPanel As New AppearanceObject
        Public ReadOnly Property ViewCaption As New AppearanceObject
    End Class

    Public Class GridViewPrintAppearances
        Public ReadOnly Property HeaderPanel As New AppearanceObject
    End Class

    ''' <summary>What the mouse is over: InRow for data, group and new-item rows.</summary>
    Public Class GridHitInfo
        Public ReadOnly Property InRow As Boolean
        Public ReadOnly Property RowHandle As Integer
        Friend Sub New(inRow As Boolean, rowHandle As Integer)
            Me.InRow = inRow
            Me.RowHandle = rowHandle
        End Sub
    End Class

    Public Class PopupMenuShowingEventArgs
        Inherits EventArgs
        Public ReadOnly Property HitInfo As GridHitInfo
        Friend Sub New(hitInfo As GridHitInfo)
            Me.HitInfo = hitInfo
        End Sub
    End Class

    Public Class RowClickEventArgs
        Inherits EventArgs
    End Class

    Public Class GridView
        Inherits ColumnView

        Friend Const NewItemHandle As Integer = -2147483647
        Friend Const InvalidHandle As Integer = -2147483648

        Private Class GroupInfo
            Public Value As Object
            Public ReadOnly Rows As New List(Of Integer)
        End Class

        Private _list As DataView
        Private ReadOnly _rows As New List(Of Integer)      ' data row handle -> index in the DataView
        Private ReadOnly _display As New List(Of Integer)   ' canvas row -> row handle
        Private ReadOnly _groups As New List(Of GroupInfo)  ' group row handle -(g+1) -> group
        Protected ReadOnly VisibleCols As New List(Of GridColumn) ' canvas column -> grid column
        Private _focused As Integer = InvalidHandle
        Private _edit As DataRowView, _editHandle As Integer = InvalidHandle, _editNew As Boolean
        Private _editText As String
        Private _busy, _inEvent As Integer
        Private _syncing, _committing, _renderPending, _columnsDirty As Boolean

        Public Property ViewCaption As String = ""
        Public Property GroupCount As Integer
        Public ReadOnly Property SortInfo As New GridColumnSortInfoCollection
        Public ReadOnly Property GroupSummary As New GridSummaryItemCollection
        Public ReadOnly Property Appearance As New GridViewAppearances
        Public ReadOnly Property AppearancePrint As New GridViewPrintAppearances
        Public ReadOnly Property OptionsView As New GridOptionsView
        Public ReadOnly Property OptionsBehavior As New GridOptionsBehavior
        Public ReadOnly Property OptionsNavigation As New GridOptionsNavigation
        Public ReadOnly Property OptionsPrint As New GridOptionsPrint
        Public ReadOnly Property OptionsSelection As New GridOptionsSelection
        Public ReadOnly Property OptionsFilter As New GridOptionsFilter
        Public Event PopupMenuShowing(sender As Object, e As PopupMenuShowingEventArgs)
        Public Event RowClick(sender As Object, e As RowClickEventArgs)

#Region "Row model"
        ''' <summary>Visible group rows + data rows (+1 for the new-item row).</summary>
        Public ReadOnly Property RowCount As Integer
            Get
                Return _display.Count
            End Get
        End Property

        Public Function IsDataRow(rowHandle As Integer) As Boolean
            Return rowHandle >= 0 AndAlso rowHandle < _rows.Count
        End Function

        Public Function IsNewItemRow(rowHandle As Integer) As Boolean
            Return rowHandle = NewItemHandle AndAlso OptionsView.NewItemRowPosition <> NewItemRowPosition.None
        End Function

        ''' <summary>Setting a handle past the last data row focuses the last one; unknown handles are ignored.</summary>
        Public Property FocusedRowHandle As Integer
            Get
                Return _focused
            End Get
            Set(value As Integer)
                If value >= _rows.Count AndAlso _rows.Count > 0 Then value = _rows.Count - 1
                If Not _display.Contains(value) Then Return
                If _edit IsNot Nothing AndAlso _editHandle <> value AndAlso Not CommitRow() Then Return
                _focused = value
                SyncCurrentCell()
            End Set
        End Property

        Private Function RowView(rowHandle As Integer) As DataRowView
            If _edit IsNot Nothing AndAlso rowHandle = _editHandle Then Return _edit
            If IsDataRow(rowHandle) Then Return _list(_rows(rowHandle))
            Return Nothing
        End Function

        Private Function HasField(fieldName As String) As Boolean
            Return _list IsNot Nothing AndAlso Not String.IsNullOrEmpty(fieldName) AndAlso _list.Table.Columns.Contains(fieldName)
        End Function

        ''' <summary>The raw cell value (DBNull for NULL); Nothing for group rows, unknown handles or fields.</summary>
        Public Overrides Function GetRowCellValue(rowHandle As Integer, fieldName As String) As Object
            Dim drv As DataRowView = RowView(rowHandle)
            If drv Is Nothing OrElse Not HasField(fieldName) Then Return Nothing
            Return drv(fieldName)
        End Function

        Public Overrides Sub SetRowCellValue(rowHandle As Integer, fieldName As String, value As Object)
            If Not HasField(fieldName) Then Return
            If rowHandle = NewItemHandle AndAlso _edit Is Nothing AndAlso Not BeginRowEdit(rowHandle) Then Return
            Dim drv As DataRowView = RowView(rowHandle)
            If drv Is Nothing Then Return
            _busy += 1
            Try
                drv(fieldName) = If(value, DBNull.Value)
            Finally
                _busy -= 1
            End Try
            RefreshRow(rowHandle)
        End Sub

        Public Overrides Sub CloseEditor()
            If Grid Is Nothing OrElse Not Grid.Canvas.IsCurrentCellInEditMode Then Return
            _inEvent += 1
            Try
                Grid.Canvas.EndEdit()
            Finally
                _inEvent -= 1
            End Try
        End Sub

        Public Overrides Function UpdateCurrentRow() As Boolean
            CloseEditor()
            Return CommitRow()
        End Function

        ''' <summary>Shows the grid's rows in the print preview of the report stand-in.</summary>
        Public Sub ShowRibbonPrintPreview()
            Dim link As New DevExpress.XtraPrintingLinks.PrintableComponentLink(New DevExpress.XtraPrinting.PrintingSystem())
            link.Component = GridControl
            link.CreateDocument()
            link.ShowRibbonPreviewDialog(Nothing)
        End Sub

        Private ReadOnly Property Grid As GridControl
            Get
                Return GridControl
            End Get
        End Property

        Private Function GroupColumn() As GridColumn
            If SortInfo.Count = 0 OrElse SortInfo(0).Column Is Nothing OrElse Not HasField(SortInfo(0).Column.FieldName) Then Return Nothing
            Return SortInfo(0).Column
        End Function

        ''' <summary>Rebuilds the handles from the DataView: sorted by SortInfo, grouped when GroupCount > 0.</summary>
        Private Sub BuildRows()
            _rows.Clear() : _display.Clear() : _groups.Clear()
            If _list IsNot Nothing Then
                Dim idx As IEnumerable(Of Integer) = Enumerable.Range(0, _list.Count).Where(Function(i) Not (_editNew AndAlso _edit IsNot Nothing AndAlso _list(i).Row Is _edit.Row))
                Dim sortCol As GridColumn = GroupColumn()
                If sortCol IsNot Nothing Then
                    Dim key As Func(Of Integer, Object) = Function(i) _list(i)(sortCol.FieldName)
                    Dim cmp As New ValueComparer
                    idx = If(SortInfo(0).SortOrder = ColumnSortOrder.Descending, idx.OrderByDescending(key, cmp), idx.OrderBy(key, cmp)).ToList()
                End If
                _rows.AddRange(idx)
                For h As Integer = 0 To _rows.Count - 1
                    If sortCol IsNot Nothing AndAlso GroupCount > 0 Then
                        Dim v As Object = _list(_rows(h))(sortCol.FieldName)
                        If _groups.Count = 0 OrElse Not Equals(_groups(_groups.Count - 1).Value, v) Then
                            _groups.Add(New GroupInfo With {.Value = v})
                            _display.Add(-_groups.Count)
                        End If
                        _groups(_groups.Count - 1).Rows.Add(_rows(h))
                    End If
                    _display.Add(h)
                Next
            End If
            If OptionsView.NewItemRowPosition <> NewItemRowPosition.None Then _display.Add(NewItemHandle)
            If Not _display.Contains(_focused) Then _focused = If(_rows.Count > 0, 0, If(_display.Count > 0, _display(0), InvalidHandle))
        End Sub

        Private Class ValueComparer
            Implements IComparer(Of Object)
            Public Function Compare(x As Object, y As Object) As Integer Implements IComparer(Of Object).Compare
                Dim nx As Boolean = x Is Nothing OrElse IsDBNull(x), ny As Boolean = y Is Nothing OrElse IsDBNull(y)
                If nx OrElse ny Then Return If(nx, 0, 1) - If(ny, 0, 1)
                Return Comparer.Default.Compare(x, y)
            End Function
        End Class

        ''' <summary>Starts editing a row: BeginEdit on a data row, DataView.AddNew for the new-item row.</summary>
        Private Function BeginRowEdit(rowHandle As Integer) As Boolean
            If _edit IsNot Nothing AndAlso _editHandle = rowHandle Then Return True
            If Not CommitRow() Then Return False
            If _list Is Nothing Then Return False
            _busy += 1
            Try
                If rowHandle = NewItemHandle Then
                    _edit = _list.AddNew() : _editNew = True
                ElseIf IsDataRow(rowHandle) Then
                    _edit = _list(_rows(rowHandle)) : _editNew = False
                    _edit.BeginEdit()
                Else
                    Return False
                End If
            Finally
                _busy -= 1
            End Try
            _editHandle = rowHandle
            Return True
        End Function

        ''' <summary>ValidateRow, then EndEdit, then RowUpdated; a failure raises InvalidRowException and keeps the row.</summary>
        Private Function CommitRow() As Boolean
            If _edit Is Nothing OrElse _committing Then Return True
            _committing = True
            Try
                _busy += 1
                Try
                    RaiseValidateRow(_editHandle)
                    _edit.EndEdit()
                Catch ex As Exception
                    Return RowError(ex)
                Finally
                    _busy -= 1
                End Try
                Dim row As DataRow = _edit.Row, wasNew As Boolean = _editNew
                _edit = Nothing : _editNew = False : _editHandle = InvalidHandle
                BuildRows()
                If wasNew AndAlso _focused = NewItemHandle AndAlso Not OptionsNavigation.AutoFocusNewRow Then
                    _focused = _rows.FindIndex(Function(i) _list(i).Row Is row)
                End If
                ScheduleRender()
                RaiseRowUpdated()
                Return True
            Finally
                _committing = False
            End Try
        End Function

        ''' <summary>InvalidRowException decides: show the error, rethrow, drop the row (True) or keep it (False).</summary>
        Private Function RowError(ex As Exception) As Boolean
            Select Case RaiseInvalidRow(ex.Message)
                Case ExceptionMode.DisplayError
                    MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Case ExceptionMode.ThrowException
                    Throw ex
                Case ExceptionMode.Ignore
                    CancelRow()
                    Return True
            End Select
            Return False
        End Function

        Private Sub CancelRow()
            If _edit Is Nothing Then Return
            _busy += 1
            Try
                _edit.CancelEdit()
            Finally
                _busy -= 1
            End Try
            _edit = Nothing : _editNew = False : _editHandle = InvalidHandle
            BuildRows()
            ScheduleRender()
        End Sub

        Friend Overrides Sub PostEdits()
            _inEvent += 1
            Try
                CloseEditor()
                CommitRow()
            Finally
                _inEvent -= 1
            End Try
        End Sub

        Friend Overrides Sub OnDataSourceChanged()
            If InitCount > 0 OrElse Grid Is Nothing OrElse Grid.MainView IsNot Me Then Return
            Dim src As Object = Grid.DataSource
            Dim dv As DataView = If(TypeOf src Is DataTable, DirectCast(src, DataTable).DefaultView, TryCast(src, DataView))
            If dv IsNot _list Then
                If _list IsNot Nothing Then RemoveHandler _list.ListChanged, AddressOf List_Changed
                _list = dv
                If _list IsNot Nothing Then AddHandler _list.ListChanged, AddressOf List_Changed
            End If
            If Grid.Canvas.IsCurrentCellInEditMode Then
                _syncing = True
                Grid.Canvas.CancelEdit()
                _syncing = False
            End If
            _edit = Nothing : _editNew = False : _editHandle = InvalidHandle
            If Columns.Count = 0 AndAlso _list IsNot Nothing Then
                _busy += 1
                For Each dc As DataColumn In _list.Table.Columns
                    Columns.Add(New GridColumn With {.FieldName = dc.ColumnName, .Caption = dc.ColumnName, .Name = "col" & dc.ColumnName, .VisibleIndex = Columns.Count})
                Next
                _busy -= 1
            End If
            _focused = InvalidHandle
            BuildRows()
            _columnsDirty = True
            Render()
        End Sub

        Private Sub List_Changed(sender As Object, e As ComponentModel.ListChangedEventArgs)
            If _busy > 0 Then Return
            BuildRows()
            ScheduleRender()
        End Sub

        Friend Overrides Sub OnColumnsChanged()
            If _busy > 0 OrElse InitCount > 0 Then Return
            _columnsDirty = True
            ScheduleRender()
        End Sub
#End Region

#Region "Drawing into the canvas"
        Protected Overrides Sub Attach()
            Dim g As GridCanvas = Grid.Canvas
            AddHandler g.CurrentCellChanged, AddressOf Canvas_CurrentCellChanged
            AddHandler g.RowValidating, AddressOf Canvas_RowValidating
            AddHandler g.CellBeginEdit, AddressOf Canvas_CellBeginEdit
            AddHandler g.EditingControlShowing, AddressOf Canvas_EditingControlShowing
            AddHandler g.CellValidating, AddressOf Canvas_CellValidating
            AddHandler g.CellEndEdit, AddressOf Canvas_CellEndEdit
            AddHandler g.CellContentClick, AddressOf Canvas_CellContentClick
            AddHandler g.CellMouseClick, AddressOf Canvas_CellMouseClick
            AddHandler g.DoubleClick, AddressOf Canvas_DoubleClick
            AddHandler g.MouseUp, AddressOf Canvas_MouseUp
            AddHandler g.CellPainting, AddressOf Canvas_CellPainting
            AddHandler g.RowPostPaint, AddressOf Canvas_RowPostPaint
            AddHandler g.Scroll, AddressOf Canvas_Changed
            AddHandler g.ColumnWidthChanged, AddressOf Canvas_Changed
            AddHandler g.DataError, AddressOf Canvas_DataError
            AddHandler Grid.FooterPanel.Paint, AddressOf Footer_Paint
            AddHandler Grid.BandPanel.Paint, AddressOf Bands_Paint
            g.KeyHandler = AddressOf HandleKey
        End Sub

        Protected Overrides Sub Detach()
            Dim g As GridCanvas = Grid.Canvas
            RemoveHandler g.CurrentCellChanged, AddressOf Canvas_CurrentCellChanged
            RemoveHandler g.RowValidating, AddressOf Canvas_RowValidating
            RemoveHandler g.CellBeginEdit, AddressOf Canvas_CellBeginEdit
            RemoveHandler g.EditingControlShowing, AddressOf Canvas_EditingControlShowing
            RemoveHandler g.CellValidating, AddressOf Canvas_CellValidating
            RemoveHandler g.CellEndEdit, AddressOf Canvas_CellEndEdit
            RemoveHandler g.CellContentClick, AddressOf Canvas_CellContentClick
            RemoveHandler g.CellMouseClick, AddressOf Canvas_CellMouseClick
            RemoveHandler g.DoubleClick, AddressOf Canvas_DoubleClick
            RemoveHandler g.MouseUp, AddressOf Canvas_MouseUp
            RemoveHandler g.CellPainting, AddressOf Canvas_CellPainting
            RemoveHandler g.RowPostPaint, AddressOf Canvas_RowPostPaint
            RemoveHandler g.Scroll, AddressOf Canvas_Changed
            RemoveHandler g.ColumnWidthChanged, AddressOf Canvas_Changed
            RemoveHandler g.DataError, AddressOf Canvas_DataError
            RemoveHandler Grid.FooterPanel.Paint, AddressOf Footer_Paint
            RemoveHandler Grid.BandPanel.Paint, AddressOf Bands_Paint
            g.KeyHandler = Nothing
        End Sub

        ''' <summary>Render later (coalesced) when a window exists, else now.</summary>
        Private Sub ScheduleRender()
            If Grid Is Nothing Then Return
            If Not Grid.Canvas.IsHandleCreated Then
                Render()
            ElseIf Not _renderPending Then
                _renderPending = True
                Grid.Canvas.BeginInvoke(New Action(Sub()
                                                       _renderPending = False
                                                       Render()
                                                   End Sub))
            End If
        End Sub

        ''' <summary>Columns visible in the grid, in display order.</summary>
        Protected Overridable Function OrderedColumns() As List(Of GridColumn)
            Return Columns.Where(Function(c) c.Visible).Select(Function(c, i) New With {c, i}) _
                .OrderBy(Function(x) x.c.VisibleIndex).ThenBy(Function(x) x.i).Select(Function(x) x.c).ToList()
        End Function

        Protected Overridable ReadOnly Property HasBands As Boolean
            Get
                Return False
            End Get
        End Property

        Friend Overridable Sub ApplyLook(g As GridCanvas)
            g.RowHeadersVisible = OptionsView.ShowIndicator
            If Appearance.Row.Options.UseFont AndAlso Appearance.Row.Font IsNot Nothing Then g.DefaultCellStyle.Font = Appearance.Row.Font
            If Appearance.HeaderPanel.Options.UseFont AndAlso Appearance.HeaderPanel.Font IsNot Nothing Then g.ColumnHeadersDefaultCellStyle.Font = Appearance.HeaderPanel.Font
            If OptionsView.EnableAppearanceOddRow OrElse OptionsView.EnableAppearanceEvenRow Then g.AlternatingRowsDefaultCellStyle.BackColor = Color.FromArgb(243, 246, 250)
            Dim cap As Label = Grid.CaptionLabel
            cap.Visible = OptionsView.ShowViewCaption
            cap.Text = ViewCaption
            cap.Font = New Font(g.Font, FontStyle.Bold)
            cap.TextAlign = If(Appearance.ViewCaption.TextOptions.HAlignment = HorzAlignment.Near, ContentAlignment.MiddleLeft, ContentAlignment.MiddleCenter)
            Grid.FooterPanel.Visible = OptionsView.ShowFooter
            Grid.FooterPanel.Font = If(Appearance.FooterPanel.Options.UseFont AndAlso Appearance.FooterPanel.Font IsNot Nothing, Appearance.FooterPanel.Font, g.Font)
            Grid.BandPanel.Visible = HasBands
        End Sub

        Private Shared Function Align(h As HorzAlignment) As DataGridViewContentAlignment
            Select Case h
                Case HorzAlignment.Center : Return DataGridViewContentAlignment.MiddleCenter
                Case HorzAlignment.Far : Return DataGridViewContentAlignment.MiddleRight
                Case Else : Return DataGridViewContentAlignment.MiddleLeft
            End Select
        End Function

        Private Sub BuildColumns(g As GridCanvas)
            g.Columns.Clear()
            VisibleCols.Clear()
            Dim grouped As GridColumn = If(GroupCount > 0, GroupColumn(), Nothing)
            For Each col As GridColumn In OrderedColumns()
                If col Is grouped Then Continue For
                Dim dc As DataGridViewColumn
                Dim be As RepositoryItemButtonEdit = TryCast(col.ColumnEdit, RepositoryItemButtonEdit)
                If be IsNot Nothing Then
                    Dim kind As ButtonPredefines = If(be.Buttons.Count > 0, be.Buttons(0).Kind, ButtonPredefines.Ellipsis)
                    dc = New DataGridViewButtonColumn With {.UseColumnTextForButtonValue = True, .ReadOnly = True,
                        .Text = If(kind = ButtonPredefines.Delete, "X", If(kind = ButtonPredefines.Ellipsis, "...", "v"))}
                Else
                    dc = New DataGridViewTextBoxColumn With {.ReadOnly = Not col.CanEdit}
                End If
                dc.HeaderText = col.Caption
                dc.Name = col.Name
                dc.SortMode = DataGridViewColumnSortMode.NotSortable
                dc.Width = Math.Max(col.Width, 5)
                dc.DefaultCellStyle.Alignment = Align(col.AppearanceCell.TextOptions.HAlignment)
                dc.HeaderCell.Style.Alignment = Align(col.AppearanceHeader.TextOptions.HAlignment)
                If col.AppearanceCell.Options.UseFont AndAlso col.AppearanceCell.Font IsNot Nothing Then dc.DefaultCellStyle.Font = col.AppearanceCell.Font
                If OptionsView.ColumnAutoWidth AndAlso Not col.OptionsColumn.FixedWidth Then
                    dc.AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
                    dc.FillWeight = Math.Max(1, Math.Min(col.Width, 10000))
                End If
                g.Columns.Add(dc)
                VisibleCols.Add(col)
            Next
        End Sub

        ''' <summary>Redraws everything from the row model; deferred while a canvas event is running.</summary>
        Protected Sub Render()
            If InitCount > 0 OrElse Grid Is Nothing OrElse Grid.MainView IsNot Me Then Return
            If _inEvent > 0 Then ScheduleRender() : Return
            Dim g As GridCanvas = Grid.Canvas
            _syncing = True
            Try
                ApplyLook(g)
                If _columnsDirty OrElse g.ColumnCount <> VisibleCols.Count Then BuildColumns(g) : _columnsDirty = False
                g.Rows.Clear()
                If g.ColumnCount > 0 AndAlso _display.Count > 0 Then g.Rows.Add(_display.Count)
                For i As Integer = 0 To g.Rows.Count - 1
                    FillRow(g, i)
                Next
            Finally
                _syncing = False
            End Try
            SyncCurrentCell()
            Grid.FooterPanel.Invalidate()
            Grid.BandPanel.Invalidate()
        End Sub

        Private Function FormatValue(col As GridColumn, raw As Object) As String
            Dim spin As RepositoryItemSpinEdit = TryCast(col.ColumnEdit, RepositoryItemSpinEdit)
            Dim text As String
            If raw Is Nothing OrElse IsDBNull(raw) Then
                text = ""
            ElseIf col.DisplayFormat.FormatType <> FormatType.None Then
                text = col.DisplayFormat.GetDisplayText(raw)
            ElseIf spin IsNot Nothing AndAlso spin.DisplayFormat.FormatType <> FormatType.None Then
                text = spin.DisplayFormat.GetDisplayText(raw)
            ElseIf TypeOf raw Is Date Then
                Dim d As Date = CDate(raw)
                text = If(d.TimeOfDay = TimeSpan.Zero, d.ToShortDateString(), d.ToString())
            Else
                text = raw.ToString()
            End If
            Dim te As RepositoryItemTextEdit = TryCast(col.ColumnEdit, RepositoryItemTextEdit)
            If te IsNot Nothing AndAlso te.PasswordChar <> ChrW(0) Then text = New String(te.PasswordChar, text.Length)
            Return text
        End Function

        Private Function CellText(rowHandle As Integer, col As GridColumn) As String
            Dim text As String = FormatValue(col, GetRowCellValue(rowHandle, col.FieldName))
            Return RaiseDisplayText(col, If(IsDataRow(rowHandle), _rows(rowHandle), NewItemHandle), text)
        End Function

        Private Sub FillRow(g As GridCanvas, index As Integer)
            Dim h As Integer = _display(index)
            Dim r As DataGridViewRow = g.Rows(index)
            If h < 0 AndAlso h <> NewItemHandle Then
                r.ReadOnly = True
                r.DefaultCellStyle.BackColor = SystemColors.ControlLight
                r.DefaultCellStyle.Font = New Font(g.Font, FontStyle.Bold)
                Return
            End If
            For c As Integer = 0 To VisibleCols.Count - 1
                If Not TypeOf VisibleCols(c).ColumnEdit Is RepositoryItemButtonEdit Then r.Cells(c).Value = CellText(h, VisibleCols(c))
            Next
        End Sub

        Private Sub RefreshRow(rowHandle As Integer)
            If Grid Is Nothing OrElse _renderPending Then Return
            Dim i As Integer = _display.IndexOf(rowHandle)
            If i < 0 OrElse i >= Grid.Canvas.Rows.Count Then Return
            _syncing = True
            Try
                FillRow(Grid.Canvas, i)
            Finally
                _syncing = False
            End Try
            Grid.FooterPanel.Invalidate()
        End Sub

        ''' <summary>Moves the canvas' current cell to the focused row.</summary>
        Private Sub SyncCurrentCell()
            If Grid Is Nothing OrElse _renderPending Then Return
            Dim g As GridCanvas = Grid.Canvas
            Dim i As Integer = _display.IndexOf(_focused)
            If i < 0 OrElse i >= g.Rows.Count OrElse g.ColumnCount = 0 Then Return
            ' A column that does not allow focus (OptionsColumn.AllowFocus) hands it to the first one that does.
            Dim col As Integer = If(g.CurrentCell IsNot Nothing, g.CurrentCell.ColumnIndex, 0)
            If col < VisibleCols.Count AndAlso Not VisibleCols(col).OptionsColumn.AllowFocus Then col = Math.Max(0, VisibleCols.FindIndex(Function(c) c.OptionsColumn.AllowFocus))
            If g.CurrentCell IsNot Nothing AndAlso g.CurrentCell.RowIndex = i AndAlso g.CurrentCell.ColumnIndex = col Then Return
            _syncing = True
            Try
                g.CurrentCell = g.Rows(i).Cells(col)
            Catch
            Finally
                _syncing = False
            End Try
        End Sub

        Private Function GroupText(rowHandle As Integer) As String
            Dim gi As GroupInfo = _groups(-rowHandle - 1)
            Dim col As GridColumn = GroupColumn()
            Dim text As String = col.Caption & ": " & FormatValue(col, gi.Value)
            For Each s As GridSummaryItem In GroupSummary
                Dim t As String = s.GetText(_list, gi.Rows)
                If t <> "" Then text &= "   (" & t & ")"
            Next
            Return text
        End Function

        ''' <summary>x of each canvas column's left edge in canvas coordinates (after horizontal scrolling).</summary>
        Protected Function ColumnLeft(canvasColumn As Integer) As Integer
            Dim g As GridCanvas = Grid.Canvas
            Dim x As Integer = If(g.RowHeadersVisible, g.RowHeadersWidth, 0) - g.HorizontalScrollingOffset + 1
            For c As Integer = 0 To canvasColumn - 1
                x += g.Columns(c).Width
            Next
            Return x
        End Function

        Private Sub Footer_Paint(sender As Object, e As PaintEventArgs)
            If Grid.MainView IsNot Me OrElse _list Is Nothing Then Return
            Dim panel As Control = DirectCast(sender, Control)
            e.Graphics.DrawLine(SystemPens.ControlDark, 0, 0, panel.Width, 0)
            For c As Integer = 0 To Math.Min(VisibleCols.Count, Grid.Canvas.ColumnCount) - 1
                Dim texts As New List(Of String)
                For Each s As GridSummaryItem In VisibleCols(c).Summary
                    Dim t As String = s.GetText(_list, _rows.Select(Function(i) i))
                    If t <> "" Then texts.Add(t)
                Next
                If texts.Count = 0 Then Continue For
                Dim rc As New Rectangle(ColumnLeft(c) + 2, 2, Grid.Canvas.Columns(c).Width - 4, panel.Height - 4)
                Dim fl As TextFormatFlags = TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis Or
                    If(VisibleCols(c).AppearanceCell.TextOptions.HAlignment = HorzAlignment.Far, TextFormatFlags.Right,
                       If(VisibleCols(c).AppearanceCell.TextOptions.HAlignment = HorzAlignment.Center, TextFormatFlags.HorizontalCenter, TextFormatFlags.Left))
                TextRenderer.DrawText(e.Graphics, String.Join(" ", texts), panel.Font, rc, panel.ForeColor, fl)
            Next
        End Sub

        Protected Overridable Sub Bands_Paint(sender As Object, e As PaintEventArgs)
        End Sub

        Private Sub Canvas_Changed(sender As Object, e As EventArgs)
            Grid.FooterPanel.Invalidate()
            Grid.BandPanel.Invalidate()
        End Sub

        Private Sub Canvas_CellPainting(sender As Object, e As DataGridViewCellPaintingEventArgs)
            If e.RowIndex < 0 OrElse e.RowIndex >= _display.Count Then Return
            Dim h As Integer = _display(e.RowIndex)
            If h >= 0 OrElse h = NewItemHandle Then Return
            e.PaintBackground(e.ClipBounds, False)
            e.Handled = True
        End Sub

        Private Sub Canvas_RowPostPaint(sender As Object, e As DataGridViewRowPostPaintEventArgs)
            If e.RowIndex >= _display.Count OrElse _groups.Count = 0 Then Return
            Dim h As Integer = _display(e.RowIndex)
            If h >= 0 OrElse h = NewItemHandle Then Return
            Dim g As GridCanvas = Grid.Canvas
            Dim rc As New Rectangle(If(g.RowHeadersVisible, g.RowHeadersWidth, 0) + 4, e.RowBounds.Top, g.ClientSize.Width, e.RowBounds.Height)
            TextRenderer.DrawText(e.Graphics, GroupText(h), New Font(g.Font, FontStyle.Bold), rc, SystemColors.ControlText,
                                  TextFormatFlags.VerticalCenter Or TextFormatFlags.Left)
        End Sub
#End Region

#Region "Canvas input"
        Private Function HandleAt(canvasRow As Integer) As Integer
            Return If(canvasRow >= 0 AndAlso canvasRow < _display.Count, _display(canvasRow), InvalidHandle)
        End Function

        Private Sub Canvas_CurrentCellChanged(sender As Object, e As EventArgs)
            If _syncing OrElse Grid.Canvas.CurrentCell Is Nothing Then Return
            Dim h As Integer = HandleAt(Grid.Canvas.CurrentCell.RowIndex)
            If h = InvalidHandle Then Return
            ' Mono's DataGridView does not always raise RowValidating: leaving the edited row commits it here.
            If _edit IsNot Nothing AndAlso h <> _editHandle Then
                _inEvent += 1
                Try
                    If Not CommitRow() Then
                        _focused = _editHandle
                        Grid.Canvas.BeginInvoke(New Action(AddressOf SyncCurrentCell))
                        Return
                    End If
                Finally
                    _inEvent -= 1
                End Try
            End If
            _focused = h
        End Sub

        Private Sub Canvas_RowValidating(sender As Object, e As DataGridViewCellCancelEventArgs)
            If _syncing OrElse _edit Is Nothing OrElse HandleAt(e.RowIndex) <> _editHandle Then Return
            _inEvent += 1
            Try
                If Not CommitRow() Then e.Cancel = True
            Finally
                _inEvent -= 1
            End Try
        End Sub

        Private Sub Canvas_CellBeginEdit(sender As Object, e As DataGridViewCellCancelEventArgs)
            Dim h As Integer = HandleAt(e.RowIndex)
            If (h < 0 AndAlso h <> NewItemHandle) OrElse e.ColumnIndex >= VisibleCols.Count OrElse Not VisibleCols(e.ColumnIndex).CanEdit Then e.Cancel = True
        End Sub

        ''' <summary>The in-place editor starts from the raw value (EditFormat for spin columns), not the display text.</summary>
        Private Sub Canvas_EditingControlShowing(sender As Object, e As DataGridViewEditingControlShowingEventArgs)
            Dim g As GridCanvas = Grid.Canvas
            Dim col As GridColumn = VisibleCols(g.CurrentCell.ColumnIndex)
            Dim raw As Object = GetRowCellValue(HandleAt(g.CurrentCell.RowIndex), col.FieldName)
            Dim spin As RepositoryItemSpinEdit = TryCast(col.ColumnEdit, RepositoryItemSpinEdit)
            If raw Is Nothing OrElse IsDBNull(raw) Then
                _editText = ""
            ElseIf spin IsNot Nothing AndAlso spin.EditFormat.FormatType <> FormatType.None Then
                _editText = spin.EditFormat.GetDisplayText(raw)
            ElseIf col.DisplayFormat.FormatType = FormatType.DateTime Then
                _editText = col.DisplayFormat.GetDisplayText(raw)
            Else
                _editText = raw.ToString()
            End If
            e.Control.Text = _editText
            RemoveHandler e.Control.KeyPress, AddressOf NumericKeyPress
            If spin IsNot Nothing Then AddHandler e.Control.KeyPress, AddressOf NumericKeyPress
        End Sub

        Private Shared Sub NumericKeyPress(sender As Object, e As KeyPressEventArgs)
            If Not (Char.IsDigit(e.KeyChar) OrElse Char.IsControl(e.KeyChar) OrElse ".,-".Contains(e.KeyChar)) Then e.Handled = True
        End Sub

        ''' <summary>Converts editor text to the DataColumn's type; Nothing when it cannot.</summary>
        Private Function ParseValue(col As GridColumn, text As String, ByRef value As Object) As Boolean
            Dim dt As Type = _list.Table.Columns(col.FieldName).DataType
            text = If(text, "").Trim()
            Try
                If text = "" Then
                    value = If(dt Is GetType(String), CObj(""), DBNull.Value)
                ElseIf dt Is GetType(DateTime) Then
                    Dim d As Date
                    If Not Date.TryParseExact(text, If(col.DisplayFormat.FormatString = "", "dd/MM/yyyy", col.DisplayFormat.FormatString), Nothing, Globalization.DateTimeStyles.None, d) Then d = Date.Parse(text)
                    value = d
                ElseIf dt.IsPrimitive OrElse dt Is GetType(Decimal) Then
                    value = Convert.ChangeType(Decimal.Parse(text, Globalization.NumberStyles.Any), dt)
                Else
                    value = Convert.ChangeType(text, dt)
                End If
                Return True
            Catch
                Return False
            End Try
        End Function

        Private Sub Canvas_CellValidating(sender As Object, e As DataGridViewCellValidatingEventArgs)
            Dim g As GridCanvas = Grid.Canvas
            If _syncing OrElse Not g.IsCurrentCellInEditMode OrElse e.ColumnIndex >= VisibleCols.Count OrElse Not HasField(VisibleCols(e.ColumnIndex).FieldName) Then Return
            Dim v As Object = Nothing
            If Not ParseValue(VisibleCols(e.ColumnIndex), CStr(e.FormattedValue), v) Then
                e.Cancel = True
                System.Media.SystemSounds.Beep.Play()
            End If
        End Sub

        ''' <summary>Posts the edited cell into the row (BeginEdit / AddNew on its first change).</summary>
        Private Sub Canvas_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs)
            If _syncing OrElse e.ColumnIndex >= VisibleCols.Count Then Return
            Dim col As GridColumn = VisibleCols(e.ColumnIndex)
            Dim h As Integer = HandleAt(e.RowIndex)
            Dim text As String = CStr(Grid.Canvas.Rows(e.RowIndex).Cells(e.ColumnIndex).Value)
            Dim v As Object = Nothing
            _inEvent += 1
            Try
                If HasField(col.FieldName) AndAlso text <> _editText AndAlso ParseValue(col, text, v) AndAlso BeginRowEdit(h) Then
                    _busy += 1
                    Try
                        _edit(col.FieldName) = v
                    Finally
                        _busy -= 1
                    End Try
                End If
            Catch ex As Exception
                RowError(ex)
            Finally
                _inEvent -= 1
            End Try
            RefreshRow(h)
        End Sub

        Private Sub Canvas_CellContentClick(sender As Object, e As DataGridViewCellEventArgs)
            If e.RowIndex < 0 OrElse e.ColumnIndex >= VisibleCols.Count Then Return
            Dim col As GridColumn = VisibleCols(e.ColumnIndex)
            Dim be As RepositoryItemButtonEdit = TryCast(col.ColumnEdit, RepositoryItemButtonEdit)
            Dim h As Integer = HandleAt(e.RowIndex)
            If be Is Nothing OrElse Not col.OptionsColumn.AllowEdit OrElse col.OptionsColumn.ReadOnly OrElse Not (IsDataRow(h) OrElse IsNewItemRow(h)) Then Return
            _inEvent += 1
            Try
                FocusedRowHandle = h
            Finally
                _inEvent -= 1
            End Try
            If _focused <> h Then Return
            Dim b As EditorButton = If(be.Buttons.Count > 0, be.Buttons(0), New EditorButton())
            Grid.Canvas.BeginInvoke(New Action(Sub() be.RaiseButtonClick(be, b)))
        End Sub

        Private Sub Canvas_CellMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs)
            If e.RowIndex >= 0 AndAlso e.Button = MouseButtons.Left Then RaiseEvent RowClick(Me, New RowClickEventArgs)
        End Sub

        Private Sub Canvas_DoubleClick(sender As Object, e As EventArgs)
            Dim g As GridCanvas = Grid.Canvas
            Dim p As Point = g.PointToClient(Control.MousePosition)
            If g.HitTest(p.X, p.Y).RowIndex >= 0 Then RaiseDoubleClick()
        End Sub

        Private Sub Canvas_MouseUp(sender As Object, e As MouseEventArgs)
            If e.Button <> MouseButtons.Right Then Return
            Dim hit As DataGridView.HitTestInfo = Grid.Canvas.HitTest(e.X, e.Y)
            Dim h As Integer = HandleAt(hit.RowIndex)
            RaiseEvent PopupMenuShowing(Me, New PopupMenuShowingEventArgs(New GridHitInfo(h <> InvalidHandle, h)))
        End Sub

        Private Sub Canvas_DataError(sender As Object, e As DataGridViewDataErrorEventArgs)
            e.ThrowException = False
        End Sub

        ''' <summary>Enter moves to the next editable column (EnterMoveNextColumn); Escape drops an uncommitted row.</summary>
        Private Function HandleKey(keyData As Keys) As Boolean
            Dim g As GridCanvas = Grid.Canvas
            If keyData = Keys.Escape AndAlso Not g.IsCurrentCellInEditMode AndAlso _edit IsNot Nothing Then
                CancelRow()
                Return True
            End If
            If keyData <> Keys.Enter OrElse Not OptionsNavigation.EnterMoveNextColumn OrElse g.CurrentCell Is Nothing Then Return False
            If Not VisibleCols.Any(Function(c) c.CanEdit) Then Return False
            Dim row As Integer = g.CurrentCell.RowIndex, col As Integer = g.CurrentCell.ColumnIndex
            If Not g.EndEdit() Then Return True
            Do
                col += 1
                If col >= VisibleCols.Count Then col = 0 : row += 1
                If row >= g.Rows.Count Then
                    ' Past the new-item row at the bottom: the row is posted and the fresh new-item row gets the focus.
                    If _editNew AndAlso CommitRow() Then
                        g.BeginInvoke(New Action(Sub()
                                                     Try
                                                         g.CurrentCell = g.Rows(_display.IndexOf(NewItemHandle)).Cells(VisibleCols.FindIndex(Function(c) c.CanEdit))
                                                     Catch
                                                     End Try
                                                 End Sub))
                    End If
                    Return True
                End If
            Loop Until VisibleCols(col).CanEdit
            Try
                g.CurrentCell = g.Rows(row).Cells(col)
            Catch
            End Try
            Return True
        End Function
#End Region
    End Class
End Namespace
