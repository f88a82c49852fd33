' The picker behind Database.ShowPrompt: runs Prompts.sQuery, lists the rows (one column per query
' column) and lets the user narrow them by typing. Enter or a double-click picks the focused row
' (DialogResult.OK); Escape cancels. Grid and editors come from the DevExpress stand-in (not the real library).
Public Class frmPrompt
    Private dtPrompt As DataTable

    ''' <summary>Reloads on every showing, because ShowPrompt may reuse the same instance for another query.</summary>
    Private Sub frmPrompt_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        If Visible Then LoadPrompt()
    End Sub

    Private Sub LoadPrompt()
        Dim sCon As String = If(Prompts.sCON_STRING = "", CONNECTION_STRING, Prompts.sCON_STRING)
        Dim sQuery As String = Prompts.sQuery
        If Prompts.sLimit <> "" Then sQuery &= " LIMIT " & Prompts.sLimit
        Dim ds As DataSet = GetDataSet_MULTI(sCon, "PROMPT", sQuery)
        dtPrompt = If(ds Is Nothing OrElse Not ds.Tables.Contains("PROMPT"), New DataTable, ds.Tables("PROMPT"))
        ' sOrder holds ORDER BY terms such as "NO_KAS DESC"; the loaded rows are sorted by them.
        If Prompts.sOrder IsNot Nothing Then
            Try
                dtPrompt.DefaultView.Sort = String.Join(",", Prompts.sOrder)
            Catch ex As Exception
            End Try
        End If
        txtCari.Text = ""
        GridView1.Columns.Clear()
        grdGrid.DataSource = dtPrompt
        For i As Integer = 0 To GridView1.Columns.Count - 1
            With GridView1.Columns(i)
                If Prompts.sHeader IsNot Nothing AndAlso i <= UBound(Prompts.sHeader) Then .Caption = Prompts.sHeader(i)
                If Prompts.iWidth IsNot Nothing AndAlso i <= UBound(Prompts.iWidth) Then .Width = Prompts.iWidth(i)
                If Prompts.bVisible IsNot Nothing AndAlso i <= UBound(Prompts.bVisible) Then .Visible = Prompts.bVisible(i)
                .OptionsColumn.AllowEdit = False
            End With
        Next
        GridView1.FocusedRowHandle = 0
        txtCari.Focus()
    End Sub

    ''' <summary>Keeps the rows whose columns contain the typed text, whatever Prompts.bWhere says.</summary>
    Private Sub txtCari_EditValueChanged(sender As Object, e As EventArgs) Handles txtCari.EditValueChanged
        If dtPrompt Is Nothing Then Exit Sub
        Dim sCari As String = ""
        For Each ch As Char In txtCari.Text.Trim()
            sCari &= If("*%[]".Contains(ch), "[" & ch & "]", If(ch = "'"c, "''", ch.ToString()))
        Next
        Dim sFilter As New List(Of String)
        If sCari <> "" Then
            For Each dc As DataColumn In dtPrompt.Columns
                sFilter.Add("CONVERT([" & dc.ColumnName.Replace("]", "\]") & "], 'System.String') LIKE '%" & sCari & "%'")
            Next
        End If
        dtPrompt.DefaultView.RowFilter = String.Join(" OR ", sFilter)
        GridView1.FocusedRowHandle = 0
    End Sub

    Private Sub PilihData()
        If GridView1.IsDataRow(GridView1.FocusedRowHandle) Then Me.DialogResult = DialogResult.OK
    End Sub

    Private Sub GridView1_DoubleClick(sender As Object, e As EventArgs) Handles GridView1.DoubleClick
        PilihData()
    End Sub

    ''' <summary>Enter picks, Escape cancels; Up/Down in the search box move through the rows.</summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, keyData As Keys) As Boolean
        Select Case keyData
            Case Keys.Enter
                PilihData()
                Return True
            Case Keys.Escape
                Me.DialogResult = DialogResult.Cancel
                Return True
            Case Keys.Up, Keys.Down
                If txtCari.ContainsFocus Then
                    Dim h As Integer = GridView1.FocusedRowHandle + If(keyData = Keys.Up, -1, 1)
                    If GridView1.IsDataRow(h) Then GridView1.FocusedRowHandle = h
                    Return True
                End If
        End Select
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
End Class
