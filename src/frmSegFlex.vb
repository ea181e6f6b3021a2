''' <summary>
''' Link to SegFlex/ConecSeg: chooses the program's folder (the quote forms read its db\sfdb.mdb
''' or db\conecdb.mdb), kept in parametros.pastasegflex and in wc_pastasegflex. An empty folder
''' removes the link, and the quote forms hide their "Cliente SegFlex" button.
''' </summary>
Public Class frmSegFlex

    Private Sub frmSegFlex_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtPasta.Text = wc_pastasegflex
    End Sub

    Private Sub cmdBuscar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBuscar.Click
        If fbdPasta.ShowDialog() = DialogResult.OK Then
            txtPasta.Text = fbdPasta.SelectedPath
        End If
    End Sub

    Private Sub cmdSalvar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSalvar.Click
        Dim comando As New OleDb.OleDbCommand
        comando.Connection = cn
        comando.CommandText = "update parametros set pastasegflex=@ppastasegflex"
        comando.Parameters.Add("ppastasegflex", OleDb.OleDbType.VarChar)
        comando.Parameters("ppastasegflex").Value = Trim(txtPasta.Text)

        cn.Open()
        Dim transacao As OleDb.OleDbTransaction = cn.BeginTransaction()
        comando.Transaction = transacao
        Try
            comando.ExecuteNonQuery()
            transacao.Commit()
            cn.Close()
            wc_pastasegflex = Trim(txtPasta.Text)
            Me.Dispose()
        Catch ex As Exception
            transacao.Rollback()
            cn.Close()
            mensagem_erro2(Err.Description, Err.GetException.ToString, Err.Number)
        End Try
    End Sub

    Private Sub cmdSair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSair.Click
        Me.Dispose()
    End Sub

    Private Sub cmdAjuda_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAjuda.Click
        wc_formhelp = Me.Name.ToString
        frmHelp.Show()
    End Sub
End Class
