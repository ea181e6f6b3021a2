' Lists the observation records for the current branch in a grid and lets the user add, edit,
' delete, reorder and toggle their default display. carrega_grid fills the form-level DataSet from
' the shared connection cn, and monta_grid copies each row into the grid in the same order.
' Handlers that change data, directly or through a modal form, end by calling carrega_grid so grid
' and DataSet stay aligned. Handlers find the DataSet row by the grid's current row index, so that
' alignment must hold.
Imports System.Data.OleDb
Public Class frmObs
    ''' <summary>
    ''' Holds the last query result; grid row i always shows Tables(0).Rows(i).
    ''' </summary>
    Public ds As New DataSet

    Private Sub frmObs_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The grid must be filled before trava_grid and the column settings below are applied to
        ' it.
        carrega_grid()
        trava_grid(dbg)
        lblRamo.Text = stRamo.DESCRICAO
        dbg.Columns("NOME").ReadOnly = True
        dbg.Columns("DETALHADO").ReadOnly = True
        dbg.Columns("RAMO").ReadOnly = True
        dbg.SelectionMode = DataGridViewSelectionMode.FullRowSelect

    End Sub
    ''' <summary>
    ''' Builds the query from a fixed join plus the clause returned by fc_sql_padrao, binds the
    ''' current branch code as pramo, then reloads the grid.
    ''' </summary>
    Function carrega_grid()
        Dim wc_sql As String
        Dim cd As New OleDbCommand
        wc_sql = fc_sql_padrao(False, False, True, "codobs", True, "O")
        cd.CommandText = "select observacoes.*,ramos.descricao as nomeramo " & _
                        "from observacoes left join ramos on " & _
                        "observacoes.ramoseg=ramos.codigo " & _
                        wc_sql

        cd.Parameters.Add("pramo", OleDbType.Integer)
        cd.Parameters("pramo").Value = stRamo.CODIGO
        cd.Connection = cn
        ' Empties the DataSet first so each reload replaces rows instead of appending duplicates.
        ds.Clear()
        Dim da As New OleDbDataAdapter(cd)
        da.Fill(ds)
        cn.Close()
        monta_grid()
        Return True
    End Function
    Function monta_grid()
        ' Grid rows are rebuilt from scratch, one per DataSet row, keeping both in the same order.
        dbg.Rows.Clear()
        Dim i As Integer
        For i = 0 To ds.Tables(0).Rows.Count - 1
            dbg.Rows.Add()
            With ds.Tables(0).Rows(i)
                ' PADRAOEXIBE maps as S to checked with "-", D to checked with "SIM", N to
                ' unchecked with "-"; any other value leaves both cells empty.
                Select Case .Item("PADRAOEXIBE")
                    Case "S"
                        dbg("PADRAO", i).Value = True
                        dbg("DETALHADO", i).Value = "-"

                    Case "D"
                        dbg("PADRAO", i).Value = True
                        dbg("DETALHADO", i).Value = "SIM"
                    Case "N"
                        dbg("PADRAO", i).Value = False
                        dbg("DETALHADO", i).Value = "-"
                End Select

                dbg("NOME", i).Value = .Item("DESCRICAO")
                If .Item("RAMOSEG") = 0 Then
                    dbg("RAMO", i).Value = "TODOS"
                Else
                    dbg("RAMO", i).Value = .Item("NOMERAMO")
                End If
                dbg("codobs", i).Value = .Item("CODOBS")
                dbg("ordem", i).Value = .Item("ORDEM")
            End With
        Next
        dbg.Select()
        Return True
    End Function

    Private Sub cmdIncluir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdIncluir.Click
        wc_auxoperacao = "I"
        ' Cleared before the modal dialog so the grid is reloaded only if the dialog sets
        ' wl_confirma; wc_auxoperacao tells it to insert.
        wl_confirma = False
        frmObsManutencao.ShowDialog()
        If wl_confirma Then
            carrega_grid()
        End If


    End Sub

    Private Sub cmdAlterar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAlterar.Click
        ' Editing needs a current row, so nothing happens when the list is empty.
        If ds.Tables(0).Rows.Count = 0 Then
            Exit Sub
        End If
        wc_auxoperacao = "A"
        wl_confirma = False
        frmObsManutencao.ShowDialog()
        If wl_confirma Then
            carrega_grid()
        End If

    End Sub

    Private Sub cmdCima_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCima.Click

        If move_para_cima(dbg, "codobs", "ordem", "observacoes") Then
            carrega_grid()
            ' After the reload, selects column 1 of the row above wn_reg_move.
            dbg.CurrentCell = dbg(1, wn_reg_move - 1)

        End If

    End Sub

    Private Sub cmdBaixo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBaixo.Click

        If move_para_baixo(dbg, "codobs", "ordem", "observacoes") Then
            carrega_grid()
            ' After the reload, selects column 1 of the row below wn_reg_move.
            dbg.CurrentCell = dbg(1, wn_reg_move + 1)
        End If

    End Sub

    Private Sub cmdVoltar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdVoltar.Click
        Me.Dispose()
    End Sub

    Private Sub cmdExcluir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExcluir.Click

        If ds.Tables(0).Rows.Count = 0 Then
            Exit Sub
        End If
        ' Takes the code from the DataSet row matching the grid's current row.
        Dim codigo As Integer = ds.Tables(0).Rows(dbg.CurrentRow.Index).Item("codobs").ToString
        ' Observations used by any quote in orcobs are refused before the user is asked to
        ' confirm.
        If verifica_utilizacao("orcobs", "codobs", codigo) Then
            mensagem("Esta observação está sendo utilizado em um ou mais orçamentos. Para excluir a observação você primeiramente deverá excluir todos os orçamentos que utilizam esta observação.")
            Exit Sub
        End If

        If MsgBox("Será excluída a observação e todas as demais configurações que foram feitas utilizando esta observação. Você tem certeza que deseja excluir a observação : " & ds.Tables(0).Rows(dbg.CurrentRow.Index).Item("descricao") & " ?", MsgBoxStyle.YesNo, "Observação") = MsgBoxResult.No Then
            Exit Sub
        End If

        Dim cd As New OleDbCommand
        cd.Connection = cn

        cd.CommandText = "delete from observacoes where codobs=@pcodigo"
        cd.Parameters.Add("pcodigo", OleDbType.Integer)
        cd.Parameters("pcodigo").Value = codigo

        Dim cdApl As New OleDbCommand
        cdApl.Connection = cn
        cdApl.CommandText = "delete from detobservacoes where codobs=@pcodobs"
        cdApl.Parameters.Add("pcodobs", OleDbType.Integer)
        cdApl.Parameters("pcodobs").Value = codigo

        cn.Open()
        ' Both deletes run in one transaction, so the observation and its detail rows are removed
        ' together or not at all.
        Dim cntransExclui As OleDbTransaction = cn.BeginTransaction
        cd.Transaction = cntransExclui
        cdApl.Transaction = cntransExclui

        Try
            cd.ExecuteNonQuery()
            cdApl.ExecuteNonQuery()

            cntransExclui.Commit()
            cn.Close()
            carrega_grid()
        Catch ex As Exception
            ' Rolls back only while the transaction is still bound to a connection, which is no
            ' longer so once it has been committed.
            If cntransExclui.Connection IsNot Nothing Then cntransExclui.Rollback()
            If cn.State = ConnectionState.Open Then
                cn.Close()
            End If
            mensagem_erro2(Err.Description, Err.GetException.ToString, Err.Number)
        End Try

    End Sub

    Private Sub dbg_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dbg.CellContentClick
        ' Reacts only to clicks on column 0 in a data row; header clicks have RowIndex -1.
        If e.ColumnIndex = 0 AndAlso e.RowIndex >= 0 Then

            ' Rows detailed per insurer (D) cannot be toggled here; the pending edit is cancelled
            ' and the user is sent to the detail button.
            If ds.Tables(0).Rows(dbg.CurrentRow.Index).Item("padraoexibe") = "D" Then
                dbg.CancelEdit()
                mensagem("O padrão de exibição desta observação esta detalhado por Seguradora. Utilize o botão DETALHAR para configurar a exibição da observação.")
                Exit Sub
            End If

            Dim cd As New OleDbCommand
            cd.Connection = cn
            cd.CommandText = "update observacoes set padraoexibe=@ppadraoexibe where codobs=@pcodigo"
            cd.Parameters.Add("ppadraoexibe", OleDbType.VarChar)
            cd.Parameters.Add("pcodigo", OleDbType.Integer)

            ' Flips the cell and saves the new state, e.g. an unchecked cell becomes checked and
            ' stores "S"; a checked one stores "N".
            If dbg(e.ColumnIndex, e.RowIndex).Value = False Then
                dbg(e.ColumnIndex, e.RowIndex).Value = True
                cd.Parameters("ppadraoexibe").Value = "S"
            Else
                dbg(e.ColumnIndex, e.RowIndex).Value = False
                cd.Parameters("ppadraoexibe").Value = "N"
            End If

            cd.Parameters("pcodigo").Value = ds.Tables(0).Rows(dbg.CurrentRow.Index).Item("codobs")
            cn.Open()
            Try
                cd.ExecuteNonQuery()
            Finally
                cn.Close()
            End Try
        End If

    End Sub

    Private Sub cmdDetalhar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDetalhar.Click
        ' The wc_tipopadrao value tells the shared detail form which table it configures.
        wc_tipopadrao = "observacoes"
        wl_confirma = False
        frmSeguradorasDetalhar.ShowDialog()
        If wl_confirma Then carrega_grid()
    End Sub

    Private Sub cmdFlexObs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFlexObs.Click
        ' Toggles text wrapping in all rows, which lets long descriptions be read in full; nothing
        ' happens on an empty grid.
        If dbg.Rows.Count = 0 Then
            Exit Sub
        End If
        If dbg.RowsDefaultCellStyle.WrapMode = DataGridViewTriState.True Then
            dbg.RowsDefaultCellStyle.WrapMode = DataGridViewTriState.False
        Else
            dbg.RowsDefaultCellStyle.WrapMode = DataGridViewTriState.True
        End If


    End Sub

    Private Sub cmdAjuda_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAjuda.Click
        ' The help form receives this form's name through wc_formhelp.
        wc_formhelp = Me.Name.ToString
        frmHelp.Show()
    End Sub
End Class
