' Stand-in for DevExpress (not the real library): grid columns, their options, sort info and the
' summary items shown in the footer and in group rows.

Imports DevExpress.Data
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Base

Namespace DevExpress.XtraGrid

    ''' <summary>A footer (column) or group-row summary: Sum or Count of FieldName, shown with DisplayFormat.</summary>
    Public Class GridSummaryItem
        Friend ReadOnly SummaryType As SummaryItemType
        Friend ReadOnly FieldName As String
        Friend ReadOnly DisplayFormat As String

        Friend Sub New(summaryType As SummaryItemType, fieldName As String, displayFormat As String)
            Me.SummaryType = summaryType
            Me.FieldName = If(fieldName, "")
            Me.DisplayFormat = If(displayFormat, "")
        End Sub

        ''' <summary>The summary text over the given rows, or "" when a Sum names a field the data lacks.</summary>
        Friend Function GetText(list As DataView, rows As IEnumerable(Of Integer)) As String
            Dim has As Boolean = list IsNot Nothing AndAlso list.Table.Columns.Contains(FieldName)
            Dim value As Object
            If SummaryType = SummaryItemType.Count Then
                value = rows.Count()
            ElseIf Not has Then
                Return ""
            Else
                Dim total As Decimal = 0
                For Each i As Integer In rows
                    Dim v As Object = list(i)(FieldName)
                    If Not IsDBNull(v) AndAlso IsNumeric(v) Then total += CDec(v)
                Next
                value = total
            End If
            If DisplayFormat = "" Then Return value.ToString()
            Return String.Format(DisplayFormat, value)
        End Function
    End Class

    Public Class GridColumnSummaryItem
        Inherits GridSummaryItem
        Public Sub New(summaryType As SummaryItemType, fieldName As String, displayFormat As String)
            MyBase.New(summaryType, fieldName, displayFormat)
        End Sub
    End Class

    ''' <summary>A summary shown in each group row (showInGroupColumnFooter is accepted; the text goes in the group row).</summary>
    Public Class GridGroupSummaryItem
        Inherits GridSummaryItem
        Public Sub New(summaryType As SummaryItemType, fieldName As String, showInGroupColumnFooter As Columns.GridColumn, displayFormat As String)
            MyBase.New(summaryType, fieldName, displayFormat)
        End Sub
    End Class

    Public Class GridSummaryItemCollection
        Inherits DevExpress.Utils.RangeCollection(Of GridSummaryItem)
    End Class
End Namespace

Namespace DevExpress.XtraGrid.Columns

    Public Class OptionsColumn
        Friend Changed As Action
        Private _allowEdit As Boolean = True, _readOnly As Boolean
        Public Property AllowFocus As Boolean = True
        Public Property FixedWidth As Boolean
        Public Property TabStop As Boolean = True

        Public Property AllowEdit As Boolean
            Get
                Return _allowEdit
            End Get
            Set(value As Boolean)
                _allowEdit = value : If Changed IsNot Nothing Then Changed()
            End Set
        End Property

        Public Property [ReadOnly] As Boolean
            Get
                Return _readOnly
            End Get
            Set(value As Boolean)
                _readOnly = value : If Changed IsNot Nothing Then Changed()
            End Set
        End Property
    End Class

    ''' <summary>A column of a view: bound by FieldName (unbound when empty), shown when Visible.</summary>
    Public Class GridColumn
        Inherits Component

        Private _caption As String = "", _fieldName As String = "", _visible As Boolean, _visibleIndex As Integer = -1
        Private _width As Integer = 75
        Friend View As ColumnView

        Public Property Name As String = ""
        Public Property ColumnEdit As RepositoryItem
        Public ReadOnly Property DisplayFormat As New FormatInfo
        Public ReadOnly Property AppearanceCell As New AppearanceObject
        Public ReadOnly Property AppearanceHeader As New AppearanceObject
        Public ReadOnly Property OptionsColumn As New OptionsColumn With {.Changed = AddressOf Changed}
        Public ReadOnly Property Summary As New GridSummaryItemCollection With {.Changed = AddressOf Changed}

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
                Return _fieldName
            End Get
            Set(value As String)
                _fieldName = If(value, "") : Changed()
            End Set
        End Property

        ''' <summary>Visible = True without a VisibleIndex puts the column after the others.</summary>
        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                If value = _visible Then Return
                _visible = value
                _visibleIndex = If(value, Integer.MaxValue, -1)
                Changed()
            End Set
        End Property

        Public Property VisibleIndex As Integer
            Get
                Return _visibleIndex
            End Get
            Set(value As Integer)
                _visibleIndex = value
                _visible = value >= 0
                Changed()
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

        Friend ReadOnly Property CanEdit As Boolean
            Get
                Return OptionsColumn.AllowEdit AndAlso Not OptionsColumn.ReadOnly AndAlso FieldName <> ""
            End Get
        End Property

        Friend Sub Changed()
            If View IsNot Nothing Then View.OnColumnsChanged()
        End Sub
    End Class

    ''' <summary>View.Columns: by position, or by FieldName (Nothing when no column has it).</summary>
    Public Class GridColumnCollection
        Inherits System.Collections.ObjectModel.Collection(Of GridColumn)
        Private ReadOnly _view As ColumnView

        Friend Sub New(view As ColumnView)
            _view = view
        End Sub

        Default Public Overloads ReadOnly Property Item(fieldName As String) As GridColumn
            Get
                For Each c As GridColumn In Me
                    If String.Equals(c.FieldName, fieldName, StringComparison.OrdinalIgnoreCase) Then Return c
                Next
                Return Nothing
            End Get
        End Property

        Public Sub AddRange(columns As GridColumn())
            For Each c As GridColumn In columns
                Add(c)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As GridColumn)
            MyBase.InsertItem(index, item)
            item.View = _view
            _view.OnColumnsChanged()
        End Sub

        Protected Overrides Sub ClearItems()
            For Each c As GridColumn In Me
                c.View = Nothing
            Next
            MyBase.ClearItems()
            _view.OnColumnsChanged()
        End Sub
    End Class

    ''' <summary>Sorting (and, with GroupCount, grouping) by a column.</summary>
    Public Class GridColumnSortInfo
        Friend ReadOnly Column As GridColumn
        Friend ReadOnly SortOrder As ColumnSortOrder

        Public Sub New(column As GridColumn, sortOrder As ColumnSortOrder)
            Me.Column = column
            Me.SortOrder = sortOrder
        End Sub
    End Class

    Public Class GridColumnSortInfoCollection
        Inherits DevExpress.Utils.RangeCollection(Of GridColumnSortInfo)
    End Class
End Namespace
