''' <summary>
''' Lists the records of a lookup table chosen through stBasicos and lets the user add, edit,
''' reorder and delete them, or open help. Every change uses the shared connection cn and ends by
''' calling carrega_grid, which refills ds and rebuilds the grid in ORDEM order, so grid row x
''' matches ds row x. Insert and edit open frmBasicosManutencao as a modal dialog. The operation is
''' passed through wc_auxoperacao ("I" or "A"), and the grid reloads only if the dialog leaves
''' wl_confirma True. Moves go through Rotinas and then reselect the moved row via wn_reg_move.
''' Delete refuses records still used in orcamento and the last remaining record, then deletes
''' inside a transaction.
''' </summary>
Public Class frmBasicos
    ''' <summary>
    ''' carrega_grid refills this; its row count is the empty-table guard for edit and delete.
    ''' </summary>
    Public ds As New DataSet
    Private Sub frmBasicos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = stBasicos.TITULO
        carrega_grid()
    End Sub
    Function carrega_grid()
        Dim cms As New OleDb.OleDbCommand
        cms.CommandText = "select * from " & stBasicos.TABELA & " order by ordem"
        cms.Connection = cn
        ' Clearing first stops Fill from appending the new rows to the previous load, and the
        ' table itself survives, so Tables(0) stays valid.
        ds.Clear()
        Dim dr As OleDb.OleDbDataAdapter
        dr = New OleDb.OleDbDataAdapter(cms)
        dr.Fill(ds)
        ' Fill opens a closed connection and restores its state itself, so this leaves cn closed
        ' for callers such as cmdExcluir, which open it explicitly.
        cn.Close()
        dbg.Rows.Clear()
        ' Grid row x holds ds row x when loaded. cmdExcluir reads the selected record from the
        ' grid cells of dbg.CurrentRow.
        For x = 0 To ds.Tables(0).Rows.Count - 1
            dbg.Rows.Add()
            With ds.Tables(0).Rows(x)
                dbg.Item("CODIGO", x).Value = .Item("CODIGO")
                dbg.Item("DESCRICAO", x).Value = .Item("DESCRICAO")
                dbg.Item("ORDEM", x).Value = .Item("ORDEM")
            End With
        Next
        dbg.Select()
        Return True
    End Function

    Private Sub cmdIncluir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdIncluir.Click
        wc_auxoperacao = "I"
        wl_confirma = False
        frmBasicosManutencao.ShowDialog()
        If wl_confirma Then
            carrega_grid()
        End If
    End Sub

    Private Sub cmdAlterar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAlterar.Click
        If ds.Tables(0).Rows.Count = 0 Then Exit Sub
        wc_auxoperacao = "A"
        wl_confirma = False
        frmBasicosManutencao.ShowDialog()
        If wl_confirma Then
            carrega_grid()
        End If
    End Sub

    Private Sub cmdCima_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCima.Click
        If Rotinas.move_para_cima(Me.dbg, "codigo", "ordem", VariaveisPublicas.stBasicos.TABELA) = True Then
            carrega_grid()
            ' After the reload, focus goes to column 1 of the row above wn_reg_move, so
            ' wn_reg_move must hold the moved row's earlier grid index; for example, 3 selects row
            ' 2.
            dbg.CurrentCell = dbg.Item(1, wn_reg_move - 1)
        End If
    End Sub

    Private Sub cmdBaixo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBaixo.Click
        If Rotinas.move_para_baixo(Me.dbg, "codigo", "ordem", VariaveisPublicas.stBasicos.TABELA) = True Then
            carrega_grid()
            dbg.CurrentCell = dbg.Item(1, wn_reg_move + 1)
        End If
    End Sub

    Private Sub cmdVoltar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdVoltar.Click
        Call Me.Dispose()
    End Sub

    Private Sub cmdExcluir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExcluir.Click
        Dim cms As OleDb.OleDbCommand
        Dim tr As OleDb.OleDbTransaction
        Dim vcodigoaux As Integer
        ' The empty check must come first, since it guards the CurrentRow lookups
        ' below.
        If ds.Tables(0).Rows.Count = 0 Then Exit Sub
        vcodigoaux = Me.dbg.CurrentRow.Cells("CODIGO").Value.ToString
        If stBasicos.CAMPOCODIGO <> "" Then
            If verifica_utilizacao("orcamento", stBasicos.CAMPOCODIGO, vcodigoaux) = True Then
                mensagem("Este registro está sendo utilizado em um ou mais orçamentos. Para excluí-lo você primeiramente deverá excluir todos os orçamentos que utilizam o mesmo.")
                Exit Sub
            End If
        End If
        ' The last remaining record is never deleted.
        If ds.Tables(0).Rows.Count = 1 Then
            mensagem("Deve haver pelo menos um registro cadastrado. Antes de excluir este registro, cadastre um outro.")
            Exit Sub
        End If
        If MsgBox("Pode excluir " & Me.dbg.CurrentRow.Cells("DESCRICAO").Value.ToString & " ?", MsgBoxStyle.YesNo, "Excluir") = MsgBoxResult.No Then Exit Sub
        cms = New OleDb.OleDbCommand
        cms.Connection = cn
        cms.CommandText = "delete from " & stBasicos.TABELA & " where codigo=@pcodigo"
        ' OLE DB binds parameters by position, so this single parameter fills @pcodigo whatever
        ' its name.
        cms.Parameters.Add("pcodigo", OleDb.OleDbType.Integer)
        cms.Parameters("pcodigo").Value = vcodigoaux
        cn.Open()
        tr = cn.BeginTransaction()
        cms.Transaction = tr
        Try
            cms.ExecuteNonQuery()
            tr.Commit()
            Call cn.Close()
            carrega_grid()
        Catch ex As Exception
            ' After a successful Commit, tr.Connection is Nothing, so a failure in the later
            ' reload skips Rollback and only closes cn and reports the error.
            If tr.Connection IsNot Nothing Then tr.Rollback()
            If cn.State = ConnectionState.Open Then cn.Close()
            Call Rotinas.mensagem_erro2(Err.Description, Err.GetException.ToString, Err.Number)
        End Try
    End Sub

    Private Sub cmdAjuda_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAjuda.Click
        wc_formhelp = Me.Name.ToString & "_" & stBasicos.TABELA
        frmHelp.Show()
    End Sub
End Class
