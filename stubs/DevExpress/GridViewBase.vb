' Stand-in for DevExpress (not the real library): the view base classes and the event arguments of
' the grid views.

Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Columns

Namespace DevExpress.XtraGrid.Views.Base

    ''' <summary>A view is a component that shows its GridControl's DataSource inside that control.</summary>
    Public MustInherit Class BaseView
        Inherits Component
        Implements ISupportInitialize

        Private _grid As GridControl
        Protected InitCount As Integer

        Public Property Name As String = ""
        Public Event DoubleClick(sender As Object, e As EventArgs)

        Public Property GridControl As GridControl
            Get
                Return _grid
            End Get
            Set(value As GridControl)
                If _grid Is value Then Return
                If _grid IsNot Nothing Then Detach()
                _grid = value
                If _grid IsNot Nothing Then Attach()
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            InitCount += 1
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            If InitCount > 0 Then InitCount -= 1
            If InitCount = 0 Then OnDataSourceChanged()
        End Sub

        Protected Sub RaiseDoubleClick()
            RaiseEvent DoubleClick(Me, EventArgs.Empty)
        End Sub

        ''' <summary>Called when the view is placed in a GridControl / taken out of it.</summary>
        Protected MustOverride Sub Attach()
        Protected MustOverride Sub Detach()
        ''' <summary>Called when the GridControl gets a new DataSource (and after initialisation).</summary>
        Friend MustOverride Sub OnDataSourceChanged()
        ''' <summary>Posts the open editor and the edited row (the grid is losing focus).</summary>
        Friend MustOverride Sub PostEdits()
    End Class

    ''' <summary>A view with columns, rows addressed by row handle, and in-place editing.</summary>
    Public MustInherit Class ColumnView
        Inherits BaseView

        Public ReadOnly Property Columns As GridColumnCollection
        Public Event CustomColumnDisplayText(sender As Object, e As CustomColumnDisplayTextEventArgs)
        Public Event ValidateRow(sender As Object, e As ValidateRowEventArgs)
        Public Event InvalidRowException(sender As Object, e As InvalidRowExceptionEventArgs)
        Public Event RowUpdated(sender As Object, e As RowObjectEventArgs)

        Protected Sub New()
            Columns = New GridColumnCollection(Me)
        End Sub

        Public MustOverride Function GetRowCellValue(rowHandle As Integer, fieldName As String) As Object
        Public MustOverride Sub SetRowCellValue(rowHandle As Integer, fieldName As String, value As Object)
        ''' <summary>Posts the value of the open in-place editor into its row.</summary>
        Public MustOverride Sub CloseEditor()
        ''' <summary>Validates and commits the edited row; True when nothing is pending or the commit worked.</summary>
        Public MustOverride Function UpdateCurrentRow() As Boolean

        Public Function GetRowCellValue(rowHandle As Integer, column As GridColumn) As Object
            If column Is Nothing Then Return Nothing
            Return GetRowCellValue(rowHandle, column.FieldName)
        End Function

        Friend MustOverride Sub OnColumnsChanged()

        Protected Function RaiseDisplayText(column As GridColumn, listSourceRowIndex As Integer, text As String) As String
            Dim e As New CustomColumnDisplayTextEventArgs(column, listSourceRowIndex, text)
            RaiseEvent CustomColumnDisplayText(Me, e)
            Return e.DisplayText
        End Function

        Protected Sub RaiseValidateRow(rowHandle As Integer)
            RaiseEvent ValidateRow(Me, New ValidateRowEventArgs(rowHandle))
        End Sub

        Protected Function RaiseInvalidRow(errorText As String) As ExceptionMode
            Dim e As New InvalidRowExceptionEventArgs(errorText)
            RaiseEvent InvalidRowException(Me, e)
            Return e.ExceptionMode
        End Function

        Protected Sub RaiseRowUpdated()
            RaiseEvent RowUpdated(Me, New RowObjectEventArgs)
        End Sub
    End Class

    Public Class CustomColumnDisplayTextEventArgs
        Inherits EventArgs
        Public ReadOnly Property Column As GridColumn
        Public ReadOnly Property ListSourceRowIndex As Integer
        Public Property DisplayText As String

        Friend Sub New(column As GridColumn, listSourceRowIndex As Integer, displayText As String)
            Me.Column = column
            Me.ListSourceRowIndex = listSourceRowIndex
            Me.DisplayText = displayText
        End Sub
    End Class

    Public Class ValidateRowEventArgs
        Inherits EventArgs
        Public ReadOnly Property RowHandle As Integer
        Friend Sub New(rowHandle As Integer)
            Me.RowHandle = rowHandle
        End Sub
    End Class

    ''' <summary>Raised when a row cannot be committed; ExceptionMode decides what the grid does next.</summary>
    Public Class InvalidRowExceptionEventArgs
        Inherits EventArgs
        Friend ReadOnly ErrorText As String
        Public Property ExceptionMode As ExceptionMode = ExceptionMode.DisplayError
        Friend Sub New(errorText As String)
            Me.ErrorText = errorText
        End Sub
    End Class

    Public Class RowObjectEventArgs
        Inherits EventArgs
        Friend Sub New()
        End Sub
    End Class
End Namespace
