''' <summary>
''' The report preview window that ShowReportRibbon fills: it sets Text and PrintControl1.PrintingSystem,
''' then shows it over Form1.
''' </summary>
Public Class frmReportRibbon
    Private Sub frmReportRibbon_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub
End Class
