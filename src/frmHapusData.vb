''' <summary>
''' Lets the user tick groups of tables and then empties every table whose box is checked. Changing
''' a parent box copies its state down to its child boxes: CheckEdit1 covers 2 through 5, CheckEdit2
''' covers 3 through 5, CheckEdit3 covers 4 and 5, and CheckEdit6 covers 7 and 8. The delete button
''' reads only the final box states, so a child unchecked after its parent is skipped.
''' </summary>
Public Class frmHapusData
    Private Sub cmdKeluar_Click(sender As Object, e As EventArgs) Handles cmdKeluar.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Changing a child box never changes CheckEdit6 back.
    ''' </summary>
    Private Sub CheckEdit6_CheckedChanged(sender As Object, e As EventArgs) Handles CheckEdit6.CheckedChanged
        Me.CheckEdit7.Checked = CheckEdit6.Checked
        Me.CheckEdit8.Checked = CheckEdit6.Checked
    End Sub

    Private Sub CheckEdit3_CheckedChanged(sender As Object, e As EventArgs) Handles CheckEdit3.CheckedChanged
        Me.CheckEdit4.Checked = CheckEdit3.Checked
        Me.CheckEdit5.Checked = CheckEdit3.Checked
    End Sub

    Private Sub CheckEdit2_CheckedChanged(sender As Object, e As EventArgs) Handles CheckEdit2.CheckedChanged
        ' Setting CheckEdit3 can fire its own handler, which assigns 4 and 5 again to the same
        ' value.
        Me.CheckEdit3.Checked = CheckEdit2.Checked
        Me.CheckEdit4.Checked = CheckEdit2.Checked
        Me.CheckEdit5.Checked = CheckEdit2.Checked
    End Sub

    Private Sub CheckEdit1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckEdit1.CheckedChanged
        Me.CheckEdit2.Checked = CheckEdit1.Checked
        Me.CheckEdit3.Checked = CheckEdit1.Checked
        Me.CheckEdit4.Checked = CheckEdit1.Checked
        Me.CheckEdit5.Checked = CheckEdit1.Checked
    End Sub

    ''' <summary>
    ''' Each checked box runs an unfiltered DELETE that removes every row of its table, in the fixed
    ''' order below. Boxes 7 and 8 each clear two tables.
    ''' </summary>
    Private Sub cmdUbah_Click(sender As Object, e As EventArgs) Handles cmdUbah.Click

        If Me.CheckEdit1.Checked = True Then
            ExecuteSQL_MULTI(CONNECTION_STRING, "DELETE FROM MJAMAAH")
        End If
        If Me.CheckEdit2.Checked = True Then
            ExecuteSQL_MULTI(CONNECTION_STRING, "DELETE FROM MKETERANGAN_IR")
        End If
        If Me.CheckEdit3.Checked = True Then
            ExecuteSQL_MULTI(CONNECTION_STRING, "DELETE FROM MTEMPLATE_IR")
        End If
        If Me.CheckEdit4.Checked = True Then
            ExecuteSQL_MULTI(CONNECTION_STRING, "DELETE FROM TBULANAN_IR")
        End If
        If Me.CheckEdit5.Checked = True Then
            ExecuteSQL_MULTI(CONNECTION_STRING, "DELETE FROM TSETORAN_KU2")
        End If
        If Me.CheckEdit6.Checked = True Then
            ExecuteSQL_MULTI(CONNECTION_STRING, "DELETE FROM MTIPE_KAS")
        End If
        If Me.CheckEdit7.Checked = True Then
            ExecuteSQL_MULTI(CONNECTION_STRING, "DELETE FROM TKAS_MASUKA")
            ExecuteSQL_MULTI(CONNECTION_STRING, "DELETE FROM TKAS_MASUKB")
        End If
        If Me.CheckEdit8.Checked = True Then
            ExecuteSQL_MULTI(CONNECTION_STRING, "DELETE FROM TKAS_KELUARA")
            ExecuteSQL_MULTI(CONNECTION_STRING, "DELETE FROM TKAS_KELUARB")
        End If
        ' The confirmation appears whether or not any box was checked.
        MsgBox("Data berhasil dihapus.", vbInformation, "Hapus Data")
    End Sub

End Class
