' Stand-in for DevExpress (not the real library): skin settings, accepted and ignored (plain WinForms look).

Namespace DevExpress.LookAndFeel
    Public Class UserLookAndFeel
        Public Property SkinName As String = ""
        Public Property UseDefaultLookAndFeel As Boolean = True
        Public Property UseWindowsXPTheme As Boolean

        ''' <summary>The application-wide settings.</summary>
        Public Shared ReadOnly Property [Default] As New UserLookAndFeel
    End Class

    Public Class DefaultLookAndFeel
        Inherits Component

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub
    End Class
End Namespace
