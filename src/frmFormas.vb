' Shows the payment methods from the formapag table in a grid sorted by ordem, and lets the user
' toggle whether each is shown, reorder, add, edit and delete them. carrega_grid is the single
' refresh path: it refills the shared DataSet ds and adds exactly one grid row per ds row, so grid
' row index and ds row index match, which the delete and toggle handlers rely on. Add and edit
' hand off to frmFormasManutencao through the shared flags wc_auxoperacao and wl_confirma, and
' reload only when wl_confirma comes back True.
Imports System.Data.OleDb
Public Class frmFormas

    Public ds As New Data.DataSet

    Private Sub frmFormas_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        carrega_grid()
        trava_grid(dbg)

        ' NOME and PARCELAS are locked after loading; the ATIVA checkbox column is changed through
        ' dbg_CellContentClick.
        dbg.Columns("NOME").ReadOnly = True
        dbg.Columns("PARCELAS").ReadOnly = True

        dbg.SelectionMode = DataGridViewSelectionMode.FullRowSelect
    End Sub

    Function carrega_grid()
        Dim cmd As New OleDbCommand
        cmd.CommandText = "select * from formapag order by ordem"
        cmd.Connection = VariaveisPublicas.cn

        ' Clearing first keeps repeated reloads from appending a second copy of every row to ds.
        ds.Clear()
        Dim da As New OleDbDataAdapter(cmd)
        da.Fill(ds)
        cn.Close()

        dbg.Rows.Clear()
        Dim lin As Integer
        For lin = 0 To ds.Tables(0).Rows.Count - 1
            Dim myDataRow As DataRow
            dbg.Rows.Add()

            'carrega o registro
            myDataRow = ds.Tables(0).Rows(lin)
            ' Only the exact value "S" gives a checked box; any other value leaves it unchecked.
            If myDataRow("PADRAOEXIBE") = "S" Then
                dbg("ATIVA", lin).Value = True
            Else
                dbg("ATIVA", lin).Value = False
            End If
            dbg("NOME", lin).Value = myDataRow("DESCRICAO")
            dbg("PARCELAS", lin).Value = myDataRow("QTD")
            ' The codigo and ordem grid columns are the names passed to move_para_cima and
            ' move_para_baixo for the key and the sort position.
            dbg("codigo", lin).Value = myDataRow("CODIGO")
            dbg("ordem", lin).Value = myDataRow("ORDEM")

            myDataRow = Nothing

        Next

        dbg.Select()
        ' Always returns True, and no caller in this form reads the result.
        Return True
    End Function

    Private Sub cmdIncluir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdIncluir.Click
        wc_auxoperacao = "I"
        wl_confirma = False
        frmFormasManutencao.ShowDialog()
        If wl_confirma = True Then
            carrega_grid()
        End If
    End Sub

    Private Sub cmdAlterar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAlterar.Click
        ' With an empty table there is no row to edit, so the maintenance form is not opened.
        If ds.Tables(0).Rows.Count = 0 Then
            Exit Sub
        End If
        wc_auxoperacao = "A"
        wl_confirma = False
        frmFormasManutencao.ShowDialog()
        If wl_confirma = True Then
            carrega_grid()
        End If
    End Sub

    Private Sub cmdCima_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCima.Click
        If Not move_para_cima(dbg, "codigo", "ordem", "formapag") Then
        Else
            carrega_grid()
            ' After the reload, the selection goes to column 1 of the row one above wn_reg_move;
            ' for example, wn_reg_move = 3 selects row 2.
            dbg.CurrentCell = dbg(1, wn_reg_move - 1)
        End If
    End Sub

    Private Sub cmdBaixo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBaixo.Click
        If Not move_para_baixo(dbg, "codigo", "ordem", "formapag") Then
        Else
            carrega_grid()
            ' Mirrors the upward case: wn_reg_move = 3 selects row 4.
            dbg.CurrentCell = dbg(1, wn_reg_move + 1)
        End If
    End Sub

    Private Sub cmdVoltar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdVoltar.Click
        Me.Dispose()
    End Sub

    Private Sub cmdExcluir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExcluir.Click
        Dim cmd, cmd1 As OleDbCommand
        If ds.Tables(0).Rows.Count = 0 Then
            Exit Sub
        End If

        ' The ds row is found by the grid's current row index, which is valid because carrega_grid
        ' keeps both in the same order; rows with padrao "S" can never be deleted.
        If ds.Tables(0).Rows(dbg.CurrentRow.Index)("padrao").ToString = "S" Then
            mensagem("Esta é uma forma de pagamento padronizada do sistema e não pode ser excluída.")
            Exit Sub
        End If
        Dim wr_codigo As Integer = CInt(ds.Tables(0).Rows(dbg.CurrentRow.Index)("codigo").ToString) 'codigo selecionado

        'monta o comando sql para verificar se o registro esta sedo utilizado em algum lugar
        Dim cmd2 As New OleDbCommand
        cmd2.Connection = cn
        cmd2.CommandText = "select seguradoras.codigo from (orcpagto inner join produto on orcpagto.codproduto=produto.codigo) inner join seguradoras on produto.seguradora=seguradoras.codigo where seguradoras.codigo=@pcodigo"
        cmd2.Parameters.Add("pcodigo", OleDbType.Integer)
        cmd2.Parameters("pcodigo").Value = wr_codigo

        'verifica se o registro esta sendo utilizado
        If verifica_utilizacao("orcpagto", "codformapag", wr_codigo) Then
            mensagem("Esta forma de pagamento está sendo utilizada em um ou mais orçamentos. Para excluir a forma de pagamento você primeiramente deverá excluir todos os orçamentos que utilizam esta forma de pagamento.")
            Exit Sub
        End If
        'pergunta se quer excluir o registro
        If MsgBox("Será excluída a forma de pagamento e todas as demais configurações que foram feitas utilizando esta forma de pagamento. Você tem certeza que deseja excluir a forma de pagamento : " & ds.Tables(0).Rows(dbg.CurrentRow.Index)("descricao") & " ?", MsgBoxStyle.YesNo, "Excluir Forma de Pagamento") = MsgBoxResult.No Then
            Exit Sub
        End If

        cmd = New OleDbCommand
        cmd.Connection = cn

        cmd.CommandText = "delete from formapag where codigo=@pcodigo"
        cmd.Parameters.Add("pcodigo", OleDbType.Integer)
        cmd.Parameters("pcodigo").Value = wr_codigo


        'exclui os juros deste 
        cmd1 = New OleDbCommand
        cmd1.Connection = cn
        cmd1.CommandText = "delete from prod_juros where codformapag=@pcodformapag"
        cmd1.Parameters.Add("pcodformapag", OleDbType.Integer)
        cmd1.Parameters("pcodformapag").Value = wr_codigo


        ' The connection must be open before BeginTransaction; both deletes join myTrans, so the
        ' formapag row and its prod_juros rows are removed together or not at all.
        cn.Open()
        Dim myTrans As OleDbTransaction = cn.BeginTransaction()
        cmd.Transaction = myTrans
        cmd1.Transaction = myTrans
        Try

            cmd.ExecuteNonQuery()
            cmd1.ExecuteNonQuery()
            myTrans.Commit()
            cn.Close()
            carrega_grid()

        Catch ex As Exception
            ' After a successful Commit, the transaction's Connection is Nothing, so a failure
            ' raised later by carrega_grid skips Rollback and only closes the connection.
            If myTrans.Connection IsNot Nothing Then myTrans.Rollback()
            If cn.State = ConnectionState.Open Then
                cn.Close()
            End If
            mensagem_erro2(Err.Description, Err.GetException.ToString, Err.Number)
        End Try

    End Sub

    Private Sub dbg_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dbg.CellContentClick
        ' Column 0 is the checkbox; RowIndex -1 is the header row, so header clicks are ignored.
        If e.ColumnIndex = 0 AndAlso e.RowIndex >= 0 Then ' Se for a primeira coluna, que é o checkbox de ativação.
            Dim cmd As New OleDbCommand
            cmd.Connection = cn
            cmd.CommandText = "update formapag set padraoexibe=@ppadraoexibe where codigo=@pcodigo"
            cmd.Parameters.Add("ppadraoexibe", OleDbType.VarChar)
            cmd.Parameters.Add("pcodigo", OleDbType.Integer)

            ' The cell is flipped in code, and the new state is written at once: unchecked becomes
            ' checked and "S", checked becomes unchecked and "N".
            If dbg(e.ColumnIndex, e.RowIndex).Value = False Then
                dbg(e.ColumnIndex, e.RowIndex).Value = True
                cmd.Parameters("ppadraoexibe").Value = "S"
            Else
                dbg(e.ColumnIndex, e.RowIndex).Value = False
                cmd.Parameters("ppadraoexibe").Value = "N"
            End If
            ' The key comes from ds by the current row index, relying on the same grid-to-ds row
            ' match.
            cmd.Parameters("pcodigo").Value = ds.Tables(0).Rows(dbg.CurrentRow.Index)("codigo")
            cn.Open()
            Try
                cmd.ExecuteNonQuery()
            Finally
                ' Finally closes the connection even when the update throws; the exception still
                ' propagates to the caller.
                cn.Close()
            End Try
        End If
    End Sub

    Private Sub cmdAjuda_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAjuda.Click
        ' The help form is given this form's name through wc_formhelp before it is shown.
        wc_formhelp = Me.Name.ToString
        frmHelp.Show()
    End Sub
End Class
