' Part of the quote form that lets the user pick insurers with their products and look up past
' clients, backed by OleDb queries on the shared connection cn. Typing in txtSeguradora or
' txtCliente re-runs a prefix query into the shared datasets ds or dsClientes and rebuilds grid
' dbg or dbgClientes row by row. Adding an insurer copies the current dbg row into dbgSel, up to
' six, then rebuilds the related columns and reloads defaults. Tab changes block every tab but the
' first until dbgSel has a row, and tab 7 fills the per-insurer calculation fields from the sums
' of dbgPL. The KeyPress handlers chain the Enter key from field to field.
Imports System.Data.OleDb
Partial Public Class frmOrcamentoRE
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Lists active, non-health insurers joined to their products for the branch in stRamo.CODIGO
    ''' whose insurer description starts with the trimmed txtSeguradora text. Grid row l_x is filled
    ''' from ds row l_x, so the two stay index-aligned; inclui_seguradora depends on this when it
    ''' reads ds at dbg.CurrentRow.Index.
    ''' </summary>
    Function carrega_seguradoras()
        Dim cmd As New OleDbCommand
        Dim da As OleDbDataAdapter
        cmd.Connection = cn
        ' The aliases codseg, seg_descr, codpro and pro_descr, along with tipoparcela, valorca and
        ' metodo, are the column names inclui_seguradora reads back. Results come in
        ' seguradoras.ordem order.
        cmd.CommandText = "select produto.tipoparcela,produto.valorca,seguradoras.metodo,seguradoras.codigo as codseg,seguradoras.descricao as seg_descr,produto.codigo as codpro,produto.descricao as pro_descr from seguradoras " & _
                  "inner join produto on seguradoras.codigo=produto.seguradora " & _
                  "where produto.ramo=@pramo " & _
                  "and seguradoras.situacao='A' " & _
                  "and seguradoras.saude='N' " & _
                  "and seguradoras.descricao like pDescricao + '%' " & _
                  "order by seguradoras.ordem"
        ' OleDb binds parameters by position, not by name, so these Add calls must stay in the
        ' order the placeholders appear in the SQL text.
        cmd.Parameters.Add("pramo", OleDbType.Integer)
        cmd.Parameters.Add("pDescricao", OleDbType.Char)
        cmd.Parameters("pramo").Value = stRamo.CODIGO
        cmd.Parameters("pDescricao").Value = Trim(txtSeguradora.Text)
        ' The dataset is cleared before Fill so results from earlier keystrokes do not pile up.
        ' Clear keeps the table, so Tables(0) still exists below.
        ds.Clear()
        da = New OleDbDataAdapter(cmd)
        da.Fill(ds)
        dbg.Rows.Clear()
        For l_x = 0 To ds.Tables(0).Rows.Count - 1
            dbg.Rows.Add()
            dbg("CODSEG", l_x).Value = ds.Tables(0).Rows(l_x).Item("CODSEG")
            dbg("SEGURADORA", l_x).Value = ds.Tables(0).Rows(l_x).Item("seg_descr")
            dbg("CODPRO", l_x).Value = ds.Tables(0).Rows(l_x).Item("CODPRO")
            dbg("PRODUTO", l_x).Value = ds.Tables(0).Rows(l_x).Item("pro_descr")
        Next l_x
        carrega_seguradoras = True
    End Function
    ''' <summary>
    ''' Fills dbgClientes with client names from earlier quotes that start with the txtCliente text.
    ''' The group by makes a client with several quotes appear once.
    ''' </summary>
    Function carrega_clientes()
        Dim cmd As New OleDbCommand
        Dim da As OleDbDataAdapter
        cmd.Connection = cn
        cmd.CommandText = "select cliente from orcamento " & _
                  "where cliente like pcliente + '%' group by cliente"
        cmd.Parameters.Add("pcliente", OleDbType.Char)
        cmd.Parameters("pcliente").Value = Trim(txtCliente.Text)
        dsClientes.Clear()
        da = New OleDbDataAdapter(cmd)
        da.Fill(dsClientes)
        dbgClientes.Rows.Clear()
        For l_x = 0 To dsClientes.Tables(0).Rows.Count - 1
            dbgClientes.Rows.Add()
            dbgClientes("CLIENTE", l_x).Value = dsClientes.Tables(0).Rows(l_x).Item("Cliente")
        Next l_x
        carrega_clientes = True
    End Function

    ''' <summary>
    ''' The CurrentRow check is needed because carrega_cliente_grid reads
    ''' dbgClientes.CurrentRow.Index directly.
    ''' </summary>
    Private Sub dbgClientes_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles dbgClientes.DoubleClick
        If dbgClientes.CurrentRow Is Nothing Then Exit Sub
        carrega_cliente_grid()
    End Sub

    ''' <summary>
    ''' Copies the stored contact data of the client picked in dbgClientes into the form fields.
    ''' Setting txtCliente.Text below raises txtCliente_TextChanged, which runs carrega_clientes
    ''' again with the full name as the filter.
    ''' </summary>
    Function carrega_cliente_grid()
        Dim cmd As New OleDbCommand
        Dim ds_cliente As New DataSet
        Dim da As OleDbDataAdapter
        ds_cliente.Clear()
        cmd.Connection = cn
        ' TOP 1 has no ORDER BY, so when a client has several quotes the database decides which
        ' one supplies the contact data.
        cmd.CommandText = "select top 1 cliente,responsavel,depto,fone,fax,email,chktrato,codtrato,pessoa from orcamento where cliente = pcliente"
        cmd.Parameters.Add("pcliente", OleDbType.Char)

        ' The parameter is the client name exactly as shown in the CLIENTE cell of the current
        ' dbgClientes row.
        cmd.Parameters("pcliente").Value = dbgClientes("CLIENTE", dbgClientes.CurrentRow.Index).Value
        da = New OleDbDataAdapter(cmd)
        da.Fill(ds_cliente)
        cn.Close()
        ' Rows(0) is read without a count check. The name was taken from the same orcamento table,
        ' so the query finds it as long as that row still exists.
        With ds_cliente.Tables(0).Rows(0)
            txtCliente.Text = .Item("cliente")
            txtResponsavel.Text = .Item("responsavel")
            txtDepartamento.Text = .Item("depto")
            txtFone.Text = .Item("fone")
            txtFAX.Text = .Item("fax")
            txtEmail.Text = .Item("email")
            ' Checking optPF raises optPF_CheckedChanged, which changes the layout for an
            ' individual client.
            If .Item("pessoa") = "F" Then
                optPF.Checked = True
            Else
                optPJ.Checked = True
            End If
            ' A chktrato of 1 checks chkTrato, which disables cmbTrato through
            ' chkTrato_CheckedChanged. Only otherwise is the combo positioned, by looking up
            ' codtrato in the trato table of dsaux.
            If .Item("chktrato") = 1 Then
                chkTrato.Checked = True
            Else
                chkTrato.Checked = False
                cmbTrato.SelectedIndex = posiciona_combo_dataset(dsaux, "trato", "codigo", .Item("codtrato"))
            End If
        End With
        carrega_cliente_grid = True
    End Function

    Private Sub cmbTipo_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbTipo.SelectedIndexChanged
        ' Only type index 0 uses a due date. cmbTipo_KeyPress follows the same rule when it
        ' decides whether Enter goes to dteVencimento.
        If cmbTipo.SelectedIndex = 0 Then
            dteVencimento.Enabled = True
        Else
            dteVencimento.Enabled = False
        End If
    End Sub

    Private Sub chkTrato_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkTrato.CheckedChanged
        ' The checkbox and the combo are mutually exclusive: when the box is checked the combo
        ' cannot be edited.
        cmbTrato.Enabled = Not chkTrato.Checked
    End Sub

    ''' <summary>
    ''' For an individual (PF), the responsible and department fields are hidden, the frame shrinks
    ''' to height 55 and the phone frame moves up to y 157. For a company, the frame is 134 high and
    ''' the phone frame sits at y 232. txtCliente_KeyPress skips the hidden fields to match.
    ''' </summary>
    Private Sub optPF_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optPF.CheckedChanged
        If optPF.Checked = True Then
            fraPessoa.Size = New Point(fraPessoa.Width, 55)
            fraFone.Location = New Point(fraFone.Location.X, 157)
            lblResponsavel.Visible = False
            txtResponsavel.Visible = False
            txtDepartamento.Visible = False
            lblCliente.Text = "Nome de Cliente"
        Else
            fraPessoa.Size = New Point(fraPessoa.Width, 134)
            fraFone.Location = New Point(fraFone.Location.X, 232)
            lblResponsavel.Visible = True
            txtResponsavel.Visible = True
            txtDepartamento.Visible = True
            lblCliente.Text = "Empresa"
        End If
    End Sub
    Private Sub tabOrcamento_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tabOrcamento.SelectedIndexChanged
        ' Setting SelectedIndex to 0 raises this handler again. That inner call does nothing
        ' because index 0 has no case. The message then shows, and the outer call also finds index
        ' 0 and does nothing more.
        If dbgSel.Rows.Count = 0 And Not tabOrcamento.SelectedIndex = 0 Then
            tabOrcamento.SelectedIndex = 0
            mensagem("Selecione pelo menos uma Seguradora para o orçamento.")
        End If
        ' Each case moves focus to the first input of the tab just opened.
        Select Case tabOrcamento.SelectedIndex
            Case 1
                cmbTipo.Focus()
            Case 2
                txtBem.Focus()
            Case 3
                If dbgCoberturas.Rows.Count <> 0 Then
                    ' On the coverage and clause grids the cursor starts on column index 2, on the
                    ' deductible and PL grids on column index 1. Only the deductible and PL grids
                    ' get focus even when they are empty.
                    dbgCoberturas.CurrentCell = dbgCoberturas(2, 0)
                    dbgCoberturas.Focus()
                End If

            Case 4
                If dbgClausulas.Rows.Count <> 0 Then
                    dbgClausulas.CurrentCell = dbgClausulas(2, 0)
                    dbgClausulas.Focus()
                End If

            Case 5
                If dbgFranquias.Rows.Count <> 0 Then
                    dbgFranquias.CurrentCell = dbgFranquias(1, 0)
                End If
                dbgFranquias.Focus()
            Case 6
                If dbgPL.Rows.Count <> 0 Then
                    dbgPL.CurrentCell = dbgPL(1, 0)
                End If
                dbgPL.Focus()
            ' Tab 7 stops early when the first dbgPL cell in column 1 is empty, when calValSeg1 is
            ' hidden or when wl_existe is True. Otherwise it sums PL values for each eligible
            ' insurer.
            Case 7
                If calValSeg1.Visible = True Then
                    calValSeg1.Focus()
                End If
                If Not dbgPL.RowCount = 0 Then
                    If dbgPL.Item(1, 0).Value = "" Then
                        Exit Sub
                    End If
                    If calValSeg1.Visible = False Then
                        Exit Sub
                    End If
                    If wl_existe = True Then
                        Exit Sub
                    End If
                    ' A Byte is enough for l_x because inclui_seguradora caps dbgSel at six rows.
                    Dim l_x As Byte
                    Dim l_CValor As Single
                    Dim l_CtMe As Integer
                    For l_x = 0 To dbgSel.RowCount - 1
                        ' Only insurers whose product has prod_juros rows (TEMPARAMETRO "S") and
                        ' whose used installment type is not "D" get a summed value.
                        If dbgSel.Item("TEMPARAMETRO", l_x).Value = "S" And dbgSel.Item("TIPOPARCELAUSADO", l_x).Value <> "D" Then
                            l_CValor = 0
                            ' optCalcPl is checked only when at least one insurer qualifies.
                            optCalcPl.Checked = True
                            For l_CtMe = 0 To dbgPL.RowCount - 1
                                ' Insurer row l_x reads dbgPL column l_x + 1, so row 0 reads
                                ' column 1. For example, if insurer row 1 has 100 and 250 in
                                ' column 2 of two PL rows, l_CValor is 350.
                                l_CValor = l_CValor + valor(dbgPL.Item(l_x + 1, l_CtMe).Value)
                            Next l_CtMe
                            ' The row index is matched against the numbers held in txtCalcSeg1 to
                            ' 6. The first matching case wins, and if none matches, the sum is not
                            ' written anywhere.
                            Select Case l_x
                                Case Val(txtCalcSeg1.Text)
                                    calValSeg1.Value = l_CValor
                                    ' VALORCALCULO is copied from the control after the
                                    ' assignment, so it stores whatever value the control kept,
                                    ' not l_CValor directly.
                                    dbgSel.Item("VALORCALCULO", l_x).Value = calValSeg1.Value
                                Case Val(txtCalcSeg2.Text)
                                    calValSeg2.Value = l_CValor
                                    dbgSel.Item("VALORCALCULO", l_x).Value = calValSeg2.Value
                                Case Val(txtCalcSeg3.Text)
                                    calValSeg3.Value = l_CValor
                                    dbgSel.Item("VALORCALCULO", l_x).Value = calValSeg3.Value
                                Case Val(txtCalcSeg4.Text)
                                    calValSeg4.Value = l_CValor
                                    dbgSel.Item("VALORCALCULO", l_x).Value = calValSeg4.Value
                                Case Val(txtCalcSeg5.Text)
                                    calValSeg5.Value = l_CValor
                                    dbgSel.Item("VALORCALCULO", l_x).Value = calValSeg5.Value
                                Case Val(txtCalcSeg6.Text)
                                    calValSeg6.Value = l_CValor
                                    dbgSel.Item("VALORCALCULO", l_x).Value = calValSeg6.Value
                            End Select
                        End If
                    Next l_x
                End If
            Case 8
                ' This tab sets its start cell on column 1 only when the grid has rows, but gives
                ' the grid focus either way.
                If dbgObsItem.Rows.Count <> 0 Then dbgObsItem.CurrentCell = dbgObsItem(1, 0)
                dbgObsItem.Focus()
            Case 9
                txtObservacao.Focus()
        End Select
    End Sub

    Private Sub optCoberturaPadrao_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optCoberturaPadrao.CheckedChanged
        ' The standard-coverage frame and the per-item coverage frame are always shown one at a
        ' time.
        If optCoberturaPadrao.Checked = True Then
            fraCoberturas.Visible = True
            fraCoberturasItem.Visible = False

        Else
            fraCoberturasItem.Visible = True
            fraCoberturas.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Removes the selected insurer. Its dbgSel row index plus one is the number of its column in
    ''' the other grids, the same offset tab 7 uses. For example, with three insurers and row 0
    ''' selected, limpa_coluna(1) runs, then troca_coluna(2,1), (3,2) and (4,3), because Rows.Count
    ''' is still 3 until the Remove below.
    ''' </summary>
    Private Sub cmdExcluir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdExcluir.Click
        If dbgSel.Rows.Count = 0 Then Exit Sub
        limpa_coluna(dbgSel.CurrentRow.Index + 1)
        If Not dbgSel.CurrentRow.Index = dbgSel.RowCount - 1 Then
            ' CRI is captured before the row is removed, while CurrentRow still points at the
            ' insurer being deleted.
            Dim CRI As Byte = dbgSel.CurrentRow.Index
            Dim l_x As Byte
            For l_x = CRI To dbgSel.Rows.Count - 1
                troca_coluna(l_x + 2, l_x + 1)
            Next
        End If
        dbgSel.Rows.Remove(dbgSel.CurrentRow)
        monta_colunas()
        ' padrao_obs is called between cn.Open and cn.Close, as inclui_seguradora also does, so it
        ' runs with the connection open.
        cn.Open()
        padrao_obs()
        cn.Close()
        campos_calculo()
    End Sub

    Private Sub cmdBaixo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdBaixo.Click
        If move_para_baixo_dbg(dbgSel) = True Then
            ' wn_reg_move holds the row's index from before the swap, so the cursor follows the
            ' moved insurer one row down. cmdCima uses minus one to follow it one row up.
            dbgSel.CurrentCell = dbgSel(1, wn_reg_move + 1)
            campos_calculo()
        End If
    End Sub

    Private Sub cmdCima_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdCima.Click
        If move_para_cima_dbg(dbgSel) = True Then
            dbgSel.CurrentCell = dbgSel(1, wn_reg_move - 1)
            campos_calculo()
        End If
    End Sub

    ''' <summary>
    ''' Swaps every cell value of the current row with the row above, then swaps the matching
    ''' columns in the other grids through troca_coluna. Returns False on an empty grid or on the
    ''' top row. CurrentRow does not move during the swap, because only values are reassigned.
    ''' </summary>
    Function move_para_cima_dbg(ByVal dbgAux As DataGridView) As Boolean
        Dim dbg_linha() As String
        Dim dbg_linha_acima() As String
        Dim l_x As Integer

        ' ReDim takes an upper bound, so each array has ColumnCount + 1 slots and the last one is
        ' not used.
        ReDim dbg_linha(dbgAux.ColumnCount)
        ReDim dbg_linha_acima(dbgAux.ColumnCount)

        If dbgAux.Rows.Count = 0 Then
            Return False
        End If
        If dbgAux.CurrentRow.Index > 0 Then
            Dim CRI As Integer = dbgAux.CurrentRow.Index
            For l_x = 0 To dbgAux.ColumnCount - 1
                dbg_linha(l_x) = dbgAux.Item(l_x, dbgAux.CurrentRow.Index).Value
                dbg_linha_acima(l_x) = dbgAux.Item(l_x, dbgAux.CurrentRow.Index - 1).Value
            Next l_x
            For l_x = 0 To dbgAux.ColumnCount - 1
                dbgAux.Item(l_x, dbgAux.CurrentRow.Index).Value = dbg_linha_acima(l_x)
                dbgAux.Item(l_x, dbgAux.CurrentRow.Index - 1).Value = dbg_linha(l_x)
            Next l_x
            wn_reg_move = CRI
            ' For example, with row 2 current, rows 2 and 1 swap, troca_coluna(3, 2) runs with the
            ' same +1 offset, and wn_reg_move becomes 2.
            troca_coluna(dbgAux.CurrentRow.Index + 1, dbgAux.CurrentRow.Index)
            move_para_cima_dbg = True
            Exit Function
        Else
            move_para_cima_dbg = False
            Exit Function
        End If
    End Function

    ''' <summary>
    ''' Mirror of move_para_cima_dbg. With row 1 current, rows 1 and 2 swap and troca_coluna(3, 2)
    ''' runs. Returns False on an empty grid or on the last row.
    ''' </summary>
    Function move_para_baixo_dbg(ByVal dbgAux As DataGridView) As Boolean
        Dim dbg_linha() As String
        Dim dbg_linha_abaixo() As String
        Dim l_x As Integer

        ReDim dbg_linha(dbgAux.ColumnCount)
        ReDim dbg_linha_abaixo(dbgAux.ColumnCount)

        If dbgAux.Rows.Count = 0 Then
            Return False
        End If
        If dbgAux.CurrentRow.Index < dbgAux.Rows.Count - 1 Then
            Dim CRI As Integer = dbgAux.CurrentRow.Index
            For l_x = 0 To dbgAux.ColumnCount - 1
                dbg_linha(l_x) = dbgAux.Item(l_x, dbgAux.CurrentRow.Index).Value
                dbg_linha_abaixo(l_x) = dbgAux.Item(l_x, dbgAux.CurrentRow.Index + 1).Value
            Next l_x
            For l_x = 0 To dbgAux.ColumnCount - 1
                dbgAux.Item(l_x, dbgAux.CurrentRow.Index).Value = dbg_linha_abaixo(l_x)
                dbgAux.Item(l_x, dbgAux.CurrentRow.Index + 1).Value = dbg_linha(l_x)
            Next l_x
            wn_reg_move = CRI
            troca_coluna(dbgAux.CurrentRow.Index + 2, dbgAux.CurrentRow.Index + 1)
            move_para_baixo_dbg = True
            Exit Function
        Else
            move_para_baixo_dbg = False
            Exit Function
        End If
    End Function

    Private Sub cmdSair_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdSair.Click
        ' The form is disposed only after the user answers Yes. Nothing is saved on this path.
        If MsgBox("Pode sair sem salvar ?", MsgBoxStyle.YesNo, "Sair") = MsgBoxResult.Yes Then
            Me.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Appends the insurer and product under dbg's current row to dbgSel. Returns False when dbgSel
    ''' already has six rows, which matches the six calValSeg fields, or when the search returned
    ''' nothing. It then rebuilds columns, copies or loads defaults and refreshes the calculation
    ''' fields.
    ''' </summary>
    Function inclui_seguradora()
        Dim cmd As OleDbCommand
        If dbgSel.Rows.Count = 6 Then
            mensagem("Máximo de 6 (seis) Seguradoras para o orçamento.")
            Return False
        End If
        If ds.Tables(0).Rows.Count = 0 Then
            Return False
        End If

        dbgSel.Rows.Add()
        dbgSel("SEGURADORASEL", dbgSel.Rows.Count - 1).Value = ds.Tables(0).Rows(dbg.CurrentRow.Index).Item("seg_descr")
        dbgSel("PRODUTOSEL", dbgSel.Rows.Count - 1).Value = ds.Tables(0).Rows(dbg.CurrentRow.Index).Item("pro_descr")
        dbgSel("CODSEGSEL", dbgSel.Rows.Count - 1).Value = ds.Tables(0).Rows(dbg.CurrentRow.Index).Item("codseg")
        dbgSel("CODPROSEL", dbgSel.Rows.Count - 1).Value = ds.Tables(0).Rows(dbg.CurrentRow.Index).Item("codpro")
        dbgSel("TIPOPARCELA", dbgSel.Rows.Count - 1).Value = ds.Tables(0).Rows(dbg.CurrentRow.Index).Item("TIPOPARCELA")
        ' TIPOPARCELA "D" is kept as used type "D". "N" and "O" are both used as "N" and differ
        ' only in their label, so "O" products still take part in the tab 7 sum. Any other code
        ' leaves both columns empty.
        Select Case ds.Tables(0).Rows(dbg.CurrentRow.Index).Item("TIPOPARCELA")
            Case "D"
                dbgSel("TIPOPARCELAUSADO", dbgSel.Rows.Count - 1).Value = "D"
                dbgSel("TIPOPARCELAS", dbgSel.Rows.Count - 1).Value = "PRIMEIRA DIFERENTE"
            Case "N"
                dbgSel("TIPOPARCELAUSADO", dbgSel.Rows.Count - 1).Value = "N"
                dbgSel("TIPOPARCELAS", dbgSel.Rows.Count - 1).Value = "PARCELAS IGUAIS"
            Case "O"
                dbgSel("TIPOPARCELAUSADO", dbgSel.Rows.Count - 1).Value = "N"
                dbgSel("TIPOPARCELAS", dbgSel.Rows.Count - 1).Value = "PRIMEIRA PODE VARIAR"
        End Select

        dbgSel("VALORCA", dbgSel.Rows.Count - 1).Value = ds.Tables(0).Rows(dbg.CurrentRow.Index).Item("VALORCA")
        dbgSel("METODO", dbgSel.Rows.Count - 1).Value = ds.Tables(0).Rows(dbg.CurrentRow.Index).Item("METODO")
        ' Only whether the product has at least one prod_juros row matters. TOP 1 stops after the
        ' first match, and the result sets the S/N flag read by tab 7.
        Dim dr As OleDbDataReader
        cmd = New OleDbCommand
        cmd.CommandText = "select top 1 codigo from prod_juros where produto=@pproduto"
        cmd.Parameters.Add("pproduto", OleDbType.Integer)
        cmd.Parameters("pproduto").Value = ds.Tables(0).Rows(dbg.CurrentRow.Index).Item("codpro")
        cmd.Connection = cn
        cn.Open()
        dr = cmd.ExecuteReader
        If dr.Read Then
            dbgSel("TEMPARAMETRO", dbgSel.Rows.Count - 1).Value = "S"
            dbgSel("PARAMETRIZADO", dbgSel.Rows.Count - 1).Value = "SIM"
        Else
            dbgSel("TEMPARAMETRO", dbgSel.Rows.Count - 1).Value = "N"
            dbgSel("PARAMETRIZADO", dbgSel.Rows.Count - 1).Value = "NÃO"
        End If
        cn.Close()
        ' Clearing the text raises txtSeguradora_TextChanged, so the search grid is queried again
        ' right away.
        txtSeguradora.Clear()
        monta_colunas()
        ' The first insurer gets the column-1 coverage defaults. Each later one copies the
        ' defaults of the row before it, so a third insurer copies from row 1 to row 2.
        If dbgSel.RowCount = 1 Then
            padraocobertura_coluna1()
        Else
            copia_padraocobertura(dbgSel.Rows.Count - 2, dbgSel.Rows.Count - 1)
        End If
        ' The clause, coverage, deductible and observation defaults for the new row index are
        ' loaded while the connection is open.
        cn.Open()
        padrao_clausula(dbgSel.Rows.Count - 1)
        padrao_cobertura(dbgSel.Rows.Count - 1)
        padrao_franquia(dbgSel.Rows.Count - 1)
        padrao_obs()
        cn.Close()
        campos_calculo()
        inclui_seguradora = True
    End Function

    Private Sub dbg_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles dbg.DoubleClick
        inclui_seguradora()
    End Sub

    Private Sub cmdIncluiSeguradora_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdIncluiSeguradora.Click
        inclui_seguradora()
    End Sub

    Private Sub txtSeguradora_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSeguradora.KeyPress
        ' Enter (character 13) is swallowed so the text box does not act on it, and it adds the
        ' highlighted result only if the search grid has rows.
        If e.KeyChar = Convert.ToChar(13) Then
            e.Handled = True
            If dbg.Rows.Count = 0 Then
                Exit Sub
            End If
            inclui_seguradora()
        End If
    End Sub

    Private Sub txtSeguradora_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSeguradora.KeyUp
        ' The Up and Down arrows move dbg's current row while typing goes on in the text box, so
        ' Enter can add a different result. Both directions stop at the grid's ends, and nothing
        ' happens with fewer than two rows.
        If dbg.Rows.Count <= 1 Then Exit Sub
        If e.KeyCode = Keys.Down Then
            If Not dbg.CurrentRow.Index = dbg.Rows.Count - 1 Then
                dbg.CurrentCell = dbg(0, dbg.CurrentRow.Index + 1)
            End If
        End If
        If e.KeyCode = Keys.Up Then
            If Not dbg.CurrentRow.Index = 0 Then
                dbg.CurrentCell = dbg(0, dbg.CurrentRow.Index - 1)
            End If
        End If
    End Sub

    Private Sub txtSeguradora_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSeguradora.TextChanged
        ' Every change to the text, including the Clear in inclui_seguradora, requeries the
        ' insurer list.
        carrega_seguradoras()

    End Sub


    Private Sub cmbProdutor_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbProdutor.KeyPress
        ' Each of these KeyPress handlers passes the event and the next control in the fill-in
        ' order to muda_enter. The order is producer, channel, status, type, due date (only for
        ' type 0), then client.
        muda_enter(e, cmbCanal)
    End Sub

    Private Sub cmbCanal_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbCanal.KeyPress
        muda_enter(e, cmbStatus)
    End Sub

    Private Sub cmbStatus_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbStatus.KeyPress
        muda_enter(e, cmbTipo)
    End Sub

    Private Sub cmbTipo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbTipo.KeyPress
        If cmbTipo.SelectedIndex = 0 Then
            muda_enter(e, dteVencimento)
        Else
            muda_enter(e, txtCliente)
        End If
    End Sub


    Private Sub dteVencimento_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles dteVencimento.KeyPress
        muda_enter(e, txtCliente)
    End Sub

    Private Sub cmbtrato_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbTrato.KeyPress
        muda_enter(e, txtCliente)

    End Sub

    Private Sub txtCliente_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCliente.TextChanged
        ' Every change to the text runs a new prefix query, including the change made by
        ' carrega_cliente_grid.
        carrega_clientes()

    End Sub

    Private Sub txtCliente_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCliente.KeyPress
        ' Individuals skip the responsible and department fields, which optPF_CheckedChanged
        ' hides.
        If optPF.Checked = True Then
            muda_enter(e, txtFone)
        Else
            muda_enter(e, txtResponsavel)
        End If
    End Sub

    Private Sub txtResponsavel_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtResponsavel.KeyPress
        muda_enter(e, txtDepartamento)
    End Sub

    Private Sub txtDepartamento_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtDepartamento.KeyPress
        muda_enter(e, txtFone)
    End Sub

    Private Sub txtFone_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtFone.KeyPress
        muda_enter(e, txtFAX)
    End Sub

    Private Sub txtfax_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtFAX.KeyPress
        muda_enter(e, txtEmail)
    End Sub

    Private Sub txtEmail_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtEmail.KeyPress

        muda_enter(e, txtObs)

    End Sub

    Private Sub txtItem_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtItem.KeyPress
        ' so_numeros decides Handled before muda_enter sees the event, so the next control gets
        ' the event already marked.
        e.Handled = so_numeros(e, txtItem)
        muda_enter(e, txtBem)
    End Sub
    Private Sub txtItem_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtItem.LostFocus
        ' On leaving the field, the text is replaced by what strzero returns for it with length 5.
        txtItem.Text = strzero(txtItem.Text, 5)
    End Sub

    Private Sub txtBem_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtBem.KeyPress
        muda_enter(e, cmdIncluiBem)
    End Sub

    Private Sub calValSeg1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles calValSeg1.KeyPress
        ' teclas_campo_numerico sets Handled first. Enter then moves to the next value field only
        ' if it is visible, otherwise to cmdCalcular, so the chain stops after the last visible
        ' insurer.
        e.Handled = teclas_campo_numerico(e)
        If calValSeg2.Visible = True Then
            muda_enter(e, calValSeg2)
        Else
            muda_enter(e, cmdCalcular)
        End If
    End Sub

    Private Sub calValSeg2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles calValSeg2.KeyPress
        e.Handled = teclas_campo_numerico(e)
        If calValSeg3.Visible = True Then
            muda_enter(e, calValSeg3)
        Else
            muda_enter(e, cmdCalcular)
        End If
    End Sub

    Private Sub calValSeg3_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles calValSeg3.KeyPress
        e.Handled = teclas_campo_numerico(e)
        If calValSeg4.Visible = True Then
            muda_enter(e, calValSeg4)
        Else
            muda_enter(e, cmdCalcular)
        End If
    End Sub

    Private Sub calValSeg4_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles calValSeg4.KeyPress
        e.Handled = teclas_campo_numerico(e)
        If calValSeg5.Visible = True Then
            muda_enter(e, calValSeg5)
        Else
            muda_enter(e, cmdCalcular)
        End If
    End Sub

    Private Sub calValSeg5_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles calValSeg5.KeyPress
        e.Handled = teclas_campo_numerico(e)
        If calValSeg6.Visible = True Then
            muda_enter(e, calValSeg6)
        Else
            muda_enter(e, cmdCalcular)
        End If
    End Sub

    Private Sub calValSeg6_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles calValSeg6.KeyPress
        ' The sixth field always passes Enter to cmdCalcular, because there is no seventh insurer.
        e.Handled = teclas_campo_numerico(e)
        muda_enter(e, cmdCalcular)
    End Sub

    ''' <summary>
    ''' The calCASeg handlers filter keys the same way but hand Enter to the next calValSeg field,
    ''' not the next calCASeg, using the same visibility rule.
    ''' </summary>
    Private Sub calCASeg1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles calCASeg1.KeyPress
        e.Handled = teclas_campo_numerico(e)
        If calValSeg2.Visible = True Then
            muda_enter(e, calValSeg2)
        Else
            muda_enter(e, cmdCalcular)
        End If
    End Sub

    Private Sub calCASeg2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles calCASeg2.KeyPress
        e.Handled = teclas_campo_numerico(e)
        If calValSeg3.Visible = True Then
            muda_enter(e, calValSeg3)
        Else
            muda_enter(e, cmdCalcular)
        End If
    End Sub

    Private Sub calCASeg3_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles calCASeg3.KeyPress
        e.Handled = teclas_campo_numerico(e)
        If calValSeg4.Visible = True Then
            muda_enter(e, calValSeg4)
        Else
            muda_enter(e, cmdCalcular)
        End If
    End Sub

    Private Sub calCASeg4_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles calCASeg4.KeyPress
        e.Handled = teclas_campo_numerico(e)
        If calValSeg5.Visible = True Then
            muda_enter(e, calValSeg5)
        Else
            muda_enter(e, cmdCalcular)
        End If
    End Sub

    Private Sub calCASeg5_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles calCASeg5.KeyPress
        e.Handled = teclas_campo_numerico(e)
        If calValSeg6.Visible = True Then
            muda_enter(e, calValSeg6)
        Else
            muda_enter(e, cmdCalcular)
        End If
    End Sub

    Private Sub calCASeg6_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles calCASeg6.KeyPress
        ' As with calValSeg6, the last field of this set always sends Enter to cmdCalcular.
        e.Handled = teclas_campo_numerico(e)
        muda_enter(e, cmdCalcular)
    End Sub


End Class
