''' <summary>
''' Progress window of CheckDatabase.
''' </summary>
Public Class frmProgress3
    Inherits frmProgress
End Class
