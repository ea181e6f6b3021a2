''' <summary>
''' Lists the products of insurer stSeguradora in branch stRamo, sorted by ordem and then code, and
''' returns the chosen one through stProduto and wl_confirma. The grid is bound to
''' dsProdutos.Tables(0), so a grid row index is used as a row index of that table. Confirming by
''' button, double-click or key press closes the form. For the key-press path, txtLinha keeps the
''' row last reached by a click or a key release.
''' </summary>
Public Class frmProdutosSelecionar
    Public dsProdutos As DataSet = New DataSet

    Private Sub frmProdutosSelecionar_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        carrega_grid()
        ' Row 0 is the one a key press confirms until the user clicks or moves.
        txtLinha.Text = 0
    End Sub

    Function carrega_grid()
        ' The products of the chosen insurer in the chosen branch.
        Dim Cmd As New OleDb.OleDbCommand
        Cmd.CommandText = "select codigo,descricao from produto where seguradora=@pseguradora and ramo=@pramo order by ordem,codigo"
        Cmd.Parameters.Add("pseguradora", OleDb.OleDbType.Integer)
        Cmd.Parameters.Add("pramo", OleDb.OleDbType.Integer)
        Cmd.Parameters("pseguradora").Value = stSeguradora.CODIGO
        Cmd.Parameters("pramo").Value = stRamo.CODIGO
        Cmd.Connection = cn

        dsProdutos.Clear()
        Dim adapter As OleDb.OleDbDataAdapter = New OleDb.OleDbDataAdapter(Cmd)
        adapter.Fill(dsProdutos)
        cn.Close()

        dbgProdutos.DataSource = dsProdutos.Tables(0)

        dbgProdutos.Columns(0).Visible = False
        dbgProdutos.Columns(1).Width = 240
        dbgProdutos.Columns(1).HeaderText = "Produtos"
        ' Hides every column after the description, so any extra selected columns stay out of
        ' view.
        For i = 2 To dbgProdutos.Columns.Count - 1
            dbgProdutos.Columns(i).Visible = False
        Next
        dbgProdutos.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        dbgProdutos.RowHeadersVisible = False
        trava_grid(dbgProdutos)
        dbgProdutos.Select()
        Return True
    End Function

    Function confirmar_produto()
        ' With no products nothing is set and the form stays open.
        If dsProdutos.Tables(0).Rows.Count = 0 Then Return False
        Dim linha As DataRow = dsProdutos.Tables(0).Rows(dbgProdutos.CurrentRow.Index)
        wl_confirma = True
        stProduto.CODIGO = linha("codigo")
        stProduto.DESCRICAO = linha("descricao")
        linha = Nothing
        Me.Dispose()
        Return True
    End Function

    Private Sub cmdConfirma_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdConfirma.Click
        confirmar_produto()
    End Sub

    Private Sub cmdCancela_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancela.Click
        Me.Dispose()
    End Sub

    Private Sub dbgProdutos_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles dbgProdutos.DoubleClick
        confirmar_produto()
    End Sub

    Private Sub dbgProdutos_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles dbgProdutos.KeyPress
        ' Enter moves the grid cursor to the next row before KeyPress fires, while txtLinha still
        ' holds the row from before. With txtLinha 2, the cursor is put back on row 2 and that
        ' product is confirmed.
        dbgProdutos.CurrentCell = dbgProdutos.Item(1, CInt(Val(txtLinha.Text)))
        confirmar_produto()
    End Sub

    Private Sub dbgProdutos_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dbgProdutos.KeyUp
        txtLinha.Text = dbgProdutos.CurrentRow.Index
    End Sub

    Private Sub dbgProdutos_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles dbgProdutos.Click
        txtLinha.Text = dbgProdutos.CurrentRow.Index
    End Sub

    Private Sub cmdAjuda_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdAjuda.Click
        wc_formhelp = Me.Name.ToString
        frmHelp.Show()
    End Sub
End Class
