''' <summary>
''' Release password: support sends it for the registration number shown here. It is accepted
''' only when it equals criptSenha of controle.registro, the same test that frmPrincipal and the
''' entry checks make, and is then kept in controle.liberacao.
''' </summary>
Public Class frmSenhaLiberacao

    ''' <summary>
    ''' Only row 0 of controle is read here and in the check below, so the registration shown is the
    ''' one the password must match.
    ''' </summary>
    Private Sub frmSenhaLiberacao_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblRegistro.Text = dsParametros.Tables("controle").Rows(0)("registro").ToString
        txtSenha.Clear()
    End Sub

    Private Sub cmdConfirma_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdConfirma.Click
        ' Surrounding spaces are dropped before comparing, and the same trimmed text is what gets
        ' saved.
        If Trim(txtSenha.Text) <> criptSenha(dsParametros.Tables("controle").Rows(0)("registro")) Then
            mensagem("Senha de liberação inválida.")
            txtSenha.Clear()
            txtSenha.Focus()
            Exit Sub
        End If

        Dim comando As New OleDb.OleDbCommand
        comando.Connection = cn
        ' There is no WHERE clause, so every row of controle receives the password, while the code
        ' reads only row 0.
        comando.CommandText = "update controle set liberacao=@pliberacao"
        comando.Parameters.Add("pliberacao", OleDb.OleDbType.VarChar)
        comando.Parameters("pliberacao").Value = Trim(txtSenha.Text)

        cn.Open()
        Dim transacao As OleDb.OleDbTransaction = cn.BeginTransaction()
        comando.Transaction = transacao
        Try
            comando.ExecuteNonQuery()
            transacao.Commit()
            cn.Close()
            ' The in-memory row changes only after Commit, so this session sees the new password
            ' without rereading, and a failed write leaves it as it was.
            dsParametros.Tables("controle").Rows(0).Item("liberacao") = Trim(txtSenha.Text)
            mensagem("Sistema liberado com sucesso.")
            Me.Dispose()
        Catch ex As Exception
            ' Rolling back and closing leaves cn closed, as each handler here expects when it
            ' calls Open.
            transacao.Rollback()
            cn.Close()
            mensagem_erro2(Err.Description, Err.GetException.ToString, Err.Number)
        End Try
    End Sub

    Private Sub txtSenha_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSenha.KeyPress
        muda_enter(e, cmdConfirma)
    End Sub

    Private Sub cmdSair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSair.Click
        Me.Dispose()
    End Sub

    Private Sub cmdAjuda_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAjuda.Click
        wc_formhelp = Me.Name.ToString
        frmHelp.Show()
    End Sub
End Class
