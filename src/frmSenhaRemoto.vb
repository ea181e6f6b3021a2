''' <summary>
''' Remote support lets someone outside take over this computer, so an administrator's password
''' (produtores.senha, scrambled by criptSenha as the login compares it) is asked first;
''' wl_confirma = True when it is right. An administrator without a password passes, as at the
''' login.
''' </summary>
Public Class frmSenhaRemoto

    Private Sub frmSenhaRemoto_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtSenha.Clear()
    End Sub

    Private Sub cmdConfirma_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdConfirma.Click
        Dim comando As New OleDb.OleDbCommand
        comando.Connection = cn
        comando.CommandText = "select count(*) from produtores where adm='S' and (senha is null or senha='' or senha=@psenha)"
        comando.Parameters.Add("psenha", OleDb.OleDbType.VarChar)
        comando.Parameters("psenha").Value = criptSenha(txtSenha.Text)

        Dim wn_qtd As Integer
        Try
            cn.Open()
            wn_qtd = comando.ExecuteScalar()
            cn.Close()
        Catch ex As Exception
            If cn.State = ConnectionState.Open Then cn.Close()
            mensagem_erro2(Err.Description, Err.GetException.ToString, Err.Number)
            Exit Sub
        End Try

        If wn_qtd = 0 Then
            mensagem("Senha inválida.")
            txtSenha.Clear()
            txtSenha.Focus()
            Exit Sub
        End If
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
