''' <summary>
''' Switches the session to another user with the same check as frmLogin. The user list is read
''' again, so users and passwords changed in this session count.
''' </summary>
Public Class frmTrocaUsuario

    Private Sub frmTrocaUsuario_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cn.Open()
        carrega_tabela("usuarios", "produtores", "ordem", dsParametros)
        cn.Close()
        cmbUsuario.DataSource = dsParametros.Tables("usuarios")
        cmbUsuario.DisplayMember = "descricao"
        cmbUsuario.ValueMember = "codigo"
        cmbUsuario.SelectedValue = stUsuario.CODUSUARIO
    End Sub

    Private Sub cmdConfirma_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdConfirma.Click
        If frmLogin.confere_usuario(Val(cmbUsuario.SelectedValue & ""), txtSenha.Text) Then
            ' frmPrincipal reloads its grid for the new user when it is activated again.
            wl_carregaclientes = True
            Me.Dispose()
        Else
            txtSenha.Text = ""
            txtSenha.Focus()
        End If
    End Sub

    Private Sub cmdCancela_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancela.Click
        Me.Dispose()
    End Sub
End Class
