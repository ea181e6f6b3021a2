''' <summary>
''' Adds a plan to table produto, or renames an existing one, for frmCadastrodePlanos, as
''' wc_auxoperacao says. Load fills the insurer combo from active insurers. For "A" it also reads
''' the name and insurer from the current row of that form's grid and locks the insurer. Salvar
''' validates the input, then runs one transaction. An insert uses the registry's
''' wn_ramoCadastroPlanos and sets the new plan's ordem; otherwise the name is updated by
''' codigo_pro. wl_confirma is set to True on success.
''' </summary>
Public Class frmPlanosManutencao

    ''' <summary>
    ''' Combo item i is row i of table 0, which is how Salvar turns SelectedIndex into an insurer
    ''' codigo.
    ''' </summary>
    Dim dsSeguradoras As New DataSet

    Private Sub frmPlanosManutencao_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Any active insurer may offer plans of the health branch.
        Dim cmd As New OleDb.OleDbCommand("select codigo,descricao from seguradoras where situacao='A' order by ordem", cn)
        ' Cleared first so that a second Load does not append the insurers again.
        dsSeguradoras.Clear()
        Dim da As New OleDb.OleDbDataAdapter(cmd)
        da.Fill(dsSeguradoras)
        cn.Close()

        cmbSeguradora.Items.Clear()
        For i As Integer = 0 To dsSeguradoras.Tables(0).Rows.Count - 1
            cmbSeguradora.Items.Add(dsSeguradoras.Tables(0).Rows(i).Item("descricao"))
        Next

        If wc_auxoperacao = "A" Then
            ' The registry grid's row index is used as the row index into its dataset, so both
            ' must be in the same order.
            With frmCadastrodePlanos.ds.Tables(0).Rows(frmCadastrodePlanos.dbg.CurrentRow.Index)
                txtPlano.Text = .Item("descricao_pro").ToString
                cmbSeguradora.SelectedIndex = posiciona_combo_dataset(dsSeguradoras, "", "codigo", .Item("codigo_seg"))
            End With
            ' The plan stays with its insurer; only the name changes.
            cmbSeguradora.Enabled = False
        Else
            txtPlano.Clear()
            cmbSeguradora.Enabled = True
        End If
    End Sub

    Private Sub cmdSalvar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSalvar.Click
        ' This also stops the save when no active insurer exists and the combo is empty.
        If cmbSeguradora.SelectedIndex < 0 Then
            mensagem("Selecione a seguradora do plano.")
            Exit Sub
        End If
        If Trim(txtPlano.Text) = "" Then
            mensagem("Nome do plano deve ser preenchido.")
            Exit Sub
        End If

        Dim sql As New OleDb.OleDbCommand
        sql.Connection = cn
        If wc_auxoperacao = "I" Then
            ' For the insert the parameters are added as descricao, ramo, seguradora; for the
            ' update as descricao, codigo. Both match the placeholder order, which OLE DB binds
            ' by.
            sql.CommandText = "insert into produto (descricao,ramo,seguradora,padrao,tipoparcela) values (@pdescricao,@pramo,@pseguradora,'N','N')"
            sql.Parameters.Add("pdescricao", OleDb.OleDbType.VarChar)
            sql.Parameters.Add("pramo", OleDb.OleDbType.Integer)
            sql.Parameters.Add("pseguradora", OleDb.OleDbType.Integer)
            sql.Parameters("pramo").Value = frmCadastrodePlanos.wn_ramoCadastroPlanos
            sql.Parameters("pseguradora").Value = dsSeguradoras.Tables(0).Rows(cmbSeguradora.SelectedIndex).Item("codigo")
        Else
            sql.CommandText = "update produto set descricao=@pdescricao where codigo=@pcodigo"
            sql.Parameters.Add("pdescricao", OleDb.OleDbType.VarChar)
            sql.Parameters.Add("pcodigo", OleDb.OleDbType.Integer)
            sql.Parameters("pcodigo").Value = frmCadastrodePlanos.ds.Tables(0).Rows(frmCadastrodePlanos.dbg.CurrentRow.Index).Item("codigo_pro")
        End If
        sql.Parameters("pdescricao").Value = Trim(txtPlano.Text)

        ' @@IDENTITY gives the last identity value created on this connection, so it is read
        ' inside the transaction straight after the insert. A new codigo of 57 gives ordem 57.
        Dim sqlCodigo As New OleDb.OleDbCommand("select @@IDENTITY", cn)
        Dim sqlOrdem As New OleDb.OleDbCommand("update produto set ordem=@pordem where codigo=@pordem", cn)
        sqlOrdem.Parameters.Add("pordem", OleDb.OleDbType.Integer)

        cn.Open()
        Dim iTran As OleDb.OleDbTransaction = cn.BeginTransaction()
        sql.Transaction = iTran
        sqlCodigo.Transaction = iTran
        sqlOrdem.Transaction = iTran
        Try
            sql.ExecuteNonQuery()
            If wc_auxoperacao = "I" Then
                ' New plans go to the end of the list: ordem starts equal to the code.
                sqlOrdem.Parameters("pordem").Value = sqlCodigo.ExecuteScalar
                sqlOrdem.ExecuteNonQuery()
            End If
            iTran.Commit()
            cn.Close()
            wl_confirma = True
            Me.Dispose()
        Catch ex As Exception
            ' The rollback removes an inserted row together with its ordem, and the form stays
            ' open so the user can try again.
            iTran.Rollback()
            If cn.State = ConnectionState.Open Then cn.Close()
            mensagem_erro2(Err.Description, Err.GetException.ToString, Err.Number)
        End Try
    End Sub

    Private Sub txtPlano_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPlano.KeyPress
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
