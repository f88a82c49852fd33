''' <summary>
''' The "please wait" window shown while a prompt or a report loads.
''' </summary>
Public Class frmProgress2
    Inherits frmProgress

    Public Sub New()
        MyBase.New()
        Me.PB.Visible = False
    End Sub
End Class
