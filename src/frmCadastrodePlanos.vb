' Lists the health-line insurance plans in a grid and lets the user add, edit, delete and reorder
' plans and clear their price tables. carrega_grid fills the DataSet ds and the grid dbg in the
' same loop, so a grid row index equals the DataSet row index. The delete, clear and move handlers
' depend on this when they read ds through dbg.CurrentRow.Index. The maintenance and price table
' dialogs report success through wl_confirma, and the grid is refreshed only when it is True. Each
' handler that queries here opens and closes the shared connection cn itself, so cn must be closed
' when they start.
Imports System.Data.OleDb

Public Class frmCadastrodePlanos
    Public ds As New DataSet
    ''' <summary>
    ''' Set by carrega_grid to the first ramos code with saude='S'; if no such ramo exists,
    ''' ExecuteScalar returns Nothing, which converts to 0.
    ''' </summary>
    Public wn_ramoCadastroPlanos As Integer

    Private Sub frmCadastrodePlanos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        carrega_grid()
        Call trava_grid(dbg)

        dbg.SelectionMode = DataGridViewSelectionMode.FullRowSelect

    End Sub

    ''' <summary>
    ''' Rebuilds the grid from scratch with plans of active insurers in health ramos, ordered by
    ''' produto.ordem. It probes tabsaude once per plan to set the TABELA flag. It returns True when
    ''' it completes; on an exception, the Finally block still closes cn and the error propagates to
    ''' the caller.
    ''' </summary>
    Function carrega_grid()
        Dim wc_sql As New Data.OleDb.OleDbCommand
        Dim wc_sql2 As New Data.OleDb.OleDbCommand
        Dim wc_sql3 As New Data.OleDb.OleDbCommand
        Dim wr_verifica As Data.OleDb.OleDbDataReader
        Dim wr_da As Data.OleDb.OleDbDataAdapter

        ' carrego todos os planos cadastrados
        wc_sql.CommandText = "select seguradoras.descricao as descricao_seg," & _
            "produto.descricao as descricao_pro,seguradoras.codigo as codigo_seg,produto.codigo as codigo_pro," & _
            "ramos.codigo as codigo_ram,produto.ordem as ordem_pro from " & _
            "(seguradoras inner join produto on seguradoras.codigo=produto.seguradora)" & _
            " inner join ramos on produto.ramo=ramos.codigo" & _
            " where seguradoras.situacao='A' and ramos.saude='S' order by produto.ordem"
        wc_sql.Connection = cn

        ' carrego o codigo do ramo odonto saude
        wc_sql2.CommandText = "select codigo from ramos where saude='S'"
        wc_sql2.Connection = cn

        wc_sql3.Connection = cn
        wc_sql3.CommandText = "select top 1 codproduto from tabsaude where codproduto=@pcodproduto"
        ' OleDb binds parameters by position, so the name only serves to set the value for each
        ' plan inside the loop.
        wc_sql3.Parameters.Add("pcodproduto", OleDbType.Integer)

        ' Clear empties the rows but keeps the table, so Fill refills Tables(0) instead of
        ' appending duplicate rows on every reload.
        ds.Clear()
        wr_da = New Data.OleDb.OleDbDataAdapter(wc_sql)

        cn.Open()

        Try

            wn_ramoCadastroPlanos = wc_sql2.ExecuteScalar

            wr_da.Fill(ds)

            dbg.Rows.Clear()
            Dim wn_indice As Integer
            ' Each grid row is added at the same index as its DataSet row, which keeps the two
            ' aligned for the other handlers.
            For wn_indice = 0 To ds.Tables(0).Rows.Count - 1
                dbg.Rows.Add()

                With ds.Tables(0).Rows(wn_indice)
                    dbg("SEGURADORA", wn_indice).Value = .Item("descricao_seg")
                    dbg("PLANO", wn_indice).Value = .Item("descricao_pro")

                    ' verifico se tem tabela de preco cadastrada
                    wc_sql3.Parameters("pcodproduto").Value = .Item("codigo_pro")
                    ' The reader is closed right after the check, before the next plan's query
                    ' runs on the same connection.
                    wr_verifica = wc_sql3.ExecuteReader
                    If wr_verifica.Read Then
                        dbg("TABELA", wn_indice).Value = "SIM"
                    Else
                        dbg("TABELA", wn_indice).Value = "-"
                    End If
                    wr_verifica.Close()

                    dbg("codigo", wn_indice).Value = .Item("codigo_pro")
                    dbg("ordem", wn_indice).Value = .Item("ordem_pro")

                End With

            Next

        Finally
            ' Covers an exception thrown inside the loop while a reader is still open, before the
            ' connection closes.
            If wr_verifica IsNot Nothing AndAlso Not wr_verifica.IsClosed Then wr_verifica.Close()
            cn.Close()
        End Try

        dbg.Select()

        carrega_grid = True

    End Function

    Private Sub cmdIncluir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdIncluir.Click

        ' The operation code is set before the dialog opens: "I" here, "A" in cmdAlterar.
        wc_auxoperacao = "I"
        wl_confirma = False
        frmPlanosManutencao.ShowDialog()
        If wl_confirma Then carrega_grid()

    End Sub

    Private Sub cmdAlterar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAlterar.Click

        ' With no plans loaded there is no current row to edit, delete or clear.
        If ds.Tables(0).Rows.Count = 0 Then Exit Sub

        wc_auxoperacao = "A"
        wl_confirma = False
        frmPlanosManutencao.ShowDialog()
        If wl_confirma Then carrega_grid()

    End Sub

    Private Sub cmdVoltar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdVoltar.Click
        ' Disposing closes the form itself.
        Me.Dispose()
    End Sub

    Private Sub cmdExcluir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExcluir.Click
        Dim wc_deleta As Data.OleDb.OleDbCommand
        Dim wc_deleta2 As Data.OleDb.OleDbCommand
        Dim wt_transacao As System.Data.OleDb.OleDbTransaction
        Dim wn_codigo As Integer


        If ds.Tables(0).Rows.Count = 0 Then Exit Sub

        ' Because of the row alignment, the selected grid row, for example row 3, reads DataSet
        ' row 3 for the plan code.
        wn_codigo = ds.Tables(0).Rows(dbg.CurrentRow.Index).Item("codigo_pro")

        ' antes de permitir excluir o produto, verificar se ele ja foi utilizado em algum orçamento
        If verifica_utilizacao("orccoberturas", "codproduto", wn_codigo) = True Then
            mensagem("Este plano está sendo utilizado em um ou mais orçamentos. Para excluir o plano você primeiramente deverá excluir todos os orçamentos que utilizam este plano.")
            Exit Sub
        End If

        ' Nothing is deleted unless the user answers Yes.
        If MsgBox("Será excluído o plano e todas as demais configurações que foram feitas utilizando este plano. Você tem certeza que deseja excluir o plano : " & ds.Tables(0).Rows(dbg.CurrentRow.Index).Item("descricao_pro") & " ?", MsgBoxStyle.YesNo, "Excluir Plano") = MsgBoxResult.No Then Exit Sub

        ' montagem do comando para excluir da tabela produto
        wc_deleta = New Data.OleDb.OleDbCommand
        wc_deleta.Connection = cn
        wc_deleta.CommandText = "delete from produto where codigo=@pcodigo"
        wc_deleta.Parameters.Add("pcodigo", OleDbType.Integer)
        wc_deleta.Parameters.Item("pcodigo").Value = wn_codigo

        ' montagem do comando para excluir da tabsaude
        wc_deleta2 = New Data.OleDb.OleDbCommand
        wc_deleta2.Connection = cn
        wc_deleta2.CommandText = "delete from tabsaude where codproduto=@pcodigo"
        wc_deleta2.Parameters.Add("pcodigo", OleDbType.Integer)
        wc_deleta2.Parameters.Item("pcodigo").Value = wn_codigo

        ' abertura do banco
        cn.Open()

        ' inicio da transacao
        wt_transacao = cn.BeginTransaction

        ' Each command must be enlisted in the pending transaction before it can execute on the
        ' connection.
        wc_deleta.Transaction = wt_transacao
        wc_deleta2.Transaction = wt_transacao

        Try

            ' conclusao da transacao
            wc_deleta.ExecuteNonQuery()
            wc_deleta2.ExecuteNonQuery()

            wt_transacao.Commit()

            cn.Close()

            ' Reloads only after cn is closed, because carrega_grid opens it again.
            carrega_grid()

        Catch ex As Exception
            'cancela a transacao
            If wt_transacao.Connection IsNot Nothing Then wt_transacao.Rollback()

            If cn.State = ConnectionState.Open Then cn.Close()

            ' The error is reported to the user instead of being rethrown.
            Call mensagem_erro2(Err.Description, Err.GetException.ToString, Err.Number)
        End Try

    End Sub

    Private Sub cmdTabela_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTabela.Click

        wl_confirma = False
        frmTabeladePreco.ShowDialog()

        ' Only the current row's flag is updated; the grid is not reloaded.
        If wl_confirma Then dbg("TABELA", dbg.CurrentRow.Index).Value = "SIM"

    End Sub

    Private Sub cmdLimpar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLimpar.Click
        Dim wc_limpa As Data.OleDb.OleDbCommand
        Dim wt_transacao As System.Data.OleDb.OleDbTransaction
        Dim ws_msg As String
        Dim wn_codigo As Integer

        If ds.Tables(0).Rows.Count = 0 Then Exit Sub

        ' verifico se tem tabela cadastrada
        If dbg("TABELA", dbg.CurrentRow.Index).Value <> "SIM" Then
            mensagem("Este plano não tem tabela cadastrada.")
            Exit Sub
        End If

        With ds.Tables(0).Rows(dbg.CurrentRow.Index)

            wn_codigo = .Item("codigo_pro")

            ws_msg = "Se limpar esta tabela de preços, não será possível fazer cálculos automatizados para o plano."
            ws_msg = ws_msg & vbCr & vbCr
            ws_msg = ws_msg & "Tem certeza que deseja limpar a tabela de preços do plano " & .Item("descricao_seg") & " - " & .Item("descricao_pro") & " ?"

        End With

        If MsgBox(ws_msg, MsgBoxStyle.YesNo, "Limpar Tabela") = MsgBoxResult.No Then Exit Sub

        ' A second confirmation guards against clearing a table by mistake.
        If MsgBox("Confirma Operação ?", MsgBoxStyle.YesNo, "Limpar Tabela") = MsgBoxResult.No Then Exit Sub

        ' montagem do comando para excluir da tabsaude
        wc_limpa = New Data.OleDb.OleDbCommand
        wc_limpa.Connection = cn
        wc_limpa.CommandText = "delete from tabsaude where codproduto=@pcodigo"
        wc_limpa.Parameters.Add("pcodigo", OleDbType.Integer)
        wc_limpa.Parameters.Item("pcodigo").Value = wn_codigo

        cn.Open()

        ' inicio da transacao
        wt_transacao = cn.BeginTransaction

        ' The command is enlisted in the transaction for the same reason as in cmdExcluir.
        wc_limpa.Transaction = wt_transacao

        Try

            ' conclusao da transacao
            wc_limpa.ExecuteNonQuery()

            wt_transacao.Commit()

            cn.Close()

            ' Updates the flag in place instead of reloading the whole grid.
            dbg("TABELA", dbg.CurrentRow.Index).Value = "-"

        Catch ex As Exception
            'cancela a transacao
            wt_transacao.Rollback()

            If cn.State = ConnectionState.Open Then cn.Close()

            Call mensagem_erro2(Err.Description, Err.GetException.ToString, Err.Number)
        End Try

    End Sub

    Private Sub cmdCima_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCima.Click

        ' On success the grid is reloaded so the new ordem order shows. Column 1 of the row one
        ' above wn_reg_move is then selected; for example, if wn_reg_move is 4, row 3 is selected.
        If move_para_cima(dbg, "codigo", "ordem", "produto") Then

            carrega_grid()

            dbg.CurrentCell = dbg.Item(1, wn_reg_move - 1)

        End If

    End Sub

    Private Sub cmdBaixo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBaixo.Click

        If move_para_baixo(dbg, "codigo", "ordem", "produto") Then

            carrega_grid()

            ' Mirrors the move up handler: if wn_reg_move is 4, row 5 is selected after the
            ' reload.
            dbg.CurrentCell = dbg.Item(1, wn_reg_move + 1)

        End If

    End Sub

    Private Sub cmdAjuda_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAjuda.Click
        ' The form name is stored before frmHelp opens.
        wc_formhelp = Me.Name.ToString
        frmHelp.Show()
    End Sub

End Class
