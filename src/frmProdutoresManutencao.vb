''' <summary>
''' Lets the user add a producer or edit the name and contact fields of an existing one. Load fills
''' the fields from frmProdutores' current grid row when wc_auxoperacao is "A" and clears them
''' otherwise. cmdSalvar inserts when wc_auxoperacao is "I" and otherwise updates the producer at
''' the grid's current index; an insert also reads the new identity and writes it into ordem, all in
''' one transaction on cn. Success sets wl_confirma and disposes the form, while failure rolls back
''' and keeps the form open.
''' </summary>
Public Class frmProdutoresManutencao

    Private Sub frmProdutoresManutencao_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        ' Runs on every activation, so returning to this form puts the caret back in the name
        ' field with nothing selected.
        txtNome.Focus()
        txtNome.SelectionLength = 0
    End Sub

    Private Sub frmProdutoresManutencao_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' "A" edits the producer under frmProdutores' current grid row.
        If wc_auxoperacao = "A" Then
            Dim dRows As DataRow = frmProdutores.ds.Tables(0).Rows(frmProdutores.dbg.CurrentRow.Index)
            txtNome.Text = dRows.Item("descricao").ToString
            txtEmail.Text = dRows.Item("email").ToString
            txtCopiaEmail.Text = dRows.Item("copiaemail").ToString
            txtFalarCom.Text = dRows.Item("falarcom").ToString
            txtFones.Text = dRows.Item("fones").ToString
            dRows = Nothing
        Else
            txtNome.Clear()
            txtEmail.Clear()
            txtCopiaEmail.Clear()
            txtFalarCom.Clear()
            txtFones.Clear()
        End If
    End Sub

    Private Sub cmdSalvar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSalvar.Click
        Dim sql As New OleDb.OleDbCommand

        ' Only the name is required, and a name of spaces counts as empty because it is trimmed
        ' first.
        If Trim(txtNome.Text) = "" Then
            mensagem("Nome do produtor deve ser preenchido.")
            Exit Sub
        End If

        sql.Connection = cn
        If wc_auxoperacao = "I" Then
            ' A new producer starts with adm 'N', an empty senha and chkasse 0, fixed values not
            ' taken from the form.
            sql.CommandText = "insert into produtores (descricao,email,copiaemail,falarcom,fones,adm,senha,chkasse) " &
                              "values (@pdescricao,@pemail,@pcopiaemail,@pfalarcom,@pfones,'N','',0)"
        Else
            sql.CommandText = "update produtores set descricao=@pdescricao,email=@pemail,copiaemail=@pcopiaemail," &
                              "falarcom=@pfalarcom,fones=@pfones where codigo=@pcodigo"
        End If
        ' OleDb binds parameters by position, so they are added in the order of the placeholders.
        sql.Parameters.Add("pdescricao", OleDb.OleDbType.VarChar)
        sql.Parameters.Add("pemail", OleDb.OleDbType.VarChar)
        sql.Parameters.Add("pcopiaemail", OleDb.OleDbType.VarChar)
        sql.Parameters.Add("pfalarcom", OleDb.OleDbType.VarChar)
        sql.Parameters.Add("pfones", OleDb.OleDbType.VarChar)
        sql.Parameters("pdescricao").Value = Trim(txtNome.Text)
        sql.Parameters("pemail").Value = Trim(txtEmail.Text)
        sql.Parameters("pcopiaemail").Value = Trim(txtCopiaEmail.Text)
        sql.Parameters("pfalarcom").Value = Trim(txtFalarCom.Text)
        sql.Parameters("pfones").Value = Trim(txtFones.Text)

        ' @@IDENTITY is read on the same connection and transaction right after the insert, so it
        ' returns the code that insert just generated.
        Dim sqlCodigo As New OleDb.OleDbCommand("select @@IDENTITY", cn)
        Dim sqlOrdem As New OleDb.OleDbCommand("update produtores set ordem=@pordem where codigo=@pordem", cn)
        sqlOrdem.Parameters.Add("pordem", OleDb.OleDbType.Integer)

        If wc_auxoperacao <> "I" Then
            ' pcodigo is added after the five field parameters because its placeholder comes last
            ' in the update; the code is read from the grid row at save time.
            sql.Parameters.Add("pcodigo", OleDb.OleDbType.Integer)
            sql.Parameters("pcodigo").Value = frmProdutores.ds.Tables(0).Rows(frmProdutores.dbg.CurrentRow.Index).Item("codigo")
        End If

        cn.Open()
        Dim iTran As OleDb.OleDbTransaction = cn.BeginTransaction()
        sql.Transaction = iTran
        sqlCodigo.Transaction = iTran
        sqlOrdem.Transaction = iTran
        Try
            sql.ExecuteNonQuery()
            If wc_auxoperacao = "I" Then
                ' The new producer goes to the end of the list: ordem starts equal to its code.
                sqlOrdem.Parameters("pordem").Value = sqlCodigo.ExecuteScalar
                sqlOrdem.ExecuteNonQuery()
            End If
            iTran.Commit()
            cn.Close()
            ' wl_confirma is set only after the commit, so it signals that the producer was really
            ' saved.
            wl_confirma = True
            Me.Dispose()
        Catch ex As Exception
            ' The rollback also undoes an insert that succeeded before a failed ordem update, and
            ' the form stays open with the typed values.
            iTran.Rollback()
            If cn.State = ConnectionState.Open Then cn.Close()
            mensagem_erro2(Err.Description, Err.GetException.ToString, Err.Number)
        End Try
    End Sub

    Private Sub txtNome_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtNome.KeyPress
        muda_enter(e, txtEmail)
    End Sub

    Private Sub cmdSair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSair.Click
        Me.Dispose()
    End Sub

    Private Sub cmdAjuda_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAjuda.Click
        wc_formhelp = Me.Name.ToString
        frmHelp.Show()
    End Sub
End Class
