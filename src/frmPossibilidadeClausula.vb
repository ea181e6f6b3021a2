''' <summary>
''' Lists the texts stored in detclausula for clause wn_pclausula and insurer wn_pseguradora, in
''' their ordem. The user picks one by button or double-click, and it is returned in wc_retclausula
''' with wl_confirma set to True. Cancel closes without setting either.
''' </summary>
Public Class frmPossibilidadeClausula
    Dim dsOpcoes As DataSet = New DataSet

    Private Sub frmPossibilidadeClausula_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim cmd As New OleDb.OleDbCommand

        ' As opções são os textos da cláusula wn_pclausula cadastrados para a seguradora wn_pseguradora.
        cmd.Connection = cn
        cmd.CommandText = "select descr from detclausula where codclausula=@pcodclausula and codseguradora=@pcodseguradora order by ordem"
        ' Added in the same order as the placeholders, which is how OLE DB binds them.
        cmd.Parameters.Add("pcodclausula", OleDb.OleDbType.Integer)
        cmd.Parameters.Add("pcodseguradora", OleDb.OleDbType.Integer)
        cmd.Parameters("pcodclausula").Value = wn_pclausula
        cmd.Parameters("pcodseguradora").Value = wn_pseguradora

        dsOpcoes.Clear()
        Dim adapter As OleDb.OleDbDataAdapter = New OleDb.OleDbDataAdapter(cmd)
        adapter.Fill(dsOpcoes)
        cn.Close()

        ' Only descr is selected, so column 0 is the grid's only column and is stretched to fill
        ' the width.
        dbgOpcoes.DataSource = dsOpcoes.Tables(0)
        dbgOpcoes.Columns(0).HeaderText = "Opções da Cláusula"
        dbgOpcoes.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        dbgOpcoes.Columns(0).DefaultCellStyle.WrapMode = DataGridViewTriState.True
        dbgOpcoes.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        dbgOpcoes.RowHeadersVisible = False
        trava_grid(dbgOpcoes)
        dbgOpcoes.Select()
    End Sub

    ''' <summary>
    ''' Shared by the button and the double-click. The grid is bound to table 0, so the current
    ''' row's index picks the same row there. Returns False and keeps the form open when no row is
    ''' current.
    ''' </summary>
    Function confirmar_clausula()
        ' Sem opções cadastradas não há o que escolher.
        If dbgOpcoes.CurrentRow Is Nothing Then
            Return False
        End If

        wc_retclausula = dsOpcoes.Tables(0).Rows(dbgOpcoes.CurrentRow.Index)("descr")
        wl_confirma = True

        ' The form is disposed before Return, so nothing after this line may use its controls.
        Me.Dispose()

        Return True
    End Function

    Private Sub cmdConfirma_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdConfirma.Click
        confirmar_clausula()
    End Sub

    Private Sub dbgOpcoes_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles dbgOpcoes.DoubleClick
        confirmar_clausula()
    End Sub

    Private Sub cmdCancela_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancela.Click
        Me.Dispose()
    End Sub

    Private Sub cmdAjuda_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdAjuda.Click
        wc_formhelp = Me.Name.ToString
        frmHelp.Show()
    End Sub

End Class
