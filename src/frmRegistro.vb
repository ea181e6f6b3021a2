''' <summary>
''' First access: the registration number the user received by e-mail is stored in controle and in
''' the controle row of dsParametros, and primeira is cleared. Cancelling leaves wl_confirma False,
''' which ends the login.
''' </summary>
Public Class frmRegistro

    Private Sub frmRegistro_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' procedimentos_entrada sets wl_avisosenha on the first access.
        lblAviso.Visible = wl_avisosenha
        txtRegistro.Text = dsParametros.Tables("controle").Rows(0).Item("registro").ToString
    End Sub

    Private Sub cmdConfirma_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdConfirma.Click
        Dim cmd As New OleDb.OleDbCommand
        Dim tran As OleDb.OleDbTransaction

        If Trim(txtRegistro.Text) = "" Then
            mensagem("Digite o Número do Registro.")
            Exit Sub
        End If

        cmd.Connection = cn
        cmd.CommandText = "update controle set registro=@pregistro,primeira=@pprimeira"
        cmd.Parameters.Add("pregistro", OleDb.OleDbType.VarChar)
        cmd.Parameters.Add("pprimeira", OleDb.OleDbType.VarChar)
        cmd.Parameters("pregistro").Value = Trim(txtRegistro.Text)
        cmd.Parameters("pprimeira").Value = "0"

        cn.Open()
        tran = cn.BeginTransaction
        cmd.Transaction = tran
        Try
            cmd.ExecuteNonQuery()
            tran.Commit()
            cn.Close()
            ' procedimentos_entrada goes on with the row in memory.
            With dsParametros.Tables("controle").Rows(0)
                .Item("registro") = Trim(txtRegistro.Text)
                .Item("primeira") = "0"
            End With
            wl_confirma = True
            Me.Dispose()
        Catch ex As Exception
            tran.Rollback()
            If cn.State = ConnectionState.Open Then cn.Close()
            mensagem_erro2(Err.Description, Err.GetException.ToString, Err.Number)
        End Try
    End Sub

    Private Sub cmdCancela_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancela.Click
        Me.Dispose()
    End Sub
End Class
