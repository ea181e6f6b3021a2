' Handles the client, insurer and coverage tabs of a health-insurance quote form. Up to six
' insurers, each tied to a product, are picked from a search grid into dbgSel. Each dbgSel row
' owns one column in the coverage, clause, franchise, PL and payment-form grids, and monta_colunas
' shows and labels those columns. Adding, removing or reordering an insurer must keep dbgSel rows
' and grid columns in step, which is done through troca_coluna, limpa_coluna and the padrao_*
' fillers. The padrao_* fillers need the shared connection cn to be opened first by their caller.
Imports System.Data.OleDb

Partial Public Class frmOrcamentoSaude
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Loads the newest quote row for the client selected in dbgClientes into the client fields,
    ''' the person-type options and the title controls. It assumes the query returns at least one
    ''' row, because Rows(0) is read directly.
    ''' </summary>
    Function carrega_cliente_grid()
        Dim cmd As New OleDbCommand
        Dim ds As New DataSet
        Dim da As OleDbDataAdapter

        ds.Clear()
        cmd.Connection = cn
        cmd.CommandText = "select top 1 cliente,responsavel,depto,fone,fax," & _
                   "email,chktrato,codtrato,pessoa from orcamento where cliente = pcliente"
        ' OleDb binds parameters by position, not by name, so this single parameter fills the only
        ' placeholder in the query.
        cmd.Parameters.Add("pcliente", OleDbType.Char)
        cmd.Parameters("pcliente").Value = dbgClientes.Item("CLIENTE", dbgClientes.CurrentRow.Index).Value
        da = New OleDbDataAdapter(cmd)
        da.Fill(ds)
        cn.Close()
        With ds.Tables(0).Rows(0)
            txtCliente.Text = .Item("cliente")
            txtResponsavel.Text = .Item("responsavel")
            txtDepartamento.Text = .Item("depto")
            txtFone.Text = .Item("fone")
            txtFAX.Text = .Item("fax")
            txtEmail.Text = .Item("email")
            ' Any value other than "F" counts as a company, so the company option is the default
            ' for unknown codes.
            If .Item("pessoa") = "F" Then
                optPF.Checked = True
            Else
                optPJ.Checked = True
            End If
            ' When chktrato is 1 the title combo is left as it is. chkTrato_CheckedChanged then
            ' disables the combo, so a stored code is only positioned when the box ends up
            ' unchecked.
            If .Item("chktrato") = 1 Then
                chkTrato.Checked = True
            Else
                chkTrato.Checked = False
                Me.cmbTrato.SelectedIndex = posiciona_combo_dataset(dsaux, "trato", "codigo", .Item("codtrato"))
            End If

        End With
        Return True
    End Function

    Private Sub cmbTipo_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbTipo.SelectedIndexChanged
        ' Only the first quote type uses a due date. The same index test in cmbTipo_KeyPress skips
        ' dteVencimento in the Enter order for the other types.
        If cmbTipo.SelectedIndex = 0 Then
            dteVencimento.Enabled = True
        Else
            dteVencimento.Enabled = False
        End If
    End Sub

    Private Sub chkTrato_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkTrato.CheckedChanged
        ' A checked box means no title is chosen from the list, so the combo is disabled while it
        ' is checked.
        cmbTrato.Enabled = Not (chkTrato.Checked)
    End Sub

    Private Sub optPF_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optPF.CheckedChanged
        ' Physical persons have no responsible person or department. The frame shrinks to 55 and
        ' the phone frame moves up to 157. The company layout restores 134 and 232.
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

    Private Sub tabOrcamento_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tabOrcamento.SelectedIndexChanged
        ' Blocks every tab after the first until at least one insurer is selected. Setting
        ' SelectedIndex back to 0 raises this event again, and that second call matches no Case.
        If dbgSel.Rows.Count = 0 And Not (tabOrcamento.SelectedIndex = 0) Then
            Me.tabOrcamento.SelectedIndex = 0
            mensagem("Selecione pelo menos uma Seguradora para o orçamento.")
        End If
        ' Moves focus to the first useful control of the tab just shown. On the coverage and
        ' clause tabs it goes to column 2, the first insurer's column, in row 0. Tab 5 and tab 0
        ' get no focus change.
        Select Case tabOrcamento.SelectedIndex
            Case 1
                cmbTipo.Focus()

            Case 2
                txtBem.Focus()
            Case 3
                dbgCoberturas.CurrentCell = dbgCoberturas.Item(2, 0)
                dbgCoberturas.Focus()
            Case 4
                dbgClausulas.CurrentCell = dbgClausulas.Item(2, 0)
                dbgClausulas.Focus()
            Case 6
                ' Row 0 may not exist in the item-observation grid, so the current cell is only
                ' set when it has rows.
                If dbgObsItem.Rows.Count <> 0 Then
                    dbgObsItem.CurrentCell = dbgObsItem.Item(1, 0)
                End If
                dbgObsItem.Focus()
            Case 7
                txtObservacao.Focus()
        End Select
    End Sub

    Private Sub optCoberturaPadrao_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optCoberturaPadrao.CheckedChanged
        If optCoberturaPadrao.Checked = True Then
            fraCoberturas.Visible = True
            fraCoberturasItem.Visible = False
        Else
            fraCoberturasItem.Visible = True
            fraCoberturas.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Removes the selected insurer and its column data. The position passed to limpa_coluna and
    ''' troca_coluna is 1-based, so the insurer at dbgSel row i is position i+1.
    ''' </summary>
    Private Sub cmdExcluir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdExcluir.Click
        Dim wn_ind As Byte

        If dbgSel.Rows.Count = 0 Then
            Exit Sub
        End If
        ' Blanks the removed insurer's column first. The swaps below then carry that blank column
        ' rightwards past each following insurer. Example: with three insurers and row 0 removed,
        ' positions 2↔1, 3↔2 and 4↔3 are swapped, so the survivors end up in positions 1 and 2.
        limpa_coluna(dbgSel.CurrentRow.Index + 1)
        If dbgSel.CurrentRow.Index <> dbgSel.RowCount - 1 Then
            For wn_ind = dbgSel.CurrentRow.Index To dbgSel.Rows.Count - 1
                troca_coluna(wn_ind + 2, wn_ind + 1)
            Next
        End If
        ' The row is removed only after its columns are shifted, because the swap loop reads
        ' CurrentRow.Index. monta_colunas then hides the now unused last column.
        dbgSel.Rows.Remove(dbgSel.CurrentRow)
        monta_colunas()
        ' padrao_obs runs against the shared connection, so it is opened just around that call.
        cn.Open()
        padrao_obs()
        cn.Close()
    End Sub

    Private Sub cmdBaixo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdBaixo.Click
        ' wn_reg_move holds the row index before the swap. Selecting wn_reg_move+1 keeps the moved
        ' insurer selected, since the swap only exchanges cell values and leaves the grid's
        ' current row where it was.
        If move_para_baixo_dbg(dbgSel) Then
            dbgSel.CurrentCell = dbgSel.Item(1, wn_reg_move + 1)
        End If
    End Sub

    Private Sub cmdCima_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdCima.Click
        If move_para_cima_dbg(dbgSel) Then
            dbgSel.CurrentCell = dbgSel.Item(1, wn_reg_move - 1)
        End If
    End Sub

    ''' <summary>
    ''' Moves the current row of dbgAux up one place by swapping every cell value with the row
    ''' above, then swaps the matching insurer columns in the other grids. It returns False with no
    ''' rows or when the first row is current. Cell values pass through String arrays, so every
    ''' swapped cell comes back as text.
    ''' </summary>
    Function move_para_cima_dbg(ByVal dbgAux As DataGridView) As Boolean
        Dim wc_aux1(dbgAux.ColumnCount) As String
        Dim wc_aux2(dbgAux.ColumnCount) As String

        If dbgAux.Rows.Count = 0 Then
            Return False
        End If
        If dbgAux.CurrentRow.Index > 0 Then
            Dim wn_ind As Integer = dbgAux.CurrentRow.Index

            For wn_ind_col As Integer = 0 To dbgAux.ColumnCount - 1
                wc_aux1(wn_ind_col) = dbgAux.Item(wn_ind_col, dbgAux.CurrentRow.Index).Value
                wc_aux2(wn_ind_col) = dbgAux.Item(wn_ind_col, dbgAux.CurrentRow.Index - 1).Value
            Next
            For wn_ind_col As Integer = 0 To dbgAux.ColumnCount - 1
                dbgAux.Item(wn_ind_col, dbgAux.CurrentRow.Index).Value = wc_aux2(wn_ind_col)
                dbgAux.Item(wn_ind_col, dbgAux.CurrentRow.Index - 1).Value = wc_aux1(wn_ind_col)
            Next
            wn_reg_move = wn_ind
            ' Row index i is position i+1, so moving row 3 up gives troca_coluna(4, 3). In
            ' dbgCoberturas that swaps columns 5 and 4, and in dbgFranquias columns 4 and 3.
            troca_coluna(dbgAux.CurrentRow.Index + 1, dbgAux.CurrentRow.Index)
            Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' Mirror of move_para_cima_dbg for the row below. It returns False with no rows or when the
    ''' last row is current.
    ''' </summary>
    Function move_para_baixo_dbg(ByVal dbgAux As DataGridView) As Boolean
        Dim wc_aux1(dbgAux.ColumnCount) As String
        Dim wc_aux2(dbgAux.ColumnCount) As String

        If dbgAux.Rows.Count = 0 Then
            Return False
        End If
        If dbgAux.CurrentRow.Index < dbgAux.Rows.Count - 1 Then
            Dim wn_ind As Integer = dbgAux.CurrentRow.Index

            For wn_ind_col As Integer = 0 To dbgAux.ColumnCount - 1
                wc_aux1(wn_ind_col) = dbgAux.Item(wn_ind_col, dbgAux.CurrentRow.Index).Value
                wc_aux2(wn_ind_col) = dbgAux.Item(wn_ind_col, dbgAux.CurrentRow.Index + 1).Value
            Next
            For wn_ind_col As Integer = 0 To dbgAux.ColumnCount - 1
                dbgAux.Item(wn_ind_col, dbgAux.CurrentRow.Index).Value = wc_aux2(wn_ind_col)
                dbgAux.Item(wn_ind_col, dbgAux.CurrentRow.Index + 1).Value = wc_aux1(wn_ind_col)
            Next
            wn_reg_move = wn_ind
            ' Moving row 3 down swaps positions 5 and 4, the columns of rows 4 and 3.
            troca_coluna(dbgAux.CurrentRow.Index + 2, dbgAux.CurrentRow.Index + 1)
            Return True
        End If
        Return False
    End Function

    Private Sub cmdSair_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdSair.Click
        Select Case MsgBox("Pode sair sem salvar ?", vbYesNo, "Sair")
            Case MsgBoxResult.Yes
                ' Dispose closes the form without saving anything.
                Me.Dispose()
        End Select
    End Sub

    ''' <summary>
    ''' Appends the insurer/product at dbg's current row to dbgSel and prepares its column in every
    ''' comparison grid. The row of ds.Tables(0) is chosen by dbg's current index, so dbg's rows
    ''' must line up with that table. It returns False at six insurers, which is the count of
    ''' insurer columns 2–7, or when the search result is empty.
    ''' </summary>
    Function inclui_seguradora()
        Dim cmd As New OleDbCommand

        If dbgSel.Rows.Count = 6 Then
            mensagem("Máximo de 6 (seis) Seguradoras para o orçamento.")
            Return False
        End If
        If ds.Tables(0).Rows.Count = 0 Then
            Return False
        End If
        dbgSel.Rows.Add()
        dbgSel.Item("SEGURADORASEL", dbgSel.Rows.Count - 1).Value = ds.Tables(0).Rows(dbg.CurrentRow.Index).Item("seg_descr")
        dbgSel.Item("PRODUTOSEL", dbgSel.Rows.Count - 1).Value = ds.Tables(0).Rows(dbg.CurrentRow.Index).Item("pro_descr")
        dbgSel.Item("CODSEGSEL", dbgSel.Rows.Count - 1).Value = ds.Tables(0).Rows(dbg.CurrentRow.Index).Item("codseg")
        dbgSel.Item("CODPROSEL", dbgSel.Rows.Count - 1).Value = ds.Tables(0).Rows(dbg.CurrentRow.Index).Item("codpro")
        dbgSel.Item("TIPOPARCELA", dbgSel.Rows.Count - 1).Value = ds.Tables(0).Rows(dbg.CurrentRow.Index).Item("TIPOPARCELA")
        ' New insurers start with the instalment type marked unused and monthly instalments as the
        ' default label.
        dbgSel.Item("TIPOPARCELAUSADO", dbgSel.Rows.Count - 1).Value = "N"
        dbgSel.Item("TIPOPARCELAS", dbgSel.Rows.Count - 1).Value = "PARCELAS MENSAIS"
        dbgSel.Item("VALORCA", dbgSel.Rows.Count - 1).Value = ds.Tables(0).Rows(dbg.CurrentRow.Index).Item("VALORCA")
        dbgSel.Item("METODO", dbgSel.Rows.Count - 1).Value = ds.Tables(0).Rows(dbg.CurrentRow.Index).Item("METODO")

        ' Verifica se possui parametrização automática
        cmd.CommandText = "select top 1 chave from tabsaude where codproduto=@pproduto"
        cmd.Parameters.Add("pproduto", OleDbType.Integer)
        cmd.Parameters("pproduto").Value = ds.Tables(0).Rows(dbg.CurrentRow.Index).Item("codpro")
        cmd.Connection = cn
        cn.Open()
        ' Any matching tabsaude row for the product marks the insurer as having automatic
        ' parameters. Only whether a row exists matters, and the value read is ignored.
        If cmd.ExecuteReader.Read Then
            dbgSel.Item("TEMPARAMETRO", dbgSel.Rows.Count - 1).Value = "S"
            dbgSel.Item("PARAMETRIZADO", dbgSel.Rows.Count - 1).Value = "SIM"
        Else
            dbgSel.Item("TEMPARAMETRO", dbgSel.Rows.Count - 1).Value = "N"
            dbgSel.Item("PARAMETRIZADO", dbgSel.Rows.Count - 1).Value = "NÃO"
        End If
        cn.Close()
        ' Clearing the search text raises TextChanged, which reloads the insurer list through
        ' carrega_seguradoras.
        txtSeguradora.Clear()
        monta_colunas()
        ' The first insurer takes the coverage defaults from dsaux. Later insurers first copy the
        ' column of the insurer just before them.
        If dbgSel.RowCount = 1 Then
            padraocobertura_coluna1()

        Else
            copia_padraocobertura(dbgSel.Rows.Count - 2, dbgSel.Rows.Count - 1)
        End If
        ' The defaults for clauses, coverages, franchises and observations all read through cn, so
        ' it stays open across the four calls. Each call gets the new insurer's 0-based dbgSel
        ' row.
        cn.Open()
        padrao_clausula(dbgSel.Rows.Count - 1)
        padrao_cobertura(dbgSel.Rows.Count - 1)
        padrao_franquia(dbgSel.Rows.Count - 1)
        padrao_obs()
        cn.Close()
        Return True
    End Function

    Private Sub dbg_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles dbg.DoubleClick
        inclui_seguradora()
    End Sub

    Private Sub cmdIncluiSeguradora_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdIncluiSeguradora.Click
        inclui_seguradora()
    End Sub

    Private Sub txtSeguradora_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSeguradora.KeyPress
        If e.KeyChar = Convert.ToChar(Keys.Enter) Then
            ' Handled stops the Enter key from reaching the text box. The insurer is added only
            ' when the search grid has rows to take it from.
            e.Handled = True
            If dbg.Rows.Count <> 0 Then
                inclui_seguradora()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Lets the arrow keys move the selection in the search grid while focus stays in the search
    ''' box. With one row or none there is nothing to move.
    ''' </summary>
    Private Sub txtSeguradora_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSeguradora.KeyUp
        If dbg.Rows.Count > 1 Then
            If e.KeyCode = Keys.Down Then
                If dbg.CurrentRow.Index <> dbg.Rows.Count - 1 Then
                    dbg.CurrentCell = dbg.Item(0, dbg.CurrentRow.Index + 1)
                End If
            End If
            If e.KeyCode = Keys.Up Then
                If dbg.CurrentRow.Index <> 0 Then
                    dbg.CurrentCell = dbg.Item(0, dbg.CurrentRow.Index - 1)
                End If
            End If
        End If
    End Sub

    Private Sub txtSeguradora_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSeguradora.TextChanged
        carrega_seguradoras()
    End Sub

    ''' <summary>
    ''' Each KeyPress handler passes the key to muda_enter with the next control in the data-entry
    ''' order.
    ''' </summary>
    Private Sub cmbProdutor_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbProdutor.KeyPress
        muda_enter(e, Me.cmbCanal)
    End Sub

    Private Sub cmbCanal_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbCanal.KeyPress
        muda_enter(e, Me.cmbStatus)
    End Sub

    Private Sub cmbStatus_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbStatus.KeyPress
        muda_enter(e, Me.cmbTipo)
    End Sub

    Private Sub cmbTipo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbTipo.KeyPress
        ' The due date joins the Enter order only for quote type 0, the only type for which it is
        ' enabled.
        If cmbTipo.SelectedIndex = 0 Then
            muda_enter(e, Me.dteVencimento)
        Else
            muda_enter(e, Me.txtCliente)
        End If
    End Sub

    Private Sub dteVencimento_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles dteVencimento.KeyPress
        muda_enter(e, Me.txtCliente)
    End Sub

    Private Sub cmbtrato_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbTrato.KeyPress
        muda_enter(e, Me.txtCliente)
    End Sub

    Private Sub txtCliente_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCliente.TextChanged
        carrega_clientes()
    End Sub

    Private Sub txtCliente_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCliente.KeyPress
        ' Physical persons skip the hidden responsible-person and department fields and go
        ' straight to the phone.
        If optPF.Checked Then
            muda_enter(e, Me.txtFone)
        Else
            muda_enter(e, Me.txtResponsavel)
        End If

    End Sub

    Private Sub txtResponsavel_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtResponsavel.KeyPress
        muda_enter(e, Me.txtDepartamento)
    End Sub

    Private Sub txtDepartamento_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtDepartamento.KeyPress
        muda_enter(e, Me.txtFone)
    End Sub

    Private Sub txtFone_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtFone.KeyPress
        muda_enter(e, Me.txtFAX)
    End Sub

    Private Sub txtfax_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtFAX.KeyPress
        muda_enter(e, Me.txtEmail)
    End Sub

    Private Sub txtEmail_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtEmail.KeyPress
        muda_enter(e, Me.txtObs)
    End Sub

    Private Sub txtBem_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtBem.KeyPress
        muda_enter(e, Me.dteNascimento)
    End Sub

    Private Sub dteNascimento_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles dteNascimento.KeyPress
        muda_enter(e, Me.txtIdade)
    End Sub

    Private Sub txtIdade_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtIdade.KeyPress
        ' Handled takes the result of so_numeros before the Enter key is checked, so the age box
        ' filters keys as it moves on.
        e.Handled = so_numeros(e, txtIdade)
        muda_enter(e, Me.cmdIncluiBem)
    End Sub

    ''' <summary>
    ''' Rebuilds which insurer columns are visible and how they are titled. dbgCoberturas,
    ''' dbgClausulas and dbgFormas hold insurer i in column i+2. dbgFranquias and dbgPL hold it in
    ''' column i+1. It returns False when no insurer is selected, after hiding all six columns.
    ''' </summary>
    Function monta_colunas()
        Dim wn_ind As Byte
        Dim wc_nome_seg As String

        ' preenchendo as datagridview de acordo com seguradoras selecionadas
        For wn_ind = 2 To 7
            dbgCoberturas.Columns.Item(wn_ind).Visible = False
            dbgClausulas.Columns.Item(wn_ind).Visible = False
            dbgFranquias.Columns.Item(wn_ind - 1).Visible = False
            dbgPL.Columns.Item(wn_ind - 1).Visible = False
            dbgFormas.Columns.Item(wn_ind).Visible = False
        Next
        If dbgSel.Rows.Count = 0 Then
            Return False
        End If
        For wn_ind = 0 To dbgSel.Rows.Count - 1
            ' Example header: insurer "A" with product "B" gives "A / B".
            wc_nome_seg = dbgSel.Item("SEGURADORASEL", wn_ind).Value & " / " & dbgSel.Item("PRODUTOSEL", wn_ind).Value
            dbgCoberturas.Columns.Item(wn_ind + 2).Visible = True
            dbgCoberturas.Columns.Item(wn_ind + 2).HeaderText = wc_nome_seg
            dbgClausulas.Columns.Item(wn_ind + 2).Visible = True
            dbgClausulas.Columns.Item(wn_ind + 2).HeaderText = wc_nome_seg
            dbgFranquias.Columns.Item(wn_ind + 1).Visible = True
            dbgFranquias.Columns.Item(wn_ind + 1).HeaderText = wc_nome_seg
            dbgPL.Columns.Item(wn_ind + 1).Visible = True
            dbgPL.Columns.Item(wn_ind + 1).HeaderText = wc_nome_seg
            dbgFormas.Columns.Item(wn_ind + 2).Visible = True
            dbgFormas.Columns.Item(wn_ind + 2).HeaderText = wc_nome_seg
        Next
        Return True
    End Function

    ''' <summary>
    ''' Swaps the data of two 1-based insurer positions in all five comparison grids, then refreshes
    ''' the headers. Grids whose insurer columns start at index 2 get an offset of 1, and grids
    ''' starting at index 1 get 0, so position p is column p+1 or column p.
    ''' </summary>
    Function troca_coluna(ByVal wn_col1 As Byte, ByVal wn_col2 As Byte)
        troca_coluna_aux(wn_col1, wn_col2, 1, Me.dbgCoberturas, "AUXCOBERTURA")
        troca_coluna_aux(wn_col1, wn_col2, 1, Me.dbgClausulas, "AUXCLAUSULA")
        troca_coluna_aux(wn_col1, wn_col2, 0, Me.dbgFranquias, "AUXFRANQUIA")
        troca_coluna_aux(wn_col1, wn_col2, 0, Me.dbgPL, "AUXPL")
        troca_coluna_aux(wn_col1, wn_col2, 1, Me.dbgFormas, "AUXFORMA")
        monta_colunas()
        Return True
    End Function

    ''' <summary>
    ''' Swaps two columns row by row, using the named spare column wc_nomecoluna as the temporary
    ''' holder. The spare column's old contents are overwritten.
    ''' </summary>
    Function troca_coluna_aux(ByVal wn_col1 As Byte, ByVal wn_col2 As Byte, ByVal wn_difindice As Byte, ByVal dbgTroca As DataGridView, ByVal wc_nomecoluna As String)
        Dim wn_ind As Integer

        For wn_ind = 0 To dbgTroca.Rows.Count - 1
            dbgTroca.Item(wc_nomecoluna, wn_ind).Value = dbgTroca.Item(wn_col1 + wn_difindice, wn_ind).Value
            dbgTroca.Item(wn_col1 + wn_difindice, wn_ind).Value = dbgTroca.Item(wn_col2 + wn_difindice, wn_ind).Value
            dbgTroca.Item(wn_col2 + wn_difindice, wn_ind).Value = dbgTroca.Item(wc_nomecoluna, wn_ind).Value
        Next
        Return True
    End Function

    ''' <summary>
    ''' Blanks a 1-based insurer position in the coverage, franchise, PL and payment-form grids,
    ''' using the same column offsets as troca_coluna.
    ''' </summary>
    Function limpa_coluna(ByVal wn_col As Byte)
        Dim wn_ind As Integer

        For wn_ind = 0 To dbgCoberturas.Rows.Count - 1
            dbgCoberturas.Item(wn_col + 1, wn_ind).Value = ""
        Next
        For wn_ind = 0 To dbgFranquias.Rows.Count - 1
            dbgFranquias.Item(wn_col, wn_ind).Value = ""
        Next
        For wn_ind = 0 To dbgPL.Rows.Count - 1
            dbgPL.Item(wn_col, wn_ind).Value = ""
        Next
        For wn_ind = 0 To dbgFormas.Rows.Count - 1
            dbgFormas.Item(wn_col + 1, wn_ind).Value = ""
        Next
        Return True
    End Function

    ''' <summary>
    ''' Fills the first insurer's coverage column from the dsaux coverage rows. Grid row n is taken
    ''' to be dsaux row n. When wl_existe is set, every coverage check box starts cleared. Otherwise
    ''' a box is checked only where padraoexibe is "S".
    ''' </summary>
    Function padraocobertura_coluna1()
        Dim wn_ind As Integer

        For wn_ind = 0 To dsaux.Tables("coberturas").Rows.Count - 1
            With dsaux.Tables("coberturas").Rows(wn_ind)
                If Me.wl_existe Then
                    dbgCoberturas.Item("CHKCOBERTURA", wn_ind).Value = False

                Else
                    dbgCoberturas.Item("CHKCOBERTURA", wn_ind).Value = IIf(.Item("padraoexibe") = "S", True, False)
                End If
                ' Situation "N" marks a numeric coverage. Its default goes through Val and a
                ' two-decimal mask, so "1500" shows as 1,500.00 with the current culture's
                ' separators. Other situations keep the text as stored.
                If .Item("situacao") = "N" Then
                    dbgCoberturas.Item(2, wn_ind).Value = Format(Val(.Item("padrao")), "###,###,##0.00")
                Else
                    dbgCoberturas.Item(2, wn_ind).Value = .Item("padrao")
                End If
            End With
        Next
        Return True
    End Function

    ''' <summary>
    ''' Both arguments are 0-based dbgSel rows, so copying row 0 to row 1 copies coverage column 2
    ''' into column 3.
    ''' </summary>
    Function copia_padraocobertura(ByVal wn_origem As Byte, ByVal wn_destino As Byte)
        Dim wn_ind As Integer

        For wn_ind = 0 To dbgCoberturas.Rows.Count - 1
            dbgCoberturas.Item(wn_destino + 2, wn_ind).Value = dbgCoberturas.Item(wn_origem + 2, wn_ind).Value
        Next
        Return True
    End Function

    Private Sub dbgCoberturas_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dbgCoberturas.CellEndEdit
        Dim wn_valor As Double
        Dim wn_indcol As Integer

        With dbgCoberturas
            ' Only the six insurer columns 2–7 are handled. Numeric coverages are clamped and
            ' reformatted by numero_grid with a 999999999 limit, using the current row's situation
            ' in dsaux.
            If e.ColumnIndex >= 2 And e.ColumnIndex <= 7 Then
                If dsaux.Tables("coberturas").Rows(.CurrentRow.Index).Item("situacao") = "N" Then
                    wn_valor = numero_grid(.Item(e.ColumnIndex, e.RowIndex).Value, 999999999)
                    .Item(e.ColumnIndex, e.RowIndex).Value = Format(wn_valor, "###,###,##0.00")
                End If
                ' An edit in the first insurer's column is copied to columns 3–7, hidden ones
                ' included. An edit in any later column affects only that column.
                If e.ColumnIndex = 2 Then
                    For wn_indcol = e.ColumnIndex + 1 To 7
                        .Item(wn_indcol, e.RowIndex).Value = .Item(e.ColumnIndex, e.RowIndex).Value
                    Next
                End If
            End If
        End With
    End Sub

    Private Sub cmdAssistenteCobertura_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdAssistenteCobertura.Click
        ' The wizard is only opened when there are coverage items to work on.
        If dbgCoberturasItem.Rows.Count = 0 Then
            Exit Sub
        End If
        frmAssistenteCobertura.ShowDialog()
    End Sub

    Private Sub cmdRepetirCoberturaItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdRepetirCoberturaItem.Click
        Dim x As Integer

        ' Copies the current item's coverage description to every row below it. There must be at
        ' least two rows, and the current row must not be the last.
        If (dbgCoberturasItem.Rows.Count = 0) Or (dbgCoberturasItem.Rows.Count = 1) Then
            Exit Sub
        End If
        If dbgCoberturasItem.CurrentRow.Index = dbgCoberturasItem.Rows.Count - 1 Then
            Exit Sub
        End If
        For x = dbgCoberturasItem.CurrentRow.Index + 1 To dbgCoberturasItem.Rows.Count - 1
            dbgCoberturasItem.Item("DESCRITEMCOBERTURA", x).Value = dbgCoberturasItem.Item("DESCRITEMCOBERTURA", dbgCoberturasItem.CurrentRow.Index).Value
        Next
    End Sub

    ''' <summary>
    ''' Writes one coverage value per row into the column of the 0-based insurer wn_coluna. It uses
    ''' the insurer's first detcobertura text by ordem for that coverage, or the dsaux default when
    ''' none exists. cn must already be open, and grid rows must line up with dsaux coverage rows.
    ''' </summary>
    Function padrao_cobertura(ByVal wn_coluna As Byte)
        Dim cmd As OleDbCommand
        Dim dr As OleDbDataReader
        Dim wn_indlinha As Integer
        Dim wn_indcolumn As Byte

        wn_indcolumn = wn_coluna + 2
        For wn_indlinha = 0 To dbgCoberturas.Rows.Count - 1
            ' Tenta achar a cobertura Padrão
            cmd = New OleDbCommand
            cmd.CommandText = "select top 1 descr from detcobertura " & _
                    "where codcobertura=@pcodcobertura and " & _
                    "codseguradora=@pcodseguradora order by ordem"
            cmd.Connection = cn
            cmd.Parameters.Add("pcodcobertura", OleDbType.Integer)
            cmd.Parameters.Add("pcodseguradora", OleDbType.Integer)
            cmd.Parameters("pcodcobertura").Value = dsaux.Tables("coberturas").Rows(wn_indlinha).Item("codigo")
            ' Val returns 0 for a code that is not numeric, and CInt turns the result into the
            ' Integer the parameter expects. The parameters are added in the same order as the
            ' placeholders because OleDb binds by position.
            cmd.Parameters("pcodseguradora").Value = CInt(Val(dbgSel.Item("CODSEGSEL", wn_coluna).Value))
            dr = cmd.ExecuteReader
            If dr.Read Then
                ' Coloca os dados da cobertura Padrão
                dbgCoberturas.Item(wn_indcolumn, wn_indlinha).Value = dr.GetString(0)
            Else
                With dsaux.Tables("coberturas").Rows(wn_indlinha)
                    If .Item("situacao") = "N" Then
                        dbgCoberturas.Item(wn_indcolumn, wn_indlinha).Value = Format(Val(.Item("padrao")), "###,###,##0.00")
                    Else
                        dbgCoberturas.Item(wn_indcolumn, wn_indlinha).Value = .Item("padrao")
                    End If
                End With
            End If
            ' The reader is closed in each pass because a second reader cannot run on the same
            ' connection while one is open.
            dr.Close()
        Next
        Return True
    End Function

    ''' <summary>
    ''' Like padrao_cobertura, but only for rows whose CHKCLAUSULA box is checked. Unchecked rows
    ''' keep their cells. A checked clause with no insurer-specific text gets "SIM".
    ''' </summary>
    Function padrao_clausula(ByVal wn_coluna As Byte)
        Dim cmd As OleDbCommand
        Dim dr As OleDbDataReader
        Dim wn_indlinha As Integer
        Dim wn_indcolumn As Byte

        wn_indcolumn = wn_coluna + 2
        For wn_indlinha = 0 To dbgClausulas.Rows.Count - 1
            If dbgClausulas.Item("CHKCLAUSULA", wn_indlinha).Value = True Then
                ' Tenta achar a clausula Padrão
                cmd = New OleDbCommand
                cmd.CommandText = "select top 1 descr from detclausula " & _
                        "where codclausula=@pcodclausula and " & _
                        "codseguradora=@pcodseguradora order by ordem"
                cmd.Connection = cn
                cmd.Parameters.Add("pcodclausula", OleDbType.Integer)
                cmd.Parameters.Add("pcodseguradora", OleDbType.Integer)
                cmd.Parameters("pcodclausula").Value = dsaux.Tables("clausulas").Rows(wn_indlinha).Item("codigo")
                cmd.Parameters("pcodseguradora").Value = CInt(Val(dbgSel.Item("CODSEGSEL", wn_coluna).Value))
                dr = cmd.ExecuteReader
                If dr.Read Then
                    ' Coloca os dados da clausula Padrão
                    dbgClausulas.Item(wn_indcolumn, wn_indlinha).Value = dr.GetString(0)
                Else
                    dbgClausulas.Item(wn_indcolumn, wn_indlinha).Value = "SIM"
                End If
                dr.Close()
            End If
        Next
        Return True
    End Function
End Class
