''' <summary>
''' Sets a new password for the producer at frmProdutores' current grid row. Load captures that
''' producer's code and shows its name; cmdSalvar checks that the password is not empty and matches
''' its confirmation, then writes the criptSenha result to produtores.senha in a transaction and
''' closes on success.
''' </summary>
Public Class frmProdutoresSenha

    Dim wn_codprodutor As Integer

    Private Sub frmProdutoresSenha_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' frmProdutores has already checked that a non-administrator only reaches his own row.
        With frmProdutores.ds.Tables(0).Rows(frmProdutores.dbg.CurrentRow.Index)
            ' The code is taken once at load, so the save targets this producer whatever row the
            ' grid shows later.
            wn_codprodutor = .Item("codigo")
            lblProdutor.Text = .Item("descricao").ToString
        End With
        txtSenha.Clear()
        txtConfirma.Clear()
    End Sub

    Private Sub cmdSalvar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSalvar.Click
        ' Only empty text is rejected; the password is neither trimmed nor length-checked, so
        ' spaces count as characters.
        If txtSenha.Text = "" Then
            mensagem("Digite a nova senha.")
            txtSenha.Focus()
            Exit Sub
        End If
        If txtSenha.Text <> txtConfirma.Text Then
            mensagem("A confirmação não confere com a senha digitada.")
            ' Only the confirmation is cleared, so the user retypes just that field.
            txtConfirma.Clear()
            txtConfirma.Focus()
            Exit Sub
        End If

        ' The password is kept scrambled, the same way the login compares it.
        Dim sql As New OleDb.OleDbCommand("update produtores set senha=@psenha where codigo=@pcodigo", cn)
        sql.Parameters.Add("psenha", OleDb.OleDbType.VarChar)
        sql.Parameters.Add("pcodigo", OleDb.OleDbType.Integer)
        sql.Parameters("psenha").Value = criptSenha(txtSenha.Text)
        sql.Parameters("pcodigo").Value = wn_codprodutor

        cn.Open()
        Dim iTran As OleDb.OleDbTransaction = cn.BeginTransaction()
        sql.Transaction = iTran
        Try
            sql.ExecuteNonQuery()
            iTran.Commit()
            cn.Close()
            mensagem("Senha alterada com sucesso.")
            Me.Dispose()
        Catch ex As Exception
            ' A failed update is rolled back and the form stays open so the user can try again.
            iTran.Rollback()
            If cn.State = ConnectionState.Open Then cn.Close()
            mensagem_erro2(Err.Description, Err.GetException.ToString, Err.Number)
        End Try
    End Sub

    Private Sub txtSenha_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSenha.KeyPress
        ' muda_enter receives each key together with the next control in the chain: password,
        ' confirmation, then the save button.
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
