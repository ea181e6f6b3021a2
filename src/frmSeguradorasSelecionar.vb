''' <summary>
''' Lists the active insurers that have at least one product in branch stRamo and returns the chosen
''' one, including its metodo, through stSeguradora and wl_confirma. The grid is bound to
''' dsSeguradoras.Tables(0), so a grid row index is used as a row index of that table. Confirming by
''' button, double-click or key press closes the form. For the key-press path, txtLinha holds the
''' row last reached by a click or a key release.
''' </summary>
Public Class frmSeguradorasSelecionar
    Public dsSeguradoras As DataSet = New DataSet

    Private Sub frmSeguradorasSelecionar_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        carrega_grid()
        txtLinha.Text = 0
    End Sub

    Function carrega_grid()
        ' Active insurers of all branches that have a product in the chosen branch.
        Dim Cmd As New OleDb.OleDbCommand
        ' The join yields one row per product, so distinct folds an insurer with several products
        ' into one row. ordem is selected because a distinct query can only order by selected
        ' columns.
        Cmd.CommandText = "select distinct seguradoras.codigo,seguradoras.descricao,seguradoras.metodo,seguradoras.ordem " & _
                          "from seguradoras inner join produto on seguradoras.codigo=produto.seguradora " & _
                          "where produto.ramo=@pramo and seguradoras.situacao='A' and seguradoras.saude<>'S' order by seguradoras.ordem"
        Cmd.Parameters.Add("pramo", OleDb.OleDbType.Integer)
        Cmd.Parameters("pramo").Value = stRamo.CODIGO
        Cmd.Connection = cn

        dsSeguradoras.Clear()
        Dim adapter As OleDb.OleDbDataAdapter = New OleDb.OleDbDataAdapter(Cmd)
        adapter.Fill(dsSeguradoras)
        cn.Close()

        dbgSeguradoras.DataSource = dsSeguradoras.Tables(0)

        dbgSeguradoras.Columns(0).Visible = False
        dbgSeguradoras.Columns(1).Width = 240
        dbgSeguradoras.Columns(1).HeaderText = "Seguradoras"
        ' Hides metodo and ordem, which are read from the dataset, not from the grid.
        For i = 2 To dbgSeguradoras.Columns.Count - 1
            dbgSeguradoras.Columns(i).Visible = False
        Next
        dbgSeguradoras.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        dbgSeguradoras.RowHeadersVisible = False
        trava_grid(dbgSeguradoras)
        dbgSeguradoras.Select()
        Return True
    End Function

    Function confirmar_seguradora()
        ' An empty list sets nothing and leaves the form open.
        If dsSeguradoras.Tables(0).Rows.Count = 0 Then Return False
        Dim linha As DataRow = dsSeguradoras.Tables(0).Rows(dbgSeguradoras.CurrentRow.Index)
        wl_confirma = True
        stSeguradora.CODIGO = linha("codigo")
        stSeguradora.DESCRICAO = linha("descricao")
        stSeguradora.METODO = linha("metodo")
        linha = Nothing
        Me.Dispose()
        Return True
    End Function

    Private Sub cmdConfirma_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdConfirma.Click
        confirmar_seguradora()
    End Sub

    Private Sub cmdCancela_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancela.Click
        Me.Dispose()
    End Sub

    Private Sub dbgSeguradoras_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles dbgSeguradoras.DoubleClick
        confirmar_seguradora()
    End Sub

    Private Sub dbgSeguradoras_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles dbgSeguradoras.KeyPress
        ' Enter has already moved the cursor down when KeyPress fires, but txtLinha still holds
        ' the earlier row. So with txtLinha 0, the first insurer is confirmed, not the second.
        dbgSeguradoras.CurrentCell = dbgSeguradoras.Item(1, CInt(Val(txtLinha.Text)))
        confirmar_seguradora()
    End Sub

    Private Sub dbgSeguradoras_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dbgSeguradoras.KeyUp
        txtLinha.Text = dbgSeguradoras.CurrentRow.Index
    End Sub

    Private Sub dbgSeguradoras_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles dbgSeguradoras.Click
        txtLinha.Text = dbgSeguradoras.CurrentRow.Index
    End Sub

    Private Sub cmdAjuda_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdAjuda.Click
        wc_formhelp = Me.Name.ToString
        frmHelp.Show()
    End Sub
End Class
