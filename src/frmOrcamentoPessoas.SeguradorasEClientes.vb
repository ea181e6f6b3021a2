' Drives the insurer-selection and client tabs of a quote form: typing in the insurer box
' re-queries the active insurer/product pairs for the current line into ds and the dbg grid, and
' choosing one appends a row to dbgSel (at most six) and builds its per-insurer columns in the
' other grids. The client box does the same with earlier quotes, and double-clicking a name copies
' its contact details back into the form. Row i of dbgSel owns column i+1 of the per-insurer
' grids, so every add, remove or reorder of dbgSel is paired with limpa_coluna or troca_coluna to
' keep those columns aligned. Calls that run padrao_* expect the shared connection cn to be opened
' around them. KeyPress handlers chain field entry through muda_enter, and switching tabs sets
' focus and fills calculation totals.
Partial Public Class frmOrcamentoPessoas
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds ds and the dbg grid from scratch. Grid row a is filled from ds row a in the same
    ''' order, which is what lets inclui_seguradora read ds by dbg's current row index.
    ''' </summary>
    Function carrega_seguradoras()
        Dim cmd As New OleDb.OleDbCommand
        cmd.Connection = cn
        cmd.CommandText = "select produto.tipoparcela,produto.valorca,seguradoras.metodo,seguradoras.codigo as codseg,seguradoras.descricao as seg_descr,produto.codigo as codpro,produto.descricao as pro_descr from seguradoras inner join produto on seguradoras.codigo=produto.seguradora where produto.ramo=@pramo and seguradoras.situacao='A' and seguradoras.saude='N' and seguradoras.descricao like pDescricao + '%' order by seguradoras.ordem"
        ' OleDb binds parameters by position, not by name, so these Add calls must stay in the
        ' order their placeholders appear in the query: the line first, then the description
        ' prefix.
        cmd.Parameters.Add("pramo", OleDb.OleDbType.Integer)
        cmd.Parameters("pramo").Value = stRamo.CODIGO

        cmd.Parameters.Add("pDescricao", OleDb.OleDbType.Char)
        ' The trimmed text is concatenated with '%' in SQL, giving a prefix match on the insurer
        ' description.
        cmd.Parameters("pDescricao").Value = Trim(txtSeguradora.Text)

        ' Clearing first keeps rows from the previous search from piling up when Fill appends.
        ds.Clear()
        Dim da As New OleDb.OleDbDataAdapter(cmd)
        da.Fill(ds)

        dbg.Rows.Clear()
        For a As Integer = 0 To ds.Tables(0).Rows.Count - 1
            dbg.Rows.Add()
            dbg.Item("CODSEG", a).Value = ds.Tables(0).Rows(a)("CODSEG")
            dbg.Item("SEGURADORA", a).Value = ds.Tables(0).Rows(a)("seg_descr")

            dbg.Item("CODPRO", a).Value = ds.Tables(0).Rows(a)("CODPRO")
            dbg.Item("PRODUTO", a).Value = ds.Tables(0).Rows(a)("pro_descr")
        Next

        Return True
    End Function
    ''' <summary>
    ''' Lists the distinct client names from earlier quotes that begin with the text in txtCliente.
    ''' GROUP BY collapses repeated quotes for the same client into one row.
    ''' </summary>
    Function carrega_clientes()
        Dim cmd As New OleDb.OleDbCommand
        cmd.Connection = cn
        cmd.CommandText = "select cliente from orcamento where cliente like pcliente + '%' group by cliente"

        cmd.Parameters.Add("pcliente", OleDb.OleDbType.Char)
        cmd.Parameters("pcliente").Value = Trim(txtCliente.Text)

        ' dsClientes is reused on every keystroke, so it is emptied before Fill to avoid
        ' duplicated names.
        dsClientes.Clear()
        Dim da As New OleDb.OleDbDataAdapter(cmd)
        da.Fill(dsClientes)

        dbgClientes.Rows.Clear()
        For a As Integer = 0 To dsClientes.Tables(0).Rows.Count - 1
            dbgClientes.Rows.Add()
            dbgClientes.Item("CLIENTE", a).Value = dsClientes.Tables(0).Rows(a)("CLIENTE")
        Next


        Return True
    End Function

    ''' <summary>
    ''' A double-click with no current row does nothing; otherwise the chosen name is used to load
    ''' its details.
    ''' </summary>
    Private Sub dbgClientes_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles dbgClientes.DoubleClick
        If dbgClientes.CurrentRow Is Nothing Then Exit Sub
        carrega_cliente_grid()
    End Sub

    ''' <summary>
    ''' Loads one earlier quote of the selected client and copies its contact fields, person type
    ''' and treatment into the form. It fills a local DataSet, so the form-level ds holding the
    ''' insurer search results is left untouched. The code reads Rows(0) and expects the query to
    ''' return at least one row.
    ''' </summary>
    Function carrega_cliente_grid()

        Dim cmd As New OleDb.OleDbCommand
        Dim ds As New DataSet
        ds.Clear()
        cmd.Connection = cn
        ' Any earlier quote of the selected client may supply the details. Only one row is read.
        cmd.CommandText = "select top 1 cliente,responsavel,depto,fone,fax,email,chktrato,codtrato,pessoa from orcamento where cliente = pcliente"

        cmd.Parameters.Add("pcliente", OleDb.OleDbType.Char)
        ' The name comes from the grid cell of the current row, which dbgClientes_DoubleClick has
        ' already checked is not Nothing.
        cmd.Parameters("pcliente").Value = dbgClientes.Item("CLIENTE", dbgClientes.CurrentRow.Index).Value

        Dim da As New OleDb.OleDbDataAdapter(cmd)
        da.Fill(ds)
        cn.Close()
        With ds.Tables(0).Rows(0)
            ' Assigning txtCliente.Text raises txtCliente_TextChanged, so the client list is
            ' re-filtered to names starting with the chosen one.
            txtCliente.Text = .Item("cliente")
            txtResponsavel.Text = .Item("responsavel")
            txtDepartamento.Text = .Item("depto")
            txtFone.Text = .Item("fone")
            txtFAX.Text = .Item("fax")
            txtEmail.Text = .Item("email")
            ' Setting the radio button fires optPF_CheckedChanged, which also rearranges the
            ' layout for an individual or a company.
            If .Item("pessoa") = "F" Then
                optPF.Checked = True
            Else
                optPJ.Checked = True
            End If
            ' A chktrato value of 1 checks the box, and chkTrato_CheckedChanged then disables
            ' cmbTrato. Any other value clears it and positions the combo on the stored treatment
            ' code.
            If .Item("chktrato") = 1 Then
                chkTrato.Checked = True
            Else
                chkTrato.Checked = False
                cmbTrato.SelectedIndex = posiciona_combo_dataset(dsaux, "trato", "codigo", .Item("codtrato"))
            End If
        End With
        Return True
    End Function

    ''' <summary>
    ''' Only the first cmbTipo entry uses a due date; the cmbTipo_KeyPress chain also skips
    ''' dteVencimento for the other entries.
    ''' </summary>
    Private Sub cmbTipo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbTipo.SelectedIndexChanged
        If cmbTipo.SelectedIndex = 0 Then
            dteVencimento.Enabled = True
        Else
            dteVencimento.Enabled = False
        End If
    End Sub

    Private Sub chkTrato_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkTrato.CheckedChanged
        cmbTrato.Enabled = Not chkTrato.Checked
    End Sub


    ''' <summary>
    ''' Because optPF and optPJ form a pair, this fires whenever either changes. An individual gets
    ''' a short frame with no contact person or department fields, and the phone frame moves up to
    ''' fill the gap. A company restores the taller frame.
    ''' </summary>
    Private Sub optPF_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optPF.CheckedChanged

        If optPF.Checked Then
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

    ''' <summary>
    ''' Any tab other than the first requires at least one insurer in dbgSel; otherwise selection is
    ''' forced back to tab 0 and a message is shown. The Select below then runs with index 0, which
    ''' has no case.
    ''' </summary>
    Private Sub tabOrcamento_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tabOrcamento.SelectedIndexChanged
        If (dbgSel.Rows.Count = 0) And (tabOrcamento.SelectedIndex <> 0) Then
            tabOrcamento.SelectedIndex = 0
            mensagem("Selecione pelo menos uma Seguradora para o orçamento.")
        End If
        Dim wn_tot As Single
        Select Case tabOrcamento.SelectedIndex
            Case 1
                cmbTipo.Focus()
            Case 2
                txtBem.Focus()
            Case 3
                ' Column 2, row 0 is the first editable cell in the covers and clauses grids.
                ' These two cases do not check for an empty grid, unlike the franchise, PL and
                ' observation cases below.
                dbgCoberturas.CurrentCell = dbgCoberturas(2, 0)
                dbgCoberturas.Focus()
            Case 4
                dbgClausulas.CurrentCell = dbgClausulas(2, 0)
                dbgClausulas.Focus()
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
            Case 7

                ' Tab 7 totals each insurer's column in dbgPL into its calculation field. The
                ' totals are filled only when the first PL row has a value in column 1, the first
                ' value field is visible, and wl_existe is False.
                If calValSeg1.Visible Then
                    calValSeg1.Focus()
                End If
                If Not dbgPL.RowCount = 0 Then
                    If dbgPL.Item(1, 0).Value = "" Then
                        Exit Sub
                    End If
                    If calValSeg1.Visible Then
                        If Not wl_existe Then

                            ' A Byte counter is enough because dbgSel holds at most six rows, as
                            ' enforced in inclui_seguradora.
                            For a As Byte = 0 To (dbgSel.RowCount - 1)
                                ' Only insurers whose product has interest parameters
                                ' (TEMPARAMETRO "S") and that do not use the first-different
                                ' instalment mode get a total.
                                If dbgSel.Item("TEMPARAMETRO", a).Value = "S" And dbgSel.Item("TIPOPARCELAUSADO", a).Value <> "D" Then

                                    wn_tot = 0
                                    optCalcPl.Checked = True
                                    For x As Integer = 0 To (dbgPL.RowCount - 1)
                                        ' dbgPL column a+1 belongs to dbgSel row a. For example,
                                        ' with a = 1 and PL values 100 and 250 in column 2, wn_tot
                                        ' is 350.
                                        wn_tot = wn_tot + valor(dbgPL.Item(a + 1, x).Value)
                                    Next
                                    ' Each txtCalcSegN holds the dbgSel row index that field N
                                    ' serves. The total goes to the first field whose index equals
                                    ' a, and the same value is written to that row's VALORCALCULO.
                                    ' Example: if txtCalcSeg2 holds "1", row 1's total lands in
                                    ' calValSeg2.
                                    Select Case a
                                        Case Val(txtCalcSeg1.Text)
                                            calValSeg1.Value = wn_tot
                                            dbgSel.Item("VALORCALCULO", a).Value = calValSeg1.Value
                                        Case Val(txtCalcSeg2.Text)
                                            calValSeg2.Value = wn_tot
                                            dbgSel.Item("VALORCALCULO", a).Value = calValSeg2.Value
                                        Case Val(txtCalcSeg3.Text)
                                            calValSeg3.Value = wn_tot
                                            dbgSel.Item("VALORCALCULO", a).Value = calValSeg3.Value
                                        Case Val(txtCalcSeg4.Text)
                                            calValSeg4.Value = wn_tot
                                            dbgSel.Item("VALORCALCULO", a).Value = calValSeg4.Value
                                        Case Val(txtCalcSeg5.Text)
                                            calValSeg5.Value = wn_tot
                                            dbgSel.Item("VALORCALCULO", a).Value = calValSeg5.Value
                                        Case Val(txtCalcSeg6.Text)
                                            calValSeg6.Value = wn_tot
                                            dbgSel.Item("VALORCALCULO", a).Value = calValSeg6.Value
                                    End Select
                                End If
                            Next
                        End If
                    End If
                End If
            Case 8
                If dbgObsItem.Rows.Count <> 0 Then
                    dbgObsItem.CurrentCell = dbgObsItem(1, 0)
                End If
                dbgObsItem.Focus()
            Case 9
                txtObservacao.Focus()
        End Select
    End Sub

    ''' <summary>
    ''' Shows either the standard covers frame or the per-item covers frame, never both.
    ''' </summary>
    Private Sub optCoberturaPadrao_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optCoberturaPadrao.CheckedChanged
        If optCoberturaPadrao.Checked Then
            fraCoberturas.Visible = True
            fraCoberturasItem.Visible = False
        Else
            fraCoberturasItem.Visible = True
            fraCoberturas.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Removing an insurer must also remove its column from the per-insurer grids. Its column (row
    ''' index + 1) is cleared first, then swapped rightwards past each later column so the remaining
    ''' insurers keep columns that match their new row positions.
    ''' </summary>
    Private Sub cmdExcluir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExcluir.Click
        If dbgSel.Rows.Count = 0 Then
            Exit Sub
        End If
        limpa_coluna(dbgSel.CurrentRow.Index + 1)
        If dbgSel.CurrentRow.Index <> (dbgSel.RowCount - 1) Then
            ' Example: with three insurers and row 0 current, column 1 is cleared, then columns
            ' 2↔1 and 3↔2 are swapped, so the former second and third insurers end up in columns 1
            ' and 2.
            For a As Byte = dbgSel.CurrentRow.Index To dbgSel.Rows.Count - 1
                troca_coluna(a + 2, a + 1)
            Next
        End If
        dbgSel.Rows.Remove(dbgSel.CurrentRow)
        ' After the row is gone, the grid columns are rebuilt and the default observations are
        ' regenerated for the remaining insurers.
        monta_colunas()
        ' padrao_obs is called between an explicit Open and Close here and in inclui_seguradora,
        ' so it runs on an already open cn.
        cn.Open()
        padrao_obs()
        cn.Close()
        campos_calculo()
    End Sub

    Private Sub cmdBaixo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBaixo.Click
        ' The move helpers swap cell values but leave the current row where it was. The selection
        ' is then moved after the insurer to its new row, using the original index saved in
        ' wn_reg_move.
        If move_para_baixo_dbg(dbgSel) Then
            dbgSel.CurrentCell = dbgSel(1, wn_reg_move + 1)
            campos_calculo()
        End If
    End Sub

    Private Sub cmdCima_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCima.Click
        If move_para_cima_dbg(dbgSel) Then
            dbgSel.CurrentCell = dbgSel(1, wn_reg_move - 1)
            campos_calculo()
        End If
    End Sub

    ''' <summary>
    ''' Moves the current row up one position by exchanging all its cell values with the row above.
    ''' Values pass through String arrays, which are sized ColumnCount + 1 because a VB array bound
    ''' is the upper index. The first row and an empty grid return False with nothing changed.
    ''' </summary>
    Function move_para_cima_dbg(ByVal dbgAux As DataGridView) As Boolean
        Dim ST(dbgAux.ColumnCount) As String
        Dim st1(dbgAux.ColumnCount) As String
        If dbgAux.Rows.Count = 0 Then
            Return False
        End If
        If dbgAux.CurrentRow.Index > 0 Then
            Dim wn_aux As Integer = dbgAux.CurrentRow.Index
            For a As Integer = 0 To dbgAux.ColumnCount - 1
                ST(a) = dbgAux.Item(a, dbgAux.CurrentRow.Index).Value
                st1(a) = dbgAux.Item(a, dbgAux.CurrentRow.Index - 1).Value

            Next
            For a As Integer = 0 To dbgAux.ColumnCount - 1
                dbgAux.Item(a, dbgAux.CurrentRow.Index).Value = st1(a)
                dbgAux.Item(a, dbgAux.CurrentRow.Index - 1).Value = ST(a)
            Next
            ' wn_reg_move keeps the row's position before the swap, so cmdCima_Click selects
            ' wn_reg_move - 1.
            wn_reg_move = wn_aux

            ' Keeps the per-insurer grid columns in step with dbgSel. Example: current row 2 swaps
            ' values with row 1, so columns 3 and 2 are exchanged.
            troca_coluna(dbgAux.CurrentRow.Index + 1, dbgAux.CurrentRow.Index)

            Return True
        End If
        Return False
    End Function


    ''' <summary>
    ''' Mirror of move_para_cima_dbg for moving down. The last row and an empty grid return False.
    ''' </summary>
    Function move_para_baixo_dbg(ByVal dbgAux As DataGridView) As Boolean
        Dim ST(dbgAux.ColumnCount) As String
        Dim st1(dbgAux.ColumnCount) As String
        If dbgAux.Rows.Count = 0 Then
            Return False
        End If
        If dbgAux.CurrentRow.Index < dbgAux.Rows.Count - 1 Then
            Dim wn_aux As Integer = dbgAux.CurrentRow.Index
            For a As Integer = 0 To dbgAux.ColumnCount - 1
                ST(a) = dbgAux.Item(a, dbgAux.CurrentRow.Index).Value
                st1(a) = dbgAux.Item(a, dbgAux.CurrentRow.Index + 1).Value
            Next
            For a As Integer = 0 To dbgAux.ColumnCount - 1
                dbgAux.Item(a, dbgAux.CurrentRow.Index).Value = st1(a)
                dbgAux.Item(a, dbgAux.CurrentRow.Index + 1).Value = ST(a)
            Next
            wn_reg_move = wn_aux
            ' Example: current row 1 moves to row 2, so columns 3 and 2 are exchanged, and
            ' cmdBaixo_Click then selects row wn_reg_move + 1 = 2.
            troca_coluna(dbgAux.CurrentRow.Index + 2, dbgAux.CurrentRow.Index + 1)
            Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' After the user confirms, the form is disposed without saving anything.
    ''' </summary>
    Private Sub cmdSair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSair.Click
        If MsgBox("Pode sair sem salvar ?", MsgBoxStyle.YesNo, "Sair") = vbYes Then
            Me.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Appends the insurer/product highlighted in dbg to dbgSel, rejecting a seventh insurer or an
    ''' empty result set. The row in ds is found through dbg's current row index, which relies on
    ''' carrega_seguradoras filling both in the same order.
    ''' </summary>
    Function inclui_seguradora()
        If dbgSel.Rows.Count = 6 Then
            mensagem("Máximo de 6 (seis) Seguradoras para o orçamento.")
            Return False
        End If
        If ds.Tables(0).Rows.Count = 0 Then Return False
        dbgSel.Rows.Add()
        dbgSel.Item("SEGURADORASEL", dbgSel.Rows.Count - 1).Value = ds.Tables(0).Rows(dbg.CurrentRow.Index)("seg_descr")
        dbgSel.Item("PRODUTOSEL", dbgSel.Rows.Count - 1).Value = ds.Tables(0).Rows(dbg.CurrentRow.Index)("pro_descr")
        dbgSel.Item("CODSEGSEL", dbgSel.Rows.Count - 1).Value = ds.Tables(0).Rows(dbg.CurrentRow.Index)("codseg")
        dbgSel.Item("CODPROSEL", dbgSel.Rows.Count - 1).Value = ds.Tables(0).Rows(dbg.CurrentRow.Index)("codpro")
        dbgSel.Item("TIPOPARCELA", dbgSel.Rows.Count - 1).Value = ds.Tables(0).Rows(dbg.CurrentRow.Index)("TIPOPARCELA")
        ' Maps the product's instalment type to the mode used and its label. "O" is used as "N"
        ' but keeps a separate label, and any other code leaves both cells empty.
        Select Case ds.Tables(0).Rows(dbg.CurrentRow.Index)("TIPOPARCELA")
            Case "D"
                dbgSel.Item("TIPOPARCELAUSADO", dbgSel.Rows.Count - 1).Value = "D"
                dbgSel.Item("TIPOPARCELAS", dbgSel.Rows.Count - 1).Value = "PRIMEIRA DIFERENTE"
            Case "N"
                dbgSel.Item("TIPOPARCELAUSADO", dbgSel.Rows.Count - 1).Value = "N"
                dbgSel.Item("TIPOPARCELAS", dbgSel.Rows.Count - 1).Value = "PARCELAS IGUAIS"
            Case "O"
                dbgSel.Item("TIPOPARCELAUSADO", dbgSel.Rows.Count - 1).Value = "N"
                dbgSel.Item("TIPOPARCELAS", dbgSel.Rows.Count - 1).Value = "PRIMEIRA PODE VARIAR"
        End Select

        dbgSel.Item("VALORCA", dbgSel.Rows.Count - 1).Value = ds.Tables(0).Rows(dbg.CurrentRow.Index)("VALORCA")
        dbgSel.Item("METODO", dbgSel.Rows.Count - 1).Value = ds.Tables(0).Rows(dbg.CurrentRow.Index)("METODO")

        Dim cmd As New OleDb.OleDbCommand

        ' Any row in prod_juros for the product marks it as parametrised, which later decides
        ' whether tab 7 totals a value for it.
        cmd.CommandText = "select top 1 codigo from prod_juros where produto=@pproduto"

        cmd.Parameters.Add("pproduto", OleDb.OleDbType.Integer)
        cmd.Parameters("pproduto").Value = ds.Tables(0).Rows(dbg.CurrentRow.Index)("codpro")
        cmd.Connection = cn

        cn.Open()
        Dim dr As OleDb.OleDbDataReader = cmd.ExecuteReader
        If dr.Read Then
            dbgSel.Item("TEMPARAMETRO", dbgSel.Rows.Count - 1).Value = "S"
            dbgSel.Item("PARAMETRIZADO", dbgSel.Rows.Count - 1).Value = "SIM"
        Else
            dbgSel.Item("TEMPARAMETRO", dbgSel.Rows.Count - 1).Value = "N"
            dbgSel.Item("PARAMETRIZADO", dbgSel.Rows.Count - 1).Value = "NÃO"
        End If

        cn.Close()
        ' Clearing the box fires txtSeguradora_TextChanged, which clears and refills ds. All reads
        ' from ds must therefore come before this line.
        txtSeguradora.Clear()
        monta_colunas()
        ' The first insurer gets the standard cover column; each later one copies the covers of
        ' the insurer added before it.
        If dbgSel.RowCount = 1 Then
            padraocobertura_coluna1()
        Else
            copia_padraocobertura(dbgSel.Rows.Count - 2, dbgSel.Rows.Count - 1)
        End If
        cn.Open()

        ' The padrao_* routines are given the new row index and run while cn is open.
        padrao_clausula(dbgSel.Rows.Count - 1)
        padrao_cobertura(dbgSel.Rows.Count - 1)
        padrao_franquia(dbgSel.Rows.Count - 1)
        padrao_obs()
        cn.Close()
        campos_calculo()
        Return (True)
    End Function

    Private Sub dbg_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles dbg.DoubleClick
        inclui_seguradora()
    End Sub

    Private Sub cmdIncluiSeguradora_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdIncluiSeguradora.Click
        inclui_seguradora()
    End Sub

    ''' <summary>
    ''' Enter adds the insurer highlighted in dbg, if the search found any. Handled is set so the
    ''' key does not reach the text box.
    ''' </summary>
    Private Sub txtSeguradora_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSeguradora.KeyPress
        If e.KeyChar = Convert.ToChar(Keys.Enter) Then
            e.Handled = True
            If Not dbg.Rows.Count = 0 Then
                inclui_seguradora()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Up and Down in the search box move dbg's highlighted row, clamped at the ends, so the user
    ''' can pick a result without leaving the box. This only applies when there are at least two
    ''' results.
    ''' </summary>
    Private Sub txtSeguradora_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSeguradora.KeyUp
        If dbg.Rows.Count > 1 Then
            If e.KeyCode = Keys.Down Then
                If dbg.CurrentRow.Index <> (dbg.Rows.Count() - 1) Then
                    dbg.CurrentCell = dbg(0, dbg.CurrentRow.Index + 1)
                End If
            End If
            If e.KeyCode = Keys.Up Then
                If dbg.CurrentRow.Index <> 0 Then
                    dbg.CurrentCell = dbg(0, dbg.CurrentRow.Index - 1)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Every edit re-runs the insurer search, including the clear done by inclui_seguradora.
    ''' </summary>
    Private Sub txtSeguradora_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSeguradora.TextChanged
        carrega_seguradoras()
    End Sub

    ''' <summary>
    ''' Each KeyPress handler below hands muda_enter the next control in the entry order for its
    ''' field.
    ''' </summary>
    Private Sub cmbProdutor_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbProdutor.KeyPress
        muda_enter(e, cmbCanal)
    End Sub

    Private Sub cmbCanal_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbCanal.KeyPress
        muda_enter(e, cmbStatus)
    End Sub

    Private Sub cmbStatus_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbStatus.KeyPress
        muda_enter(e, cmbTipo)
    End Sub

    ''' <summary>
    ''' The order after cmbTipo depends on its index: the first type goes through the due date, and
    ''' other types go straight to the client.
    ''' </summary>
    Private Sub cmbTipo_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbTipo.KeyPress
        If cmbTipo.SelectedIndex = 0 Then
            muda_enter(e, dteVencimento)
        Else
            muda_enter(e, txtCliente)
        End If


    End Sub

    Private Sub dteVencimento_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles dteVencimento.KeyPress
        muda_enter(e, txtCliente)
    End Sub


    Private Sub cmbtrato_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbTrato.KeyPress
        muda_enter(e, txtCliente)
    End Sub

    Private Sub txtCliente_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCliente.TextChanged
        carrega_clientes()
    End Sub

    ''' <summary>
    ''' Individuals skip the contact person and department fields, which optPF_CheckedChanged hides.
    ''' </summary>
    Private Sub txtCliente_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCliente.KeyPress
        If optPF.Checked Then
            muda_enter(e, txtFone)
        Else
            muda_enter(e, txtResponsavel)
        End If


    End Sub

    Private Sub txtResponsavel_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtResponsavel.KeyPress
        muda_enter(e, txtDepartamento)
    End Sub

    Private Sub txtDepartamento_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtDepartamento.KeyPress
        muda_enter(e, txtFone)
    End Sub

    Private Sub txtFone_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtFone.KeyPress
        muda_enter(e, txtFAX)
    End Sub

    Private Sub txtfax_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtFAX.KeyPress
        muda_enter(e, txtEmail)
    End Sub

    Private Sub txtEmail_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtEmail.KeyPress
        muda_enter(e, txtObs)
    End Sub

    Private Sub txtBem_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtBem.KeyPress
        muda_enter(e, dteNascimento)
    End Sub

    Private Sub dteNascimento_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles dteNascimento.KeyPress
        muda_enter(e, txtIdade)
    End Sub

    Private Sub txtIdade_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtIdade.KeyPress
        ' The result of so_numeros is stored in e.Handled before muda_enter receives e.
        e.Handled = so_numeros(e, txtIdade)
        muda_enter(e, cmdIncluiBem)
    End Sub

    ''' <summary>
    ''' teclas_campo_numerico decides whether the key is swallowed. The next field is the following
    ''' visible value field, or cmdCalcular when the next one is hidden.
    ''' </summary>
    Private Sub calValSeg1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles calValSeg1.KeyPress
        e.Handled = teclas_campo_numerico(e)
        If calValSeg2.Visible Then
            muda_enter(e, calValSeg2)
        Else
            muda_enter(e, cmdCalcular)
        End If

    End Sub

    Private Sub calValSeg2_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles calValSeg2.KeyPress
        e.Handled = teclas_campo_numerico(e)
        If calValSeg3.Visible Then
            muda_enter(e, calValSeg3)
        Else
            muda_enter(e, cmdCalcular)
        End If

    End Sub

    Private Sub calValSeg3_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles calValSeg3.KeyPress
        e.Handled = teclas_campo_numerico(e)
        If calValSeg4.Visible Then
            muda_enter(e, calValSeg4)
        Else
            muda_enter(e, cmdCalcular)
        End If

    End Sub

    Private Sub calValSeg4_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles calValSeg4.KeyPress
        e.Handled = teclas_campo_numerico(e)
        If calValSeg5.Visible Then
            muda_enter(e, calValSeg5)
        Else
            muda_enter(e, cmdCalcular)
        End If

    End Sub

    Private Sub calValSeg5_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles calValSeg5.KeyPress
        e.Handled = teclas_campo_numerico(e)
        If calValSeg6.Visible Then
            muda_enter(e, calValSeg6)
        Else
            muda_enter(e, cmdCalcular)
        End If

    End Sub

    Private Sub calValSeg6_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles calValSeg6.KeyPress
        e.Handled = teclas_campo_numerico(e)
        muda_enter(e, cmdCalcular)

    End Sub

    ''' <summary>
    ''' The CA fields of each insurer pass focus to the next insurer's value field, in the same way
    ''' as the value fields.
    ''' </summary>
    Private Sub calCASeg1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles calCASeg1.KeyPress
        e.Handled = teclas_campo_numerico(e)
        If calValSeg2.Visible Then
            muda_enter(e, calValSeg2)
        Else
            muda_enter(e, cmdCalcular)
        End If

    End Sub

    Private Sub calCASeg2_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles calCASeg2.KeyPress
        e.Handled = teclas_campo_numerico(e)
        If calValSeg3.Visible Then
            muda_enter(e, calValSeg3)
        Else
            muda_enter(e, cmdCalcular)
        End If

    End Sub

    Private Sub calCASeg3_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles calCASeg3.KeyPress
        e.Handled = teclas_campo_numerico(e)
        If calValSeg4.Visible Then
            muda_enter(e, calValSeg4)
        Else
            muda_enter(e, cmdCalcular)
        End If

    End Sub

    Private Sub calCASeg4_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles calCASeg4.KeyPress
        e.Handled = teclas_campo_numerico(e)
        If calValSeg5.Visible Then
            muda_enter(e, calValSeg5)
        Else
            muda_enter(e, cmdCalcular)
        End If

    End Sub

    Private Sub calCASeg5_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles calCASeg5.KeyPress
        e.Handled = teclas_campo_numerico(e)
        If calValSeg6.Visible Then
            muda_enter(e, calValSeg6)
        Else
            muda_enter(e, cmdCalcular)
        End If

    End Sub

    Private Sub calCASeg6_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles calCASeg6.KeyPress
        e.Handled = teclas_campo_numerico(e)
        muda_enter(e, cmdCalcular)
    End Sub

    ''' <summary>
    ''' Writes the edited value back to the dbgSel row whose index txtCalcSeg1 holds, the same
    ''' mapping tab 7 uses when filling calValSeg1.
    ''' </summary>
    Private Sub calValSeg1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles calValSeg1.LostFocus
        Dim wn_ind As Integer = Val(txtCalcSeg1.Text)
        dbgSel.Item("VALORCALCULO", wn_ind).Value = calValSeg1.Value
    End Sub


End Class
