''' <summary>
''' Adds or edits a product of the current branch stRamo, chosen by wc_auxoperacao: "A" loads the
''' row under frmCadastrodeProdutos' grid cursor and locks the insurer, and any other value starts
''' blank. The insurer combo is filled from dsSeguradoras in row order, so a combo index is also a
''' row index of that dataset, both when positioning and when saving. Saving runs one transaction:
''' the insert or update, plus the new row's ordem on an insert. It then sets wl_confirma and closes
''' the form; a failure rolls back and shows the error instead.
''' </summary>
Public Class frmProdutosManutencao

    Dim dsSeguradoras As New DataSet

    Private Sub frmProdutosManutencao_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblRamo.Text = stRamo.DESCRICAO

        ' Products of the other branches belong to the insurers of all branches that are active.
        Dim cmd As New OleDb.OleDbCommand("select codigo,descricao from seguradoras where situacao='A' and saude<>'S' order by ordem", cn)
        dsSeguradoras.Clear()
        Dim da As New OleDb.OleDbDataAdapter(cmd)
        da.Fill(dsSeguradoras)
        ' Fill opens and closes a closed connection on its own. The explicit Close also leaves cn
        ' closed if it was already open, which the save relies on because it opens cn itself for
        ' its transaction.
        cn.Close()

        cmbSeguradora.Items.Clear()
        For i As Integer = 0 To dsSeguradoras.Tables(0).Rows.Count - 1
            cmbSeguradora.Items.Add(dsSeguradoras.Tables(0).Rows(i).Item("descricao"))
        Next

        If wc_auxoperacao = "A" Then
            ' The grid row index is used as a row index of frmCadastrodeProdutos.ds, so this holds
            ' only while that grid shows the dataset rows in the same order.
            With frmCadastrodeProdutos.ds.Tables(0).Rows(frmCadastrodeProdutos.dbg.CurrentRow.Index)
                txtProduto.Text = .Item("descricao_pro").ToString
                cmbSeguradora.SelectedIndex = posiciona_combo_dataset(dsSeguradoras, "", "codigo", .Item("codigo_seg"))
                Select Case .Item("tipoparcela").ToString
                    Case "D"
                        optPrimeiraDiferente.Checked = True
                    Case "O"
                        optPrimeiraVaria.Checked = True
                    Case Else
                        optParcelasIguais.Checked = True
                End Select
                ' A null or non-numeric value gives Val 0, so the box starts unchecked.
                chkExibirNome.Checked = (Val(.Item("exibirnomeproduto").ToString) = 1)
            End With
            ' The product stays with its insurer.
            cmbSeguradora.Enabled = False
        Else
            txtProduto.Clear()
            optParcelasIguais.Checked = True
            chkExibirNome.Checked = False
            cmbSeguradora.Enabled = True
        End If
    End Sub

    Private Sub cmdSalvar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSalvar.Click
        If cmbSeguradora.SelectedIndex < 0 Then
            mensagem("Selecione a seguradora do produto.")
            Exit Sub
        End If
        If Trim(txtProduto.Text) = "" Then
            mensagem("Nome do produto deve ser preenchido.")
            Exit Sub
        End If

        Dim sql As New OleDb.OleDbCommand
        sql.Connection = cn
        ' Only an insert sets ramo, seguradora and padrao 'N'; an update leaves them as stored,
        ' which matches the disabled combo.
        If wc_auxoperacao = "I" Then
            sql.CommandText = "insert into produto (descricao,tipoparcela,exibirnomeproduto,ramo,seguradora,padrao) " & _
                              "values (@pdescricao,@ptipoparcela,@pexibirnomeproduto,@pramo,@pseguradora,'N')"
        Else
            sql.CommandText = "update produto set descricao=@pdescricao,tipoparcela=@ptipoparcela," & _
                              "exibirnomeproduto=@pexibirnomeproduto where codigo=@pcodigo"
        End If
        ' OleDb binds by position: the parameters follow the placeholders' order.
        sql.Parameters.Add("pdescricao", OleDb.OleDbType.VarChar)
        sql.Parameters.Add("ptipoparcela", OleDb.OleDbType.VarChar)
        sql.Parameters.Add("pexibirnomeproduto", OleDb.OleDbType.Integer)
        sql.Parameters("pdescricao").Value = Trim(txtProduto.Text)
        ' N = equal instalments, D = the first one differs, O = the first one may vary per quote.
        sql.Parameters("ptipoparcela").Value = IIf(optPrimeiraDiferente.Checked, "D", IIf(optPrimeiraVaria.Checked, "O", "N"))
        sql.Parameters("pexibirnomeproduto").Value = IIf(chkExibirNome.Checked, 1, 0)
        ' pramo and pseguradora come fourth and fifth, after the three shared parameters, just as
        ' in the insert's value list; the update's single extra pcodigo matches its where clause.
        If wc_auxoperacao = "I" Then
            sql.Parameters.Add("pramo", OleDb.OleDbType.Integer)
            sql.Parameters.Add("pseguradora", OleDb.OleDbType.Integer)
            sql.Parameters("pramo").Value = stRamo.CODIGO
            sql.Parameters("pseguradora").Value = dsSeguradoras.Tables(0).Rows(cmbSeguradora.SelectedIndex).Item("codigo")
        Else
            sql.Parameters.Add("pcodigo", OleDb.OleDbType.Integer)
            sql.Parameters("pcodigo").Value = frmCadastrodeProdutos.ds.Tables(0).Rows(frmCadastrodeProdutos.dbg.CurrentRow.Index).Item("codigo_pro")
        End If

        Dim sqlCodigo As New OleDb.OleDbCommand("select @@IDENTITY", cn)
        Dim sqlOrdem As New OleDb.OleDbCommand("update produto set ordem=@pordem where codigo=@pordem", cn)
        sqlOrdem.Parameters.Add("pordem", OleDb.OleDbType.Integer)

        ' Opened here because a transaction needs an open connection.
        cn.Open()
        Dim iTran As OleDb.OleDbTransaction = cn.BeginTransaction()
        sql.Transaction = iTran
        sqlCodigo.Transaction = iTran
        sqlOrdem.Transaction = iTran
        Try
            sql.ExecuteNonQuery()
            If wc_auxoperacao = "I" Then
                ' @@IDENTITY on the same connection and transaction gives the code the insert just
                ' generated, and the new product's ordem is set to that code.
                sqlOrdem.Parameters("pordem").Value = sqlCodigo.ExecuteScalar
                sqlOrdem.ExecuteNonQuery()
            End If
            iTran.Commit()
            cn.Close()
            wl_confirma = True
            Me.Dispose()
        Catch ex As Exception
            ' Rolling back also removes an inserted product whose ordem update failed, so no
            ' half-saved product stays.
            iTran.Rollback()
            If cn.State = ConnectionState.Open Then cn.Close()
            mensagem_erro2(Err.Description, Err.GetException.ToString, Err.Number)
        End Try
    End Sub

    Private Sub txtProduto_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtProduto.KeyPress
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
