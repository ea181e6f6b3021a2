''' <summary>
''' Shows and edits the detail lines of the clause selected in frmClausulas, one insurer at a time.
''' On load it rebuilds the insurer and detail tables in ds, fills the insurer grid with active
''' insurers, and then loads the details for the chosen clause and insurer through monta_detalhe.
''' Clicking or pressing keys in the insurer grid reloads the details, and the add, change, delete
''' and reorder buttons also call monta_detalhe afterwards. The form shares the connection cn and
''' the flags wc_auxoperacao, wl_confirma and wn_reg_move with code outside the class.
''' </summary>
Public Class frmDetalharClausula
    Public ds As New DataSet

    Private Sub frmDetalharClausula_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim dt As DataTable
        Dim dt1 As DataTable
        ' The tables are cleared first because adding a second table named "seguradoras" or
        ' "detalhe" to the same DataSet on a later load would throw a duplicate-name exception.
        If ds.Tables.Count <> 0 Then
            ds.Tables.Clear()
        End If

        dt = New DataTable
        dt.TableName = "seguradoras"
        ds.Tables.Add(dt)


        dt1 = New DataTable
        dt1.TableName = "detalhe"
        ds.Tables.Add(dt1)

        Call carrega_grid()
        ' Selects the first active insurer, when there is one.
        If dbgSeguradoras.Rows.Count > 0 Then
            dbgSeguradoras.CurrentCell = dbgSeguradoras.Item(0, 0)
        End If
        Call trava_grid(dbgSeguradoras)
        With frmClausulas
            ' This needs frmClausulas.dbg to have a current row, because that row index picks the
            ' clause whose title is shown.
            lblClausula.Text = .ds.Tables(0).Rows(.dbg.CurrentRow.Index)("descricao") ' exibe o título
        End With
        monta_detalhe()
    End Sub
    Function carrega_grid()
        ' esta função carrega o grid com as seguradoras ativas, com divisão por ordem

        Dim cmd As New OleDb.OleDbCommand
        Dim da As OleDb.OleDbDataAdapter

        cmd.CommandText = "select * from seguradoras where situacao='A' order by ordem"
        cmd.Connection = cn
        ' Old rows are cleared so that each reload replaces the table rather than appending to it.
        ds.Tables("seguradoras").Rows.Clear()

        da = New OleDb.OleDbDataAdapter(cmd)
        da.Fill(ds.Tables("seguradoras"))
        cn.Close()

        dbgSeguradoras.Rows.Clear()

        ' Grid row i is filled from table row i, so monta_detalhe can use the grid's
        ' CurrentRow.Index to find the insurer's codigo.
        For i As Integer = 0 To ds.Tables("seguradoras").Rows.Count - 1
            dbgSeguradoras.Rows.Add()
            With ds.Tables("seguradoras").Rows(i)
                dbgSeguradoras.Item("NOME", i).Value = .Item("DESCRICAO")
            End With
        Next
        dbgSeguradoras.Select()
        Return True
    End Function

    Private Sub dbgSeguradoras_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles dbgSeguradoras.Click
        monta_detalhe()
    End Sub

    Private Sub dbgSeguradoras_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dbgSeguradoras.KeyUp
        monta_detalhe()
    End Sub
    Function monta_detalhe()
        ' If there are no active insurers, nothing is selected, so the method returns before
        ' running the query.
        If dbgSeguradoras.CurrentRow Is Nothing Then Return False
        Dim cmd As New OleDb.OleDbCommand
        Dim da As OleDb.OleDbDataAdapter

        ' OleDb binds parameters by position, so the two Add calls below must stay in the same
        ' order as the markers in this SQL.
        cmd.CommandText = "select * from detclausula where codclausula=@pcodclausula and codseguradora=@pcodseguradora order by ordem"
        cmd.Parameters.Add("pcodclausula", OleDb.OleDbType.Integer)
        cmd.Parameters.Add("pcodseguradora", OleDb.OleDbType.Integer)

        With frmClausulas
            cmd.Parameters("pcodclausula").Value = .ds.Tables(0).Rows(.dbg.CurrentRow.Index)("codigo")
        End With

        cmd.Parameters("pcodseguradora").Value = ds.Tables("seguradoras").Rows(dbgSeguradoras.CurrentRow.Index)("codigo")

        cmd.Connection = cn
        ds.Tables("detalhe").Rows.Clear()

        da = New OleDb.OleDbDataAdapter(cmd)
        da.Fill(ds.Tables("detalhe"))
        cn.Close()

        ' The detail grid keeps the same row order as the "detalhe" table, and the delete and move
        ' handlers rely on that to map a grid row to its codigo.
        dbg.Rows.Clear()

        For i As Integer = 0 To ds.Tables("detalhe").Rows.Count - 1
            dbg.Rows.Add()
            With ds.Tables("detalhe").Rows(i)
                dbg.Item("DESCR", i).Value = .Item("DESCR")
                dbg.Item("CODIGO", i).Value = .Item("CODIGO")
                dbg.Item("ORDEM", i).Value = .Item("ORDEM")
            End With
        Next
        dbg.Select()
        Return True
    End Function

    Private Sub cmdVoltar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdVoltar.Click
        Dispose()
    End Sub

    Private Sub cmdIncluir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdIncluir.Click
        ' "I" tells the maintenance dialog to insert. Resetting wl_confirma means the grid is
        ' reloaded only if the dialog sets it back to True.
        wc_auxoperacao = "I"
        wl_confirma = False
        frmDetalheClausulasManutencao.ShowDialog()
        If wl_confirma Then
            monta_detalhe()
        End If
    End Sub

    Private Sub cmdAlterar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAlterar.Click
        ' Changing a line needs an existing line, so the dialog is not opened when the list is
        ' empty.
        If ds.Tables("detalhe").Rows.Count = 0 Then Exit Sub
        wc_auxoperacao = "A"
        wl_confirma = False
        frmDetalheClausulasManutencao.ShowDialog()
        If wl_confirma Then
            monta_detalhe()
        End If
    End Sub

    Private Sub cmdExcluir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExcluir.Click
        If ds.Tables("detalhe").Rows.Count = 0 Then Exit Sub
        If MsgBox("Pode excluir a descrição: " & ds.Tables("detalhe").Rows(dbg.CurrentRow.Index)("descr") & " ?", MsgBoxStyle.YesNo, "Excluir") = MsgBoxResult.No Then
            Exit Sub
        End If


        Dim cmd As New OleDb.OleDbCommand

        cmd.Connection = cn
        cmd.CommandText = "delete from detclausula where codigo=@pcodigo"
        cmd.Parameters.Add("pcodigo", OleDb.OleDbType.Integer)

        ' The key comes from the table row at the grid's current index, which depends on the row
        ' alignment set up in monta_detalhe.
        cmd.Parameters("pcodigo").Value = ds.Tables("detalhe").Rows(dbg.CurrentRow.Index)("codigo")

        Try
            cn.Open()
            cmd.ExecuteNonQuery()
            cn.Close()
            monta_detalhe()
        Catch ex As Exception
            ' The connection is closed here only if the failure left it open, so cn is in a closed
            ' state for the next Fill.
            If cn.State = ConnectionState.Open Then
                cn.Close()
            End If
            mensagem_erro2(Err.Description, Err.GetException.ToString, Err.Number)
        End Try
    End Sub


    Private Sub cmdCima_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCima.Click
        If move_para_cima(dbg, "codigo", "ordem", "detclausula") Then
            monta_detalhe()
            ' After the reload, column 0 of row wn_reg_move - 1 is selected. For example, a value
            ' of 3 selects row 2.
            dbg.CurrentCell = dbg.Item(0, wn_reg_move - 1)
        End If
    End Sub

    Private Sub cmdBaixo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBaixo.Click
        If move_para_baixo(dbg, "codigo", "ordem", "detclausula") Then
            monta_detalhe()
            ' This is the reverse of the move up: a value of 3 selects row 4.
            dbg.CurrentCell = dbg.Item(0, wn_reg_move + 1)
        End If
    End Sub

    Private Sub cmdAjuda_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAjuda.Click
        ' The form's name is handed to frmHelp through the shared wc_formhelp variable.
        wc_formhelp = Me.Name.ToString
        frmHelp.Show()
    End Sub

End Class
