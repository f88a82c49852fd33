''' <summary>
''' Progress window of long jobs: lblInfo says what runs, PB counts the steps.
''' </summary>
Public Class frmProgress
End Class
