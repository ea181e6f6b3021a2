''' <summary>
''' Asks for the cleanup password (parametros.senhalimpeza, set in frmSenhaLimpeza) before
''' frmLimparOrcamento; wl_confirma = True when it is right. Until a password has been set the
''' cleanup stays closed.
''' </summary>
Public Class frmPedidoSenhaLimpeza

    Private Sub frmPedidoSenhaLimpeza_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtSenha.Clear()
    End Sub

    Private Sub cmdConfirma_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdConfirma.Click
        Dim comando As New OleDb.OleDbCommand
        comando.Connection = cn
        comando.CommandText = "select senhalimpeza from parametros"

        Dim wc_senha As String
        Try
            cn.Open()
            ' Appending "" makes a Null column or an empty result read as "". The blank check
            ' below treats that as no password having been set.
            wc_senha = comando.ExecuteScalar() & ""
            cn.Close()
        Catch ex As Exception
            ' The shared connection is closed before the error message, so later commands can open
            ' it again.
            If cn.State = ConnectionState.Open Then cn.Close()
            mensagem_erro2(Err.Description, Err.GetException.ToString, Err.Number)
            Exit Sub
        End Try

        If Trim(wc_senha) = "" Then
            mensagem("A senha de limpeza ainda não foi cadastrada. Cadastre-a na opção Senha de Limpeza.")
            Exit Sub
        End If
        ' The typed text goes through criptSenha before the comparison, so the stored value must
        ' be in the form criptSenha produces. A mismatch clears the box for another try.
        If criptSenha(txtSenha.Text) <> wc_senha Then
            mensagem("Senha inválida.")
            txtSenha.Clear()
            txtSenha.Focus()
            Exit Sub
        End If
        ' Only this path sets wl_confirma, and every other exit leaves it as it was.
        wl_confirma = True
        Me.Dispose()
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
