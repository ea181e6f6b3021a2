Imports System.Data.OleDb
Public Class frmFormasManutencao

    ''' <summary>
    ''' Each time the form is activated, focus returns to the name box, and setting SelectionLength
    ''' to 0 leaves its text unselected.
    ''' </summary>
    Private Sub frmFormasManutencao_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        txtNome.Focus()
        txtNome.SelectionLength = 0
    End Sub

    Private Sub frmFormasManutencao_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Mode "A" fills the fields from the row in frmFormas.ds.Tables(0) at the grid's current
        ' row index; any other mode starts with an empty name and the first quantity item.
        If wc_auxoperacao = "A" Then
            Dim row As DataRow
            row = frmFormas.ds.Tables(0).Rows(frmFormas.dbg.CurrentRow.Index)
            txtNome.Text = row.Item("descricao")
            ' The stored qtd maps to a zero-based combo index, so qtd 1 selects the first item and
            ' qtd 3 selects the third.
            cmbQtd.SelectedIndex = row.Item("qtd") - 1
            row = Nothing
        Else
            txtNome.Clear()
            cmbQtd.SelectedIndex = 0
        End If
    End Sub

    Private Sub cmdSalvar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSalvar.Click
        Dim c As New OleDbCommand
        ' An empty name stops the save before any database work; a name of only spaces is still
        ' accepted.
        If txtNome.Text = "" Then
            mensagem("Descrição da forma de pagamento deve ser preenchida.")
            Exit Sub
        End If

        If wc_auxoperacao = "I" Then
            c.Connection = cn
            ' New rows always start with padraoexibe, padrao and pessoas set to 'N'.
            c.CommandText = "insert into formapag (descricao,qtd,padraoexibe,padrao,pessoas) values (@pdescricao,@pqtd,'N','N','N')"
            c.Parameters.Add("pdescricao", OleDbType.VarChar)
            c.Parameters.Add("pqtd", OleDbType.TinyInt)
            c.Parameters("pdescricao").Value = txtNome.Text
            ' Val turns the selected text into a number, so "3" gives 3 and non-numeric text gives
            ' 0.
            c.Parameters("pqtd").Value = Val(cmbQtd.Text)

            '**pequisar codigo
            Dim cpegcodigo As New OleDbCommand

            ' Runs inside the insert's transaction and reads the codigo of the row just added.
            cpegcodigo.CommandText = "select @@IDENTITY"
            cpegcodigo.Connection = cn

            Dim cgravaordem As New OleDbCommand
            cgravaordem.Connection = cn
            ' This copies the new row's codigo into its ordem, so codigo 12 gets ordem 12.
            cgravaordem.CommandText = "update formapag set ordem=@pordem where codigo=@pordem"
            cgravaordem.Parameters.Add("pordem", OleDbType.Integer)

            Dim tran As OleDbTransaction = Nothing

            ' The insert, the identity read and the ordem update share one transaction, which is
            ' committed only after all three succeed.
            Try
                cn.Open()
                tran = cn.BeginTransaction

                c.Transaction = tran
                cpegcodigo.Transaction = tran
                cgravaordem.Transaction = tran

                c.ExecuteNonQuery()
                Dim i As Integer = cpegcodigo.ExecuteScalar
                cgravaordem.Parameters("pordem").Value = i
                cgravaordem.ExecuteNonQuery()

                tran.Commit()

                cn.Close()
                ' wl_confirma is set only on success, and then the form is closed.
                wl_confirma = True
                Me.Dispose()
            Catch ex As Exception
                ' tran is still Nothing if opening the connection failed, so there is nothing to
                ' roll back then.
                If tran IsNot Nothing Then tran.Rollback()
                If cn.State = ConnectionState.Open Then cn.Close()
                Rotinas.mensagem_erro2(Err.Description, Err.GetException.ToString, Err.Number)
            End Try
        Else
            ' Any mode other than "I" updates the existing row.
            c.CommandText = "update formapag set descricao=@pdescricao,qtd=@pqtd where codigo=@pcodigo"
            c.Parameters.Add("pdescricao", OleDbType.VarChar)
            c.Parameters.Add("pqtd", OleDbType.TinyInt)
            c.Parameters.Add("pcodigo", OleDbType.Integer)
            c.Parameters("pdescricao").Value = txtNome.Text
            c.Parameters("pqtd").Value = Val(cmbQtd.Text)
            ' The key is read again from the grid's current row at save time, not kept from Load.
            c.Parameters("pcodigo").Value = frmFormas.ds.Tables(0).Rows(frmFormas.dbg.CurrentRow.Index).Item("codigo")
            c.Connection = cn
            Try
                cn.Open()
                c.ExecuteNonQuery()
                cn.Close()
                wl_confirma = True
                Me.Dispose()
            Catch ex As Exception
                If cn.State = ConnectionState.Open Then cn.Close()
                Rotinas.mensagem_erro2(Err.Description, Err.GetException.ToString, Err.Number)
            End Try
        End If
    End Sub

    Private Sub txtNome_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtNome.KeyPress
        ' Key presses in the name box go to Rotinas.muda_enter with cmbQtd as the target.
        Rotinas.muda_enter(e, cmbQtd)
    End Sub

    Private Sub cmbQtd_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbQtd.KeyPress
        ' Key presses in the combo go to Rotinas.muda_enter with cmdSalvar as the target.
        Rotinas.muda_enter(e, cmdSalvar)
    End Sub

    Private Sub cmdSair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSair.Click
        Me.Dispose()
    End Sub

    Private Sub cmdAjuda_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdAjuda.Click
        ' This form's name is stored in wc_formhelp before frmHelp is shown.
        wc_formhelp = Me.Name.ToString
        frmHelp.Show()
    End Sub
End Class
