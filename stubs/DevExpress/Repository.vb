' Stand-in for DevExpress (not the real library): the in-place editor settings a grid column can use
' (GridColumn.ColumnEdit) and GridControl.RepositoryItems holds.

Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls

Namespace DevExpress.XtraEditors.Repository

    ''' <summary>Base of the in-place editor settings; a component the designer initialises.</summary>
    Public Class RepositoryItem
        Inherits Component
        Implements ISupportInitialize

        Public Property Name As String = ""
        Public Property AutoHeight As Boolean = True

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>Text editor settings; PasswordChar masks the cell text of a column that uses it.</summary>
    Public Class RepositoryItemTextEdit
        Inherits RepositoryItem
        Public Property PasswordChar As Char
    End Class

    ''' <summary>A cell with buttons; the grid shows the buttons and raises ButtonClick when one is pressed.</summary>
    Public Class RepositoryItemButtonEdit
        Inherits RepositoryItemTextEdit

        Public ReadOnly Property Buttons As New EditorButtonCollection
        Public Property TextEditStyle As TextEditStyles = TextEditStyles.Standard
        Public Event ButtonClick As ButtonPressedEventHandler

        Friend Sub RaiseButtonClick(sender As Object, button As EditorButton)
            RaiseEvent ButtonClick(sender, New ButtonPressedEventArgs(button))
        End Sub
    End Class

    ''' <summary>Numeric in-place editor: shows DisplayFormat, edits in EditFormat, NullText for empty cells.</summary>
    Public Class RepositoryItemSpinEdit
        Inherits RepositoryItemTextEdit
        Public ReadOnly Property DisplayFormat As New FormatInfo
        Public ReadOnly Property EditFormat As New FormatInfo
        Public Property NullText As String = ""
    End Class

    ''' <summary>GridControl.RepositoryItems.</summary>
    Public Class RepositoryItemCollection
        Inherits RangeCollection(Of RepositoryItem)
    End Class
End Namespace
