''' <summary>
''' Lists the insurers stored in the seguradoras table in the dbgSeguradoras grid, and lets the user
''' add, edit, reorder, activate or deactivate, and delete them. carrega_grid fills dsSeguradoras
''' and copies each table row into the grid at the same index, so every handler looks up the current
''' grid row in the table by CurrentRow.Index. Adding and editing open frmSeguradorasManutencao,
''' passing the mode in wc_auxoperacao and reading the result back from wl_confirma; moving,
''' deleting and confirmed dialogs end by calling carrega_grid again. Each database operation opens
''' the shared connection cn and closes it again before returning. Deletion is refused while budgets
''' still use the insurer; otherwise the insurer and its dependent rows are removed in one
''' transaction.
''' </summary>
Public Class frmSeguradoras

    ''' <summary>
    ''' Holds the last query result; its single table's row order matches the grid's row order,
    ''' which the handlers below depend on.
    ''' </summary>
    Public dsSeguradoras As New DataSet

    Private Sub frmSeguradoras_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        carrega_grid()
        ' NOME and RAMO are then made read-only one by one, and full-row selection keeps
        ' CurrentRow in line with the row the user clicks.
        Call trava_grid(dbgSeguradoras)
        dbgSeguradoras.Columns("NOME").ReadOnly = True
        dbgSeguradoras.Columns("RAMO").ReadOnly = True
        dbgSeguradoras.SelectionMode = DataGridViewSelectionMode.FullRowSelect
    End Sub

    Public Function carrega_grid()
        Dim cmd As New OleDb.OleDbCommand
        cmd.CommandText = "select codigo,descricao,situacao,saude,ordem,padrao,logoi,logoe from seguradoras order by ordem"
        cmd.Connection = cn
        ' Clearing first stops a reload from adding the same insurers a second time.
        dsSeguradoras.Clear()
        Dim da As New OleDb.OleDbDataAdapter(cmd)
        da.Fill(dsSeguradoras)
        ' Fill leaves the connection open if it was already open, so closing it here leaves cn
        ' closed in either case.
        cn.Close()

        dbgSeguradoras.Rows.Clear()

        ' Grid row i is filled from table row i. For example, the third insurer by ordem sits at
        ' index 2 in both the table and the grid.
        For i = 0 To dsSeguradoras.Tables(0).Rows.Count - 1
            dbgSeguradoras.Rows.Add()
            With dsSeguradoras.Tables(0).Rows(i)

                'Exibe se é ativo
                If .Item("SITUACAO") = "A" Then
                    ' Only SITUACAO "A" ticks the box; any other code leaves it unticked.
                    dbgSeguradoras.Item("ATIVA", i).Value = True
                Else
                    dbgSeguradoras.Item("ATIVA", i).Value = False
                End If

                'Nome
                dbgSeguradoras.Item("NOME", i).Value = .Item("DESCRICAO")

                'Ramo atuação
                If .Item("SAUDE") = "S" Then
                    dbgSeguradoras.Item("RAMO", i).Value = "SAÚDE"
                Else
                    dbgSeguradoras.Item("RAMO", i).Value = "TODOS"
                End If

                'Parâmetros ocultos
                dbgSeguradoras.Item("codigo", i).Value = .Item("CODIGO")
                dbgSeguradoras.Item("ordem", i).Value = .Item("ORDEM")
            End With
        Next i

        dbgSeguradoras.Select()

        ' Always returns True; no caller shown here uses the result.
        Return True
    End Function

    Private Sub cmdIncluir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdIncluir.Click
        wc_auxoperacao = "I"
        ' wl_confirma is reset before the dialog opens, so a True left over from an earlier dialog
        ' cannot trigger a reload; the grid is reloaded only if the dialog sets it to True.
        wl_confirma = False
        frmSeguradorasManutencao.ShowDialog()

        If wl_confirma = True Then
            carrega_grid()
        End If
    End Sub

    Private Sub cmdAlterar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAlterar.Click
        ' With no insurers loaded there is nothing to edit, so the dialog is not opened.
        If dsSeguradoras.Tables(0).Rows.Count = 0 Then
            Exit Sub
        End If

        wc_auxoperacao = "A"
        wl_confirma = False
        frmSeguradorasManutencao.ShowDialog()

        If wl_confirma = True Then
            carrega_grid()
        End If
    End Sub

    Private Sub cmdCima_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdCima.Click
        If move_para_cima(dbgSeguradoras, "codigo", "ordem", "seguradoras") = True Then
            carrega_grid()
            ' After the reload, the cursor is put on column 1 of the row above wn_reg_move. For
            ' example, a wn_reg_move of 3 selects row 2.
            dbgSeguradoras.CurrentCell = dbgSeguradoras.Item(1, wn_reg_move - 1)
        End If
    End Sub

    Private Sub cmdBaixo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdBaixo.Click
        If move_para_baixo(dbgSeguradoras, "codigo", "ordem", "seguradoras") = True Then
            carrega_grid()
            ' Same as moving up, but one row below wn_reg_move.
            dbgSeguradoras.CurrentCell = dbgSeguradoras.Item(1, wn_reg_move + 1)
        End If
    End Sub

    Private Sub cmdVoltar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdVoltar.Click
        Dispose()
    End Sub

    Private Sub cmdExcluir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExcluir.Click
        Dim cmddelete As OleDb.OleDbCommand
        Dim cmddeleteprodcoas As OleDb.OleDbCommand
        Dim cmddeleteprodjuros As OleDb.OleDbCommand
        Dim cmddeleteprodfranquia As OleDb.OleDbCommand
        Dim cmddeletedetclausula As OleDb.OleDbCommand
        Dim cmddeletedetobservacoes As OleDb.OleDbCommand
        Dim cmdverifica As OleDb.OleDbCommand
        Dim trans As OleDb.OleDbTransaction

        If dsSeguradoras.Tables(0).Rows.Count = 0 Then
            Exit Sub
        End If

        'Não permite exclusão de padrão
        If dsSeguradoras.Tables(0).Rows(dbgSeguradoras.CurrentRow.Index).Item("padrao").ToString = "S" Then
            Call mensagem("Esta é uma seguradora padronizada do sistema e não pode ser excluída.")
            Exit Sub
        End If

        ' The codigo text is converted to Integer here and used as the key for every query that
        ' follows.
        Dim wn_auxcodigo As Integer = dsSeguradoras.Tables(0).Rows(dbgSeguradoras.CurrentRow.Index).Item("codigo").ToString

        'verifica se já foram feitos orçamentos para seguradora
        cmdverifica = New OleDb.OleDbCommand
        cmdverifica.Connection = cn
        ' The joins link budget payments to products and products to insurers. A single returned
        ' row is enough to block the deletion.
        cmdverifica.CommandText = "select seguradoras.codigo from (orcpagto " & _
                                    "inner join produto on orcpagto.codproduto=produto.codigo) " & _
                                    "inner join seguradoras on produto.seguradora=seguradoras.codigo where seguradoras.codigo=@pcodigo"
        cmdverifica.Parameters.Add("pcodigo", OleDb.OleDbType.Integer)
        cmdverifica.Parameters("pcodigo").Value = wn_auxcodigo
        cn.Open()

        Try
            With cmdverifica.ExecuteReader
                ' Exit Sub inside the Try still runs the Finally block, so the connection is
                ' closed on both paths. Closing a connection that is already closed has no effect.
                If .Read = True Then
                    Call mensagem("Esta seguradora está sendo utilizada em um ou mais orçamentos. Para excluir a seguradora você primeiramente deverá excluir todos os orçamentos que utilizam a mesma.")
                    cn.Close()
                    Exit Sub
                Else
                    cn.Close()
                End If
            End With
        Finally
            cn.Close()
        End Try

        'confirma se deseja realmente excluir a seguradora
        If MsgBox("Será excluída a seguradora e todas as demais configurações que foram feitas utilizando esta seguradora. Você tem certeza que deseja excluir a seguradora : " & dsSeguradoras.Tables(0).Rows(dbgSeguradoras.CurrentRow.Index).Item("descricao") & " ?", MsgBoxStyle.YesNo, "Excluir Seguradora") = MsgBoxResult.No Then
            Exit Sub
        End If

        cmddelete = New OleDb.OleDbCommand
        cmddelete.Connection = cn
        ' OleDb binds parameters by position, and each delete command has exactly one placeholder
        ' and one parameter.
        cmddelete.CommandText = "delete from seguradoras where codigo=@pcodigo"
        cmddelete.Parameters.Add("pcodigo", OleDb.OleDbType.Integer)
        cmddelete.Parameters("pcodigo").Value = wn_auxcodigo

        cmddeleteprodcoas = New OleDb.OleDbCommand
        cmddeleteprodcoas.Connection = cn
        cmddeleteprodcoas.CommandText = "delete from produto where seguradora=@pseguradora"
        cmddeleteprodcoas.Parameters.Add("pseguradora", OleDb.OleDbType.Integer)
        cmddeleteprodcoas.Parameters("pseguradora").Value = wn_auxcodigo

        cmddeleteprodjuros = New OleDb.OleDbCommand
        cmddeleteprodjuros.Connection = cn
        cmddeleteprodjuros.CommandText = "delete from prod_juros where seguradora=@pseguradora"
        cmddeleteprodjuros.Parameters.Add("pseguradora", OleDb.OleDbType.Integer)
        cmddeleteprodjuros.Parameters("pseguradora").Value = wn_auxcodigo

        cmddeleteprodfranquia = New OleDb.OleDbCommand
        cmddeleteprodfranquia.Connection = cn
        cmddeleteprodfranquia.CommandText = "delete from prod_franquia where seguradora=@pseguradora"
        cmddeleteprodfranquia.Parameters.Add("pseguradora", OleDb.OleDbType.Integer)
        cmddeleteprodfranquia.Parameters("pseguradora").Value = wn_auxcodigo

        cmddeletedetclausula = New OleDb.OleDbCommand
        cmddeletedetclausula.Connection = cn
        cmddeletedetclausula.CommandText = "delete from detclausula where codseguradora=@pcodseguradora"
        cmddeletedetclausula.Parameters.Add("pcodseguradora", OleDb.OleDbType.Integer)
        cmddeletedetclausula.Parameters("pcodseguradora").Value = wn_auxcodigo

        cmddeletedetobservacoes = New OleDb.OleDbCommand
        cmddeletedetobservacoes.Connection = cn
        cmddeletedetobservacoes.CommandText = "delete from detobservacoes where codseguradora=@pcodseguradora"
        cmddeletedetobservacoes.Parameters.Add("pcodseguradora", OleDb.OleDbType.Integer)
        cmddeletedetobservacoes.Parameters("pcodseguradora").Value = wn_auxcodigo

        cn.Open()
        trans = cn.BeginTransaction

        ' Every command must be enlisted in the pending transaction. Otherwise ExecuteNonQuery
        ' throws while the connection has an open transaction.
        cmddelete.Transaction = trans

        cmddeleteprodcoas.Transaction = trans
        cmddeleteprodjuros.Transaction = trans
        cmddeleteprodfranquia.Transaction = trans

        cmddeletedetclausula.Transaction = trans
        cmddeletedetobservacoes.Transaction = trans

        Try
            ' All six deletes run in one transaction, so either the insurer, its products, product
            ' interest, deductible, clause and observation rows are all removed, or none are.
            cmddelete.ExecuteNonQuery()
            'exclui produtos
            cmddeleteprodcoas.ExecuteNonQuery()
            cmddeleteprodjuros.ExecuteNonQuery()
            cmddeleteprodfranquia.ExecuteNonQuery()

            cmddeletedetclausula.ExecuteNonQuery()
            cmddeletedetobservacoes.ExecuteNonQuery()

            trans.Commit()
            cn.Close()
            Call carrega_grid()
        Catch ex As Exception
            ' A transaction that has already committed or rolled back has no Connection, so
            ' Rollback is only called while the transaction is still pending.
            If trans.Connection IsNot Nothing Then trans.Rollback()
            If cn.State = ConnectionState.Open Then
                cn.Close()
            End If
            ' Inside this Catch, the Err object reflects the caught exception and supplies the
            ' description, detail and number shown to the user.
            mensagem_erro2(Err.Description, Err.GetException.ToString, Err.Number)
        End Try

    End Sub

    Private Sub dbgSeguradoras_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dbgSeguradoras.CellContentClick
        ' Column 0 is ATIVA; clicks on any other column or on the header change nothing.
        If e.ColumnIndex <> 0 Or e.RowIndex < 0 Then
            Exit Sub
        End If

        Dim cmdalterasituacao As New OleDb.OleDbCommand
        cmdalterasituacao.Connection = cn
        cmdalterasituacao.CommandText = "update seguradoras set situacao=@psituacao where codigo=@pcodigo"
        cmdalterasituacao.Parameters.Add("psituacao", OleDb.OleDbType.VarChar)
        cmdalterasituacao.Parameters.Add("pcodigo", OleDb.OleDbType.Integer)

        ' The tick is flipped in code. Unticked becomes ticked and stores "A"; ticked becomes
        ' unticked and stores "I". These are the same codes that carrega_grid reads.
        If dbgSeguradoras.Item(e.ColumnIndex, e.RowIndex).Value = False Then
            dbgSeguradoras.Item(e.ColumnIndex, e.RowIndex).Value = True
            cmdalterasituacao.Parameters("psituacao").Value = "A"
        Else
            dbgSeguradoras.Item(e.ColumnIndex, e.RowIndex).Value = False
            cmdalterasituacao.Parameters("psituacao").Value = "I"
        End If

        ' The key is read from the dataset row at CurrentRow's index, which relies on the grid and
        ' table rows being aligned.
        cmdalterasituacao.Parameters("pcodigo").Value = dsSeguradoras.Tables(0).Rows(dbgSeguradoras.CurrentRow.Index).Item("codigo")

        ' The situacao change is saved at once, without reloading the grid. The Finally block
        ' closes cn even if the update throws.
        cn.Open()
        Try
            cmdalterasituacao.ExecuteNonQuery()
        Finally
            cn.Close()
        End Try
    End Sub

    Private Sub cmdLogo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLogo.Click
        ' The logo dialog opens only when at least one insurer is loaded.
        If dsSeguradoras.Tables(0).Rows.Count = 0 Then
            Exit Sub
        End If
        frmSeguradorasLogotipo.ShowDialog()
    End Sub

    Private Sub cmdAjuda_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAjuda.Click
        ' The form's Name is stored in wc_formhelp before frmHelp is shown, which is non-modal,
        ' unlike the other dialogs here.
        wc_formhelp = Me.Name.ToString
        frmHelp.Show()
    End Sub
End Class
