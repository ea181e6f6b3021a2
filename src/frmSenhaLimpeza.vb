''' <summary>
''' Sets the cleanup password that frmPedidoSenhaLimpeza asks for before frmLimparOrcamento. It is
''' kept in parametros.senhalimpeza scrambled by criptSenha, as the producers' passwords are.
''' </summary>
Public Class frmSenhaLimpeza

    Private Sub frmSenhaLimpeza_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtSenha.Clear()
        txtConfirma.Clear()
    End Sub

    Private Sub cmdSalvar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSalvar.Click
        ' Only an empty field is refused; nothing is trimmed, so spaces count as part of the
        ' password.
        If txtSenha.Text = "" Then
            mensagem("Digite a nova senha.")
            txtSenha.Focus()
            Exit Sub
        End If
        ' The two entries must match exactly; on a mismatch only the confirmation is cleared,
        ' keeping the first entry.
        If txtSenha.Text <> txtConfirma.Text Then
            mensagem("A confirmação não confere com a senha digitada.")
            txtConfirma.Clear()
            txtConfirma.Focus()
            Exit Sub
        End If

        Dim comando As New OleDb.OleDbCommand
        comando.Connection = cn
        ' There is no WHERE clause, so every row of parametros gets the new value.
        comando.CommandText = "update parametros set senhalimpeza=@psenhalimpeza"
        comando.Parameters.Add("psenhalimpeza", OleDb.OleDbType.VarChar)
        ' Only the criptSenha form is written; the typed text itself is not stored, and no
        ' in-memory copy is changed here.
        comando.Parameters("psenhalimpeza").Value = criptSenha(txtSenha.Text)

        cn.Open()
        Dim transacao As OleDb.OleDbTransaction = cn.BeginTransaction()
        comando.Transaction = transacao
        Try
            comando.ExecuteNonQuery()
            ' The message and closing come only after Commit, so a failed write keeps the form
            ' open with its text.
            transacao.Commit()
            cn.Close()
            mensagem("Senha de limpeza cadastrada com sucesso.")
            Me.Dispose()
        Catch ex As Exception
            ' Rollback keeps the previous password, and closing cn lets the next Open succeed.
            transacao.Rollback()
            cn.Close()
            mensagem_erro2(Err.Description, Err.GetException.ToString, Err.Number)
        End Try
    End Sub

    Private Sub txtSenha_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSenha.KeyPress
        muda_enter(e, txtConfirma)
    End Sub

    Private Sub txtConfirma_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtConfirma.KeyPress
        muda_enter(e, cmdSalvar)
    End Sub

    Private Sub cmdSair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSair.Click
        Me.Dispose()
    End Sub

    Private Sub cmdAjuda_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAjuda.Click
        wc_formhelp = Me.Name.ToString
        frmHelp.Show()
    End Sub
End Class
