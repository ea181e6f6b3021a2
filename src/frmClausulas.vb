' Lists the clauses for the ramo code in VariaveisPublicas.stRamo. carrega_grid fills the DataSet
' ds and copies its rows, in order, into the grid dbg, so row indexes match between the two.
' Handlers then find the selected record with dbg.CurrentRow.Index. Insert and edit open a modal
' maintenance form, passing the mode through wc_auxoperacao and reloading only when wl_confirma
' comes back True. The other handlers reorder rows, delete a clause and its detclausula rows in
' one transaction, or toggle the PADRAOEXIBE flag straight away.
Imports System.Data.OleDb

Public Class frmClausulas

    ''' <summary>
    ''' Table 0 is created by the first carrega_grid call, which Load makes, and the other handlers
    ''' index it before any other guard.
    ''' </summary>
    Public ds As New DataSet

    Private Sub frmClausulas_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        carrega_grid()
        Call trava_grid(dbg)
        lblRamo.Text = VariaveisPublicas.stRamo.DESCRICAO
        dbg.Columns("NOME").ReadOnly = True
        dbg.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        If dbg.Rows.Count <> 0 Then
            ' Column 0 is the one dbg_CellContentClick toggles, so the start cell is placed on
            ' column 1 of the first row.
            dbg.CurrentCell = dbg(1, 0)
        End If
    End Sub


    ''' <summary>
    ''' Always returns True. The DataSet and grid are rebuilt from the database each time it is
    ''' called.
    ''' </summary>
    Public Function carrega_grid()

        Dim cmd As New OleDbCommand

        cmd.CommandText = "select * from clausulas where ramo=@pramo order by ordem"
        cmd.Parameters.Add("pramo", OleDbType.Integer)
        cmd.Parameters("pramo").Value = VariaveisPublicas.stRamo.CODIGO
        cmd.Connection = VariaveisPublicas.cn

        ' Clear empties the existing table, so Fill does not append a second copy of every clause.
        ds.Clear()

        Dim da As New OleDbDataAdapter(cmd)
        da.Fill(ds)
        ' Fill opens and closes a closed connection by itself. This Close also shuts the
        ' connection if a caller had left it open.
        VariaveisPublicas.cn.Close()

        dbg.Rows.Clear()
        For x As Integer = 0 To ds.Tables(0).Rows.Count - 1
            dbg.Rows.Add()
            With ds.Tables(0).Rows(x)
                ' A PADRAOEXIBE value other than "S" or "N" leaves the checkbox cell unset.
                Select Case .Item("PADRAOEXIBE")
                    Case "S"
                        dbg.Item("PADRAO", x).Value = True
                    Case "N"
                        dbg.Item("PADRAO", x).Value = False
                End Select
                dbg.Item("NOME", x).Value = .Item("DESCRICAO")
                dbg.Item("codigo", x).Value = .Item("CODIGO")
                dbg.Item("ordem", x).Value = .Item("ORDEM")
            End With

        Next

        dbg.Select()

        Return True

    End Function

    Private Sub cmdIncluir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdIncluir.Click

        ' The maintenance form reads the mode ("I" insert, "A" alter) from this shared variable.
        ' wl_confirma is reset first so a cancelled dialog does not trigger a reload.
        wc_auxoperacao = "I"
        wl_confirma = False
        My.Forms.frmClausulasManutencao.ShowDialog()

        If wl_confirma = True Then
            carrega_grid()
        End If

    End Sub

    Private Sub cmdAlterar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAlterar.Click
        ' With no rows there is nothing to edit, so the dialog is not opened.
        If ds.Tables(0).Rows.Count = 0 Then
            Exit Sub
        End If
        wc_auxoperacao = "A"
        wl_confirma = False
        My.Forms.frmClausulasManutencao.ShowDialog()
        If wl_confirma = True Then
            carrega_grid()
        End If

    End Sub

    Private Sub cmdCima_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCima.Click
        If move_para_cima(dbg, "codigo", "ordem", "clausulas") Then
            carrega_grid()
            ' After the reload, the cell above wn_reg_move is selected. For example, 3 gives row
            ' 2, matching the record that moved up.
            dbg.CurrentCell = dbg.Item(1, wn_reg_move - 1)
        End If
    End Sub

    Private Sub cmdBaixo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBaixo.Click
        If move_para_baixo(dbg, "codigo", "ordem", "clausulas") Then
            carrega_grid()
            ' Mirrors cmdCima: wn_reg_move 3 selects row 4 after the reload.
            dbg.CurrentCell = dbg.Item(1, wn_reg_move + 1)
        End If
    End Sub

    Private Sub cmdVoltar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdVoltar.Click
        Me.Dispose()
    End Sub

    Private Sub cmdExcluir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExcluir.Click
        If ds.Tables(0).Rows.Count = 0 Then
            Exit Sub
        End If

        ' The code comes from the ds row at the grid's current index. This relies on both having
        ' the same order.
        Dim wcodigo As Integer = CInt(ds.Tables(0).Rows(dbg.CurrentRow.Index).Item("codigo").ToString)

        ' A clause referenced in orcclausulas cannot be deleted. The user is told to remove those
        ' records first.
        If verifica_utilizacao("orcclausulas", "codclausula", wcodigo) = True Then
            mensagem("Esta cláusula está sendo utilizado em um ou mais orçamentos. " & _
                        "Para excluir a cláusula você primeiramente deverá " & _
                        "excluir todos os orçamentos que utilizam esta cláusula.")
            Exit Sub
        End If

        If MsgBox("Será excluída a cláusula e todas as demais configurações que " & _
                  "foram feitas utilizando esta cláusula. Você tem certeza que deseja excluir a cláusula : " & ds.Tables(0).Rows(dbg.CurrentRow.Index).Item("descricao") & " ?", _
                  MsgBoxStyle.YesNo, _
                  "Excluir Cláusula") = MsgBoxResult.No Then
            Exit Sub
        End If

        Dim cmd As New OleDbCommand
        cmd.Connection = VariaveisPublicas.cn
        cmd.CommandText = "delete from clausulas where codigo=@pcodigo"
        cmd.Parameters.Add("pcodigo", OleDbType.Integer)
        cmd.Parameters("pcodigo").Value = wcodigo

        Dim cmd2 As New OleDbCommand
        cmd2.Connection = VariaveisPublicas.cn
        cmd2.CommandText = "delete from detclausula where codclausula=@pcodclausula"
        cmd2.Parameters.Add("pcodclausula", OleDbType.Integer)
        cmd2.Parameters("pcodclausula").Value = wcodigo

        ' Both deletes share one transaction, so the clause and its detclausula rows are removed
        ' together or not at all.
        VariaveisPublicas.cn.Open()
        Dim tran As OleDbTransaction = VariaveisPublicas.cn.BeginTransaction()
        cmd.Transaction = tran
        cmd2.Transaction = tran

        Try
            cmd.ExecuteNonQuery()
            cmd2.ExecuteNonQuery()
            tran.Commit()
            VariaveisPublicas.cn.Close()
            carrega_grid()
        Catch exc As Exception
            ' After Commit the transaction's Connection is Nothing. So if carrega_grid fails after
            ' a successful commit, no rollback is attempted.
            If tran.Connection IsNot Nothing Then tran.Rollback()
            If VariaveisPublicas.cn.State = ConnectionState.Open Then
                VariaveisPublicas.cn.Close()
            End If
            mensagem_erro2(Err.Description, Err.GetException.ToString, Err.Number)
        End Try


    End Sub

    Private Sub dbg_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dbg.CellContentClick
        If e.ColumnIndex = 0 AndAlso e.RowIndex >= 0 Then
            Dim cmd As New OleDbCommand
            cmd.Connection = VariaveisPublicas.cn
            cmd.CommandText = "update clausulas set padraoexibe=@ppadraoexibe " & _
                                        "where codigo=@pcodigo"
            cmd.Parameters.Add("ppadraoexibe", OleDbType.VarChar)
            cmd.Parameters.Add("pcodigo", OleDbType.Integer)

            ' The checkbox state is flipped in the grid, and the new state is written as "S" or
            ' "N".
            If dbg.Item(e.ColumnIndex, e.RowIndex).Value = False Then
                dbg.Item(e.ColumnIndex, e.RowIndex).Value = True
                cmd.Parameters("ppadraoexibe").Value = "S"
            Else
                dbg.Item(e.ColumnIndex, e.RowIndex).Value = False
                cmd.Parameters("ppadraoexibe").Value = "N"
            End If
            ' The record code is taken from the current row, which a content click on that row has
            ' selected.
            cmd.Parameters("pcodigo").Value = ds.Tables(0).Rows(dbg.CurrentRow.Index).Item("codigo")
            Try
                ' ExecuteNonQuery needs an open connection, so it is opened here. It is closed
                ' again whether or not the update succeeds.
                VariaveisPublicas.cn.Open()
                cmd.ExecuteNonQuery()
                VariaveisPublicas.cn.Close()
            Catch exc As Exception
                If VariaveisPublicas.cn.State = ConnectionState.Open Then
                    VariaveisPublicas.cn.Close()
                End If
                mensagem_erro2(Err.Description, Err.GetException.ToString, Err.Number)
            End Try
        End If

    End Sub

    Private Sub cmdDetalhar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDetalhar.Click
        If ds.Tables(0).Rows.Count = 0 Then
            Exit Sub
        End If

        ' Opened modally, so it can read the current selection before this form changes.
        My.Forms.frmDetalharClausula.ShowDialog()

    End Sub

    Private Sub cmdAjuda_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAjuda.Click
        ' The help form takes the calling form's name from wc_formhelp. It is shown non-modally.
        wc_formhelp = Me.Name.ToString
        My.Forms.frmHelp.Show()
    End Sub
End Class
