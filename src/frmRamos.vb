''' <summary>
''' Lists the insurance branches in ordem order and lets the user add, edit, reorder and delete
''' them. Add and edit open frmRamosManutencao modally, pass the mode in wc_auxoperacao, and reload
''' only when the dialog leaves wl_confirma True. Reordering goes through move_para_cima and
''' move_para_baixo on the codigo and ordem columns, then sets the cursor from wn_reg_move. Deleting
''' removes the branch with its products, coverages and clauses in one transaction.
''' </summary>
Public Class frmRamos

    ' frmRamosManutencao reads the row under dbgRamos.CurrentRow from this dataset, so the grid
    ' rows follow the dataset rows one by one.
    Public dsRamos As New DataSet

    Private Sub frmRamos_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        carrega_grid()
        Call trava_grid(dbgRamos)
        dbgRamos.SelectionMode = DataGridViewSelectionMode.FullRowSelect
    End Sub

    ''' <summary>
    ''' Rebuilds dsRamos and the grid from scratch. The grid is filled cell by cell, not bound: row
    ''' i comes from dataset row i, and only NOME, codigo and ordem are copied.
    ''' </summary>
    Public Function carrega_grid()
        Dim cmd As New OleDb.OleDbCommand
        cmd.CommandText = "select codigo,descricao,poriof,cabecalho1,cabecalho2,pessoas,padrao,ordem from ramos order by ordem"
        cmd.Connection = cn
        dsRamos.Clear()
        Dim da As New OleDb.OleDbDataAdapter(cmd)
        da.Fill(dsRamos)
        cn.Close()

        ' Clearing first keeps grid rows and dataset rows aligned after each reload.
        dbgRamos.Rows.Clear()
        For i As Integer = 0 To dsRamos.Tables(0).Rows.Count - 1
            dbgRamos.Rows.Add()
            With dsRamos.Tables(0).Rows(i)
                dbgRamos.Item("NOME", i).Value = .Item("descricao")
                dbgRamos.Item("codigo", i).Value = .Item("codigo")
                dbgRamos.Item("ordem", i).Value = .Item("ordem")
            End With
        Next

        dbgRamos.Select()
        Return True
    End Function

    Private Sub cmdIncluir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdIncluir.Click
        wc_auxoperacao = "I"
        ' Reset so that closing the dialog without saving skips the reload.
        wl_confirma = False
        frmRamosManutencao.ShowDialog()
        If wl_confirma Then carrega_grid()
    End Sub

    Private Sub cmdAlterar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAlterar.Click
        ' Without branches there is no row for frmRamosManutencao to edit.
        If dsRamos.Tables(0).Rows.Count = 0 Then Exit Sub
        wc_auxoperacao = "A"
        wl_confirma = False
        frmRamosManutencao.ShowDialog()
        If wl_confirma Then carrega_grid()
    End Sub

    Private Sub cmdCima_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCima.Click
        If move_para_cima(dbgRamos, "codigo", "ordem", "ramos") Then
            carrega_grid()
            ' The reload resets the cursor, so it is put one row above wn_reg_move; with
            ' wn_reg_move 3 it lands on row 2.
            dbgRamos.CurrentCell = dbgRamos.Item("NOME", wn_reg_move - 1)
        End If
    End Sub

    Private Sub cmdBaixo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBaixo.Click
        If move_para_baixo(dbgRamos, "codigo", "ordem", "ramos") Then
            carrega_grid()
            ' Mirror of the move up: with wn_reg_move 3 the cursor lands on row 4.
            dbgRamos.CurrentCell = dbgRamos.Item("NOME", wn_reg_move + 1)
        End If
    End Sub

    Private Sub cmdExcluir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExcluir.Click
        If dsRamos.Tables(0).Rows.Count = 0 Then Exit Sub

        Dim linha As DataRow = dsRamos.Tables(0).Rows(dbgRamos.CurrentRow.Index)

        ' Branches flagged padrao 'S' are never deleted.
        If linha.Item("padrao").ToString = "S" Then
            mensagem("Este é um ramo padronizado do sistema e não pode ser excluído.")
            Exit Sub
        End If

        Dim wn_codigo As Integer = linha.Item("codigo")

        ' A branch used by any quote is kept, because the deletion below leaves quotes untouched.
        If verifica_utilizacao("orcamento", "codramo", wn_codigo) Then
            mensagem("Este ramo está sendo utilizado em um ou mais orçamentos. Para excluir o ramo você primeiramente deverá excluir todos os orçamentos que utilizam o mesmo.")
            Exit Sub
        End If

        If MsgBox("Será excluído o ramo e todos os produtos, coberturas e cláusulas do mesmo. Você tem certeza que deseja excluir o ramo : " & linha.Item("descricao") & " ?", MsgBoxStyle.YesNo, "Excluir Ramo") = MsgBoxResult.No Then
            Exit Sub
        End If

        ' Child rows first: the sub-selects still find the branch's products, coverages and
        ' clauses before those are deleted.
        Dim comandos() As String = { _
            "delete from prod_franquia where produto in (select codigo from produto where ramo=@pramo)", _
            "delete from prod_juros where ramo=@pramo", _
            "delete from produto where ramo=@pramo", _
            "delete from detcobertura where codcobertura in (select codigo from coberturas where ramo=@pramo)", _
            "delete from coberturas where ramo=@pramo", _
            "delete from detclausula where codclausula in (select codigo from clausulas where ramo=@pramo)", _
            "delete from clausulas where ramo=@pramo", _
            "delete from ramos where codigo=@pramo"}

        cn.Open()
        Dim trans As OleDb.OleDbTransaction = cn.BeginTransaction
        Try
            ' Each statement gets its own command and its own pramo bound to the branch code, all
            ' under the one transaction, so either every step is applied or none is.
            For Each texto As String In comandos
                Dim cmd As New OleDb.OleDbCommand(texto, cn)
                cmd.Transaction = trans
                cmd.Parameters.Add("pramo", OleDb.OleDbType.Integer)
                cmd.Parameters("pramo").Value = wn_codigo
                cmd.ExecuteNonQuery()
            Next
            trans.Commit()
            cn.Close()
            ' Reloaded after Close, since Fill works on a closed connection.
            carrega_grid()
        Catch ex As Exception
            ' After a commit the transaction's Connection is Nothing, so an error raised by the
            ' reload does not attempt a second rollback.
            If trans.Connection IsNot Nothing Then trans.Rollback()
            If cn.State = ConnectionState.Open Then cn.Close()
            mensagem_erro2(Err.Description, Err.GetException.ToString, Err.Number)
        End Try
    End Sub

    Private Sub cmdVoltar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdVoltar.Click
        Me.Dispose()
    End Sub

    Private Sub cmdAjuda_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAjuda.Click
        wc_formhelp = Me.Name.ToString
        frmHelp.Show()
    End Sub
End Class
