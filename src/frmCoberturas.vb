' Shows the coverages of the current branch (stRamo) in a grid and handles adding, editing,
' deleting, reordering and toggling the default-display flag of each one. carrega_grid is the
' single loader. It fills the DataSet ds and copies it row by row into dbg, and every handler that
' changes data calls it again afterwards. The handlers find the selected record by using the
' grid's current row index as an index into ds.Tables(0), which only works because both are filled
' in the same order. Add and edit go through the modal frmCoberturasManutencao, using the globals
' wc_auxoperacao and wl_confirma to pass the operation and the result.
Imports System.Data
Imports System.Data.OleDb
Public Class frmCoberturas
    ''' <summary>
    ''' Holds the rows from the last load, and its row order matches the grid's row order.
    ''' </summary>
    Public ds As New DataSet

    Private Sub frmCoberturas_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        carrega_grid()
        trava_grid(dbg)
        lblRamo.Text = stRamo.DESCRICAO
        ' Name, data type and default value are locked for editing; changes to them go through the
        ' maintenance dialog instead.
        Me.dbg.Columns("NOME").ReadOnly = True
        Me.dbg.Columns("TIPODADO").ReadOnly = True
        Me.dbg.Columns("VLPADRAO").ReadOnly = True
        Me.dbg.SelectionMode = DataGridViewSelectionMode.FullRowSelect
    End Sub
    ''' <summary>
    ''' Reads the coverages of stRamo.CODIGO ordered by ordem and rebuilds the grid from them. Its
    ''' return value is always True.
    ''' </summary>
    Function carrega_grid()
        Dim cmd As New OleDbCommand
        Dim da As OleDbDataAdapter

        cmd.CommandText = "select * from coberturas where ramo=@pramo order by ordem"
        cmd.Parameters.Add("pramo", OleDbType.Integer)
        cmd.Parameters("pramo").Value = stRamo.CODIGO
        cmd.Connection = cn

        ' Clearing first lets a reload replace the old rows rather than add to them.
        ds.Clear()
        da = New OleDbDataAdapter(cmd)
        da.Fill(ds)

        cn.Close()
        dbg.Rows.Clear()

        Dim i As Integer
        For i = 0 To ds.Tables(0).Rows.Count - 1
            dbg.Rows.Add()
            With ds.Tables(0).Rows(i)
                ' Only "S" ticks the checkbox; any other value leaves it clear.
                If .Item("PADRAOEXIBE") = "S" Then
                    dbg.Item("PADRAO", i).Value = True
                Else
                    dbg.Item("PADRAO", i).Value = False
                End If

                dbg.Item("NOME", i).Value = .Item("DESCRICAO")
                ' With "C" the default is shown as text. Any other value is treated as numeric, so
                ' "1234.5" goes through Val as 1234.5 and, under a culture with comma grouping,
                ' appears as "1,234.50".
                If .Item("SITUACAO") = "C" Then
                    dbg.Item("TIPODADO", i).Value = "ALFANUMÉRICO"
                    ' An empty default leaves the cell blank.
                    If .Item("PADRAO") <> "" Then
                        dbg.Item("VLPADRAO", i).Value = .Item("PADRAO")
                    End If
                Else
                    dbg.Item("TIPODADO", i).Value = "NUMÉRICO"
                    If .Item("PADRAO") <> "" Then
                        dbg.Item("VLPADRAO", i).Value = Format(Val(.Item("PADRAO")), "###,###,##0.00")
                    End If
                End If

                dbg.Item("codigo", i).Value = .Item("CODIGO")
                dbg.Item("ordem", i).Value = .Item("ORDEM")
            End With
        Next

        dbg.Select()
        carrega_grid = True
    End Function

    Private Sub cmdIncluir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdIncluir.Click
        ' Sets the operation to "I" and clears the confirmation flag before opening the dialog, so
        ' the grid reloads only if the dialog sets wl_confirma to True.
        wc_auxoperacao = "I"
        wl_confirma = False
        frmCoberturasManutencao.ShowDialog()
        If wl_confirma = True Then
            carrega_grid()
        End If
    End Sub

    Private Sub cmdAlterar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAlterar.Click
        ' Editing is skipped when the branch has no coverages.
        If ds.Tables(0).Rows.Count = 0 Then
            Exit Sub
        End If
        wc_auxoperacao = "A"
        wl_confirma = False
        frmCoberturasManutencao.ShowDialog()
        If wl_confirma = True Then
            carrega_grid()
        End If
    End Sub

    Private Sub cmdCima_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCima.Click
        ' After the order changes and the grid reloads, the focus moves to the row one above
        ' wn_reg_move so the selection stays on the moved record.
        If move_para_cima(dbg, "codigo", "ordem", "coberturas") Then
            carrega_grid()
            dbg.CurrentCell = dbg.Item(1, wn_reg_move - 1)
        End If
    End Sub

    Private Sub cmdBaixo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBaixo.Click
        ' Same as moving up, but the selection goes to the row one below wn_reg_move.
        If move_para_baixo(dbg, "codigo", "ordem", "coberturas") Then
            carrega_grid()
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

        Dim cmd As OleDbCommand
        Dim cmd_prod_franquia As OleDbCommand
        Dim tr As OleDbTransaction

        Dim wn_codigo As Integer
        ' The record's code is read from ds using the grid's current row index.
        wn_codigo = ds.Tables(0).Rows(dbg.CurrentRow.Index())("codigo").ToString()

        ' A coverage used by any budget cannot be deleted.
        If verifica_utilizacao("orccoberturas", "codcobertura", wn_codigo) = True Then
            mensagem("Esta cobertura está sendo utilizado em um ou mais orçamentos. Para excluir a cobertura você primeiramente deverá excluir todos os orçamentos que utilizam esta cobertura.")
            Exit Sub
        End If

        ' Every branch must keep at least one coverage, so the last one is refused.
        If ds.Tables(0).Rows.Count = 1 Then
            mensagem("Deve haver pelo menos uma cobertura cadastrada por ramo. Antes de excluir esta cobertura, cadastre uma outra.")
            Exit Sub
        End If

        If MsgBox("Será excluída a cobertura e todas as demais configurações que foram feitas utilizando esta cobertura. Você tem certeza que deseja excluir a cobertura : " & ds.Tables(0).Rows(dbg.CurrentRow.Index())("descricao") & " ?", MsgBoxStyle.YesNo, "Excluir Cobertura") = vbNo Then
            Exit Sub
        End If

        cmd = New OleDbCommand
        cmd.Connection = cn
        cmd.CommandText = "delete from coberturas where codigo=@pcodigo"
        cmd.Parameters.Add("pcodigo", OleDbType.Integer)
        cmd.Parameters("pcodigo").Value = wn_codigo

        cmd_prod_franquia = New OleDbCommand
        cmd_prod_franquia.Connection = cn
        cmd_prod_franquia.CommandText = "delete from prod_franquia where codcobertura=@pcodcobertura"
        cmd_prod_franquia.Parameters.Add("pcodcobertura", OleDbType.Integer)
        cmd_prod_franquia.Parameters("pcodcobertura").Value = wn_codigo

        ' The coverage and its prod_franquia rows are deleted in one transaction, so either both
        ' deletes commit or neither does.
        cn.Open()
        tr = cn.BeginTransaction
        cmd.Transaction = tr
        cmd_prod_franquia.Transaction = tr

        Try
            cmd.ExecuteNonQuery()
            cmd_prod_franquia.ExecuteNonQuery()
            tr.Commit()
            cn.Close()
            carrega_grid()

        Catch ex As Exception
            ' After a commit the transaction no longer has a connection, so a failure in the later
            ' reload does not try to roll back.
            If tr.Connection IsNot Nothing Then tr.Rollback()
            If cn.State = ConnectionState.Open Then
                cn.Close()
            End If
            mensagem_erro2(Err.Description, Err.GetException.ToString, Err.Number)
        End Try

    End Sub

    Private Sub dbgSeguradoras_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dbg.CellContentClick
        ' Only clicks on the checkbox column count; the header row has index -1 and is ignored.
        ' The click flips the cell and writes "S" or "N" to the database right away.
        If e.ColumnIndex = 0 AndAlso e.RowIndex >= 0 Then
            Dim cmd As New OleDbCommand

            cmd.Connection = cn
            cmd.CommandText = "update coberturas set padraoexibe=@ppadraoexibe where codigo=@pcodigo"
            cmd.Parameters.Add("ppadraoexibe", OleDbType.VarChar)
            cmd.Parameters.Add("pcodigo", OleDbType.Integer)
            If dbg.Item(e.ColumnIndex, e.RowIndex).Value = False Then
                dbg.Item(e.ColumnIndex, e.RowIndex).Value = True
                cmd.Parameters("ppadraoexibe").Value = "S"
            Else
                dbg.Item(e.ColumnIndex, e.RowIndex).Value = False
                cmd.Parameters("ppadraoexibe").Value = "N"
            End If

            cmd.Parameters("pcodigo").Value = ds.Tables(0).Rows(dbg.CurrentRow.Index())("codigo")

            cn.Open()
            Try
                cmd.ExecuteNonQuery()
            Finally
                cn.Close()
            End Try
        End If
    End Sub

    Private Sub cmdDetalhar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDetalhar.Click
        ' Opening details needs at least one coverage.
        If ds.Tables(0).Rows.Count = 0 Then
            Exit Sub
        End If
        frmDetalharCobertura.ShowDialog()
    End Sub

    Private Sub cmdAjuda_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAjuda.Click
        ' Stores this form's name in wc_formhelp before opening the help window, which is not
        ' modal.
        wc_formhelp = Me.Name.ToString()
        frmHelp.Show()
    End Sub
End Class
