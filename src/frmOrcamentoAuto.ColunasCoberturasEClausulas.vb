' Partial form code that drives the per-insurer comparison columns of a car quote. Each dbgSel row
' is one selected insurer and product. Slot i is shown in column i+2 of dbgCoberturas,
' dbgClausulas and dbgFormas, and in column i+1 of dbgFranquias and dbgPL. monta_colunas and
' campos_calculo rebuild columns and calculation panels from dbgSel. campos_calculo stores each
' panel's source row index in txtCalcSegN, which the LostFocus handlers read to write edited
' values back into dbgSel. Cell filling pulls defaults from the dsaux "coberturas" and "clausulas"
' tables, whose rows line up by index with the grid rows, or looks up descriptions through
' VariaveisPublicas.cn.
Partial Public Class frmOrcamentoAuto
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each of these three handlers hands the key event and the next control to Rotinas.muda_enter,
    ''' forming the chain calFIPE, mskPlaca, cmbBonus, cmdIncluiBem.
    ''' </summary>
    Private Sub calFIPE_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles calFIPE.KeyPress
        Rotinas.muda_enter(e, Me.mskPlaca)
    End Sub

    Private Sub mskPlaca_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles mskPlaca.KeyPress
        Rotinas.muda_enter(e, Me.cmbBonus)
    End Sub

    Private Sub cmbBonus_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbBonus.KeyPress
        Rotinas.muda_enter(e, Me.cmdIncluiBem)
    End Sub

    Private Sub calValSeg1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles calValSeg1.KeyPress
        ' The numeric filter's result is stored in e.Handled before muda_enter runs. The next
        ' target depends on whether the next panel's value field is visible, and cmdCalcular ends
        ' the chain. campos_calculo fills panels in order without gaps, so a hidden next field
        ' means this is the last shown panel.
        e.Handled = Rotinas.teclas_campo_numerico(e)
        If Me.calValSeg2.Visible Then
            Rotinas.muda_enter(e, Me.calValSeg2)
        Else
            Rotinas.muda_enter(e, Me.cmdCalcular)
        End If
    End Sub

    Private Sub calValSeg2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles calValSeg2.KeyPress
        e.Handled = Rotinas.teclas_campo_numerico(e)
        If Me.calValSeg3.Visible Then
            Rotinas.muda_enter(e, Me.calValSeg3)
        Else
            Rotinas.muda_enter(e, Me.cmdCalcular)
        End If
    End Sub

    Private Sub calValSeg3_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles calValSeg3.KeyPress
        e.Handled = Rotinas.teclas_campo_numerico(e)
        If Me.calValSeg4.Visible Then
            Rotinas.muda_enter(e, Me.calValSeg4)
        Else
            Rotinas.muda_enter(e, Me.cmdCalcular)
        End If
    End Sub

    Private Sub calValSeg4_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles calValSeg4.KeyPress
        e.Handled = Rotinas.teclas_campo_numerico(e)
        If Me.calValSeg5.Visible Then
            Rotinas.muda_enter(e, Me.calValSeg5)
        Else
            Rotinas.muda_enter(e, Me.cmdCalcular)
        End If
    End Sub

    Private Sub calValSeg5_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles calValSeg5.KeyPress
        e.Handled = Rotinas.teclas_campo_numerico(e)
        If Me.calValSeg6.Visible Then
            Rotinas.muda_enter(e, Me.calValSeg6)
        Else
            Rotinas.muda_enter(e, Me.cmdCalcular)
        End If
    End Sub

    Private Sub calValSeg6_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles calValSeg6.KeyPress
        ' Panel 6 is the last slot, so Enter always goes to cmdCalcular.
        e.Handled = Rotinas.teclas_campo_numerico(e)
        Rotinas.muda_enter(e, Me.cmdCalcular)
    End Sub

    Private Sub calCASeg1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles calCASeg1.KeyPress
        ' The CA fields follow the same chain as the value fields and jump to the next panel's
        ' value field (calValSegN), not to its CA field.
        e.Handled = Rotinas.teclas_campo_numerico(e)
        If Me.calValSeg2.Visible Then
            Rotinas.muda_enter(e, Me.calValSeg2)
        Else
            Rotinas.muda_enter(e, Me.cmdCalcular)
        End If
    End Sub

    Private Sub calCASeg2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles calCASeg2.KeyPress
        e.Handled = Rotinas.teclas_campo_numerico(e)
        If Me.calValSeg3.Visible Then
            Rotinas.muda_enter(e, Me.calValSeg3)
        Else
            Rotinas.muda_enter(e, Me.cmdCalcular)
        End If
    End Sub

    Private Sub calCASeg3_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles calCASeg3.KeyPress
        e.Handled = Rotinas.teclas_campo_numerico(e)
        If Me.calValSeg4.Visible Then
            Rotinas.muda_enter(e, Me.calValSeg4)
        Else
            Rotinas.muda_enter(e, Me.cmdCalcular)
        End If
    End Sub

    Private Sub calCASeg4_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles calCASeg4.KeyPress
        e.Handled = Rotinas.teclas_campo_numerico(e)
        If Me.calValSeg5.Visible Then
            Rotinas.muda_enter(e, Me.calValSeg5)
        Else
            Rotinas.muda_enter(e, Me.cmdCalcular)
        End If
    End Sub

    Private Sub calCASeg5_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles calCASeg5.KeyPress
        e.Handled = Rotinas.teclas_campo_numerico(e)
        If Me.calValSeg6.Visible Then
            Rotinas.muda_enter(e, Me.calValSeg6)
        Else
            Rotinas.muda_enter(e, Me.cmdCalcular)
        End If
    End Sub

    Private Sub calCASeg6_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles calCASeg6.KeyPress
        e.Handled = Rotinas.teclas_campo_numerico(e)
        Rotinas.muda_enter(e, Me.cmdCalcular)
    End Sub


    Private Sub calValSeg1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles calValSeg1.LostFocus
        ' txtCalcSeg1 holds the dbgSel row index that campos_calculo put on this panel. Example:
        ' if rows 0 to 2 did not qualify and row 3 went to panel 1, the text is "3" and row 3's
        ' VALORCALCULO is updated. Val returns 0 on empty text, which targets row 0.
        Dim l_int As Integer = Val(Me.txtCalcSeg1.Text)
        Me.dbgSel("VALORCALCULO", l_int).Value = calValSeg1.Value
    End Sub
    Private Sub calValSeg2_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles calValSeg2.LostFocus
        Dim l_int As Integer = Val(Me.txtCalcSeg2.Text)
        Me.dbgSel("VALORCALCULO", l_int).Value = calValSeg2.Value
    End Sub
    Private Sub calValSeg3_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles calValSeg3.LostFocus
        Dim l_int As Integer = Val(Me.txtCalcSeg3.Text)
        Me.dbgSel("VALORCALCULO", l_int).Value = calValSeg3.Value
    End Sub
    Private Sub calValSeg4_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles calValSeg4.LostFocus
        Dim l_int As Integer = Val(Me.txtCalcSeg4.Text)
        Me.dbgSel("VALORCALCULO", l_int).Value = calValSeg4.Value
    End Sub
    Private Sub calValSeg5_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles calValSeg5.LostFocus
        Dim l_int As Integer = Val(Me.txtCalcSeg5.Text)
        Me.dbgSel("VALORCALCULO", l_int).Value = calValSeg5.Value
    End Sub
    Private Sub calValSeg6_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles calValSeg6.LostFocus
        Dim l_int As Integer = Val(Me.txtCalcSeg6.Text)
        Me.dbgSel("VALORCALCULO", l_int).Value = calValSeg6.Value
    End Sub

    Private Sub calcaseg1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles calCASeg1.LostFocus
        ' Same mapping as the value handlers, but the CA field's value is written to the VALORCA
        ' column of the panel's source row.
        Dim l_int As Integer = Val(Me.txtCalcSeg1.Text)
        Me.dbgSel("VALORCA", l_int).Value = calCASeg1.Value
    End Sub
    Private Sub calcaseg2_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles calCASeg2.LostFocus
        Dim l_int As Integer = Val(Me.txtCalcSeg2.Text)
        Me.dbgSel("VALORCA", l_int).Value = calCASeg2.Value
    End Sub
    Private Sub calcaseg3_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles calCASeg3.LostFocus
        Dim l_int As Integer = Val(Me.txtCalcSeg3.Text)
        Me.dbgSel("VALORCA", l_int).Value = calCASeg3.Value
    End Sub
    Private Sub calcaseg4_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles calCASeg4.LostFocus
        Dim l_int As Integer = Val(Me.txtCalcSeg4.Text)
        Me.dbgSel("VALORCA", l_int).Value = calCASeg4.Value
    End Sub
    Private Sub calcaseg5_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles calCASeg5.LostFocus
        Dim l_int As Integer = Val(Me.txtCalcSeg5.Text)
        Me.dbgSel("VALORCA", l_int).Value = calCASeg5.Value
    End Sub
    Private Sub calcaseg6_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles calCASeg6.LostFocus
        Dim l_int As Integer = Val(Me.txtCalcSeg6.Text)
        Me.dbgSel("VALORCA", l_int).Value = calCASeg6.Value
    End Sub

    Public Function monta_colunas()
        ' The loop first hides six slots (columns 2 to 7, or 1 to 6 in franquias and PL) so that
        ' slots left from an earlier, longer selection disappear. The loop variable is a Byte
        ' starting at 2 so that sequencia - 1 gives the 1-based columns.
        Dim sequencia As Byte = 2
        Dim l_str As String
        Do Until sequencia > 7
            Me.dbgCoberturas.Columns(sequencia).Visible = False
            Me.dbgClausulas.Columns(sequencia).Visible = False
            Me.dbgFranquias.Columns(sequencia - 1).Visible = False
            Me.dbgPL.Columns(sequencia - 1).Visible = False
            Me.dbgFormas.Columns(sequencia).Visible = False
            sequencia += 1
        Loop
        ' This check must come before the For loop: sequencia is a Byte, and Rows.Count - 1 on an
        ' empty grid would give -1, which a Byte cannot hold.
        If Me.dbgSel.Rows.Count = 0 Then
            Return False
        End If
        For sequencia = 0 To Me.dbgSel.Rows.Count - 1
            ' Header text is "insurer / product". Example: with two dbgSel rows, columns 2 and 3
            ' of coberturas, clausulas and formas are shown, along with columns 1 and 2 of
            ' franquias and PL.
            l_str = Me.dbgSel.Item("SEGURADORASEL", sequencia).Value & " / " & Me.dbgSel.Item("PRODUTOSEL", sequencia).Value
            Me.dbgCoberturas.Columns(sequencia + 2).Visible = True
            Me.dbgCoberturas.Columns(sequencia + 2).HeaderText = l_str
            Me.dbgClausulas.Columns(sequencia + 2).Visible = True
            Me.dbgClausulas.Columns(sequencia + 2).HeaderText = l_str
            Me.dbgFranquias.Columns(sequencia + 1).Visible = True
            Me.dbgFranquias.Columns(sequencia + 1).HeaderText = l_str
            Me.dbgPL.Columns(sequencia + 1).Visible = True
            Me.dbgPL.Columns(sequencia + 1).HeaderText = l_str
            Me.dbgFormas.Columns(sequencia + 2).Visible = True
            Me.dbgFormas.Columns(sequencia + 2).HeaderText = l_str
        Next
        Return True
    End Function

    Public Function troca_coluna(ByVal wn_col1 As Byte, ByVal wn_col2 As Byte)
        ' wn_col1 and wn_col2 are 1-based slot numbers here. An offset of 1 turns slot 1 into
        ' column 2 for the grids whose data starts at column 2, and an offset of 0 keeps it at
        ' column 1 for franquias and PL. Afterwards visibility and headers are rebuilt from
        ' dbgSel.
        Call troca_coluna_aux(wn_col1, wn_col2, 1, Me.dbgCoberturas, "AUXCOBERTURA")
        Call troca_coluna_aux(wn_col1, wn_col2, 1, Me.dbgClausulas, "AUXCLAUSULA")
        Call troca_coluna_aux(wn_col1, wn_col2, 0, Me.dbgFranquias, "AUXFRANQUIA")
        Call troca_coluna_aux(wn_col1, wn_col2, 0, Me.dbgPL, "AUXPL")
        Call troca_coluna_aux(wn_col1, wn_col2, 1, Me.dbgFormas, "AUXFORMA")
        Call monta_colunas()
        Return True
    End Function
    Public Function troca_coluna_aux(ByVal wn_col1 As Byte, ByVal wn_col2 As Byte, ByVal wn_difindice As Byte, ByVal dbgTroca As DataGridView, ByVal wc_nomecoluna As String)
        Dim sequencia As Integer
        For sequencia = 0 To dbgTroca.Rows.Count - 1
            ' Three-step swap per row that uses the named scratch column as a temporary. Example:
            ' wn_col1 = 1, wn_col2 = 3 and offset 1 swap columns 2 and 4. The scratch column is
            ' left holding the old value of the first column.
            dbgTroca(wc_nomecoluna, sequencia).Value = dbgTroca(wn_col1 + wn_difindice, sequencia).Value
            dbgTroca(wn_col1 + wn_difindice, sequencia).Value = dbgTroca(wn_col2 + wn_difindice, sequencia).Value
            dbgTroca(wn_col2 + wn_difindice, sequencia).Value = dbgTroca(wc_nomecoluna, sequencia).Value
        Next
        Return True
    End Function
    Public Function limpa_coluna(ByVal wn_col As Byte)
        Dim sequencia As Integer
        ' wn_col is a 1-based slot, mapped as in troca_coluna: +1 for coberturas and formas,
        ' unchanged for franquias and PL. dbgClausulas is not cleared here.
        For sequencia = 0 To Me.dbgCoberturas.Rows.Count - 1
            Me.dbgCoberturas.Item(wn_col + 1, sequencia).Value = ""
        Next
        For sequencia = 0 To Me.dbgFranquias.Rows.Count - 1
            Me.dbgFranquias.Item(wn_col, sequencia).Value = ""
        Next
        For sequencia = 0 To Me.dbgPL.Rows.Count - 1
            Me.dbgPL.Item(wn_col, sequencia).Value = ""
        Next
        For sequencia = 0 To Me.dbgFormas.Rows.Count - 1
            Me.dbgFormas.Item(wn_col + 1, sequencia).Value = ""
        Next
        Return True
    End Function
    Public Function campos_calculo()
        Dim l_str As String
        Dim sequencia As Byte
        Dim line As Byte = 1
        ' All six panels and the different-installments button are hidden first, so only panels
        ' for qualifying rows stay visible. An empty selection returns True with everything
        ' hidden.
        Me.pnlSeg1.Visible = False
        Me.pnlSeg2.Visible = False
        Me.pnlSeg3.Visible = False
        Me.pnlSeg4.Visible = False
        Me.pnlSeg5.Visible = False
        Me.pnlSeg6.Visible = False
        Me.cmdParcelasDiferentes.Visible = False
        If Me.dbgSel.RowCount = 0 Then
            Return True
        End If
        For sequencia = 0 To Me.dbgSel.Rows.Count - 1
            l_str = Me.dbgSel.Item("SEGURADORASEL", sequencia).Value & " / " & Me.dbgSel.Item("PRODUTOSEL", sequencia).Value
            ' The button is shown if any selected row has TIPOPARCELA "O", whether or not that row
            ' gets a panel.
            If Me.dbgSel.Item("TIPOPARCELA", sequencia).Value = "O" Then
                Me.cmdParcelasDiferentes.Visible = True
            End If
            ' Only rows with TEMPARAMETRO "S" whose TIPOPARCELAUSADO is not "D" get a panel. line
            ' counts panels already used, so panels fill 1, 2, 3... with no gaps. Example: rows 0
            ' (D), 1 and 2 (qualifying) put row 1 on panel 1 and row 2 on panel 2.
            If Me.dbgSel.Item("TEMPARAMETRO", sequencia).Value = "S" And Me.dbgSel.Item("TIPOPARCELAUSADO", sequencia).Value <> "D" Then
                Select Case line
                    Case 1
                        Me.pnlSeg1.Visible = True
                        Me.lblCalcSeg1.Text = l_str
                        ' The row index kept here is what the LostFocus handlers use to write
                        ' edits back to the correct dbgSel row.
                        Me.txtCalcSeg1.Text = sequencia
                        calValSeg1.Value = Rotinas.valor(Me.dbgSel.Item("VALORCALCULO", sequencia).Value)
                        Me.calCASeg1.Value = Rotinas.valor(Me.dbgSel.Item("VALORCA", sequencia).Value)
                        line = 2
                    Case 2
                        Me.pnlSeg2.Visible = True
                        Me.lblCalcSeg2.Text = l_str
                        Me.txtCalcSeg2.Text = sequencia
                        calValSeg2.Value = Rotinas.valor(Me.dbgSel.Item("VALORCALCULO", sequencia).Value)
                        Me.calCASeg2.Value = Rotinas.valor(Me.dbgSel.Item("VALORCA", sequencia).Value)
                        line = 3
                    Case 3
                        Me.pnlSeg3.Visible = True
                        Me.lblCalcSeg3.Text = l_str
                        Me.txtCalcSeg3.Text = sequencia
                        calValSeg3.Value = Rotinas.valor(Me.dbgSel.Item("VALORCALCULO", sequencia).Value)
                        Me.calCASeg3.Value = Rotinas.valor(Me.dbgSel.Item("VALORCA", sequencia).Value)
                        line = 4
                    Case 4
                        Me.pnlSeg4.Visible = True
                        Me.lblCalcSeg4.Text = l_str
                        Me.txtCalcSeg4.Text = sequencia
                        calValSeg4.Value = Rotinas.valor(Me.dbgSel.Item("VALORCALCULO", sequencia).Value)
                        Me.calCASeg4.Value = Rotinas.valor(Me.dbgSel.Item("VALORCA", sequencia).Value)
                        line = 5
                    Case 5
                        Me.pnlSeg5.Visible = True
                        Me.lblCalcSeg5.Text = l_str
                        Me.txtCalcSeg5.Text = sequencia
                        calValSeg5.Value = Rotinas.valor(Me.dbgSel.Item("VALORCALCULO", sequencia).Value)
                        Me.calCASeg5.Value = Rotinas.valor(Me.dbgSel.Item("VALORCA", sequencia).Value)
                        line = 6
                    Case 6
                        ' line is not advanced past 6, so any later qualifying row is written into
                        ' panel 6 again.
                        Me.pnlSeg6.Visible = True
                        Me.lblCalcSeg6.Text = l_str
                        Me.txtCalcSeg6.Text = sequencia
                        calValSeg6.Value = Rotinas.valor(Me.dbgSel.Item("VALORCALCULO", sequencia).Value)
                        Me.calCASeg6.Value = Rotinas.valor(Me.dbgSel.Item("VALORCA", sequencia).Value)
                End Select
            End If
        Next
        ' Runs after the panels are set, so the installment-column locks match the same
        ' TIPOPARCELAUSADO values.
        bloqueia_colunas_parcelas()
        Return True
    End Function
    Public Function bloqueia_colunas_parcelas()
        ' Rows using installment type "D" get a read-only, light-green forms column, and every
        ' other row's column is made editable and white again. The legend is shown only when at
        ' least one column was locked. campos_calculo calls this only after its empty check, and
        ' the Byte loop variable could not take the -1 bound an empty grid gives.
        Dim wl_bloqueado As Boolean = False
        For sequencia As Byte = 0 To Me.dbgSel.Rows.Count - 1
            If Me.dbgSel.Item("TIPOPARCELAUSADO", sequencia).Value = "D" Then
                Me.dbgFormas.Columns(sequencia + 2).ReadOnly = True
                Me.dbgFormas.Columns(sequencia + 2).DefaultCellStyle.BackColor = Color.LightGreen
                wl_bloqueado = True
            Else
                Me.dbgFormas.Columns(sequencia + 2).ReadOnly = False
                Me.dbgFormas.Columns(sequencia + 2).DefaultCellStyle.BackColor = Color.White
            End If
        Next
        Me.pnlLegenda.Visible = wl_bloqueado
        Return True
    End Function
    Public Function padraocobertura_coluna1()
        Dim sequencia As Integer
        ' Fills the first insurer slot (column 2) from each coverage's default. When wl_existe is
        ' True all checkboxes are cleared; otherwise a box is checked when padraoexibe is "S".
        For sequencia = 0 To Me.dsaux.Tables.Item("coberturas").Rows.Count - 1
            With Me.dsaux.Tables.Item("coberturas").Rows(sequencia)
                If wl_existe Then
                    Me.dbgCoberturas.Item("CHKCOBERTURA", sequencia).Value = False
                Else
                    Me.dbgCoberturas.Item("CHKCOBERTURA", sequencia).Value = IIf(.Item("padraoexibe") = "S", True, False)
                End If
                If .Item("situacao") = "N" Then
                    ' For numeric coverages (situacao "N") the default is parsed with Val and
                    ' formatted with two decimals using the current culture's separators. Example:
                    ' "1500" gives 1,500.00 with English-style separators.
                    Me.dbgCoberturas.Item(2, sequencia).Value = Format(Val(.Item("padrao")), "###,###,##0.00")
                Else
                    Me.dbgCoberturas.Item(2, sequencia).Value = .Item("padrao")
                End If
            End With
        Next
        Return True
    End Function
    Public Function copia_padraocobertura(ByVal wn_origem As Byte, ByVal wn_destino As Byte)
        Dim sequencia As Integer
        For sequencia = 0 To Me.dbgCoberturas.Rows.Count - 1
            ' Slots here are 0-based (+2), unlike troca_coluna and limpa_coluna. Example: origem 0
            ' and destino 2 copy column 2 into column 4 for every coverage row.
            Me.dbgCoberturas.Item(wn_destino + 2, sequencia).Value = Me.dbgCoberturas.Item(wn_origem + 2, sequencia).Value
        Next
        Return True
    End Function

    Private Sub dbgCoberturas_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dbgCoberturas.CellEndEdit
        With Me.dbgCoberturas
            ' Only insurer columns 2 to 7 are handled. The numeric check reads the dsaux row at
            ' CurrentRow.Index, which relies on the edited row being the current row.
            If e.ColumnIndex >= 2 And e.ColumnIndex <= 7 Then
                If Me.dsaux.Tables.Item("coberturas").Rows(.CurrentRow.Index).Item("situacao") = "N" Then
                    Dim l_dbl As Double = Rotinas.numero_grid(.Item(e.ColumnIndex, e.RowIndex).Value, 999999999)
                    .Item(e.ColumnIndex, e.RowIndex).Value = Format(l_dbl, "###,###,##0.00")
                End If
                ' Editing the first slot copies its value into columns 3 to 7, including hidden
                ' slots. Editing any other slot changes only that slot.
                If e.ColumnIndex = 2 Then
                    Dim l_int As Integer
                    For l_int = e.ColumnIndex + 1 To 7
                        .Item(l_int, e.RowIndex).Value = .Item(e.ColumnIndex, e.RowIndex).Value
                    Next
                End If
            End If
        End With
    End Sub

    Private Sub cmdAssistenteCobertura_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAssistenteCobertura.Click
        ' The wizard opens only when there are coverage items to act on.
        If Me.dbgCoberturasItem.Rows.Count = 0 Then
            Return
        Else
            frmAssistenteCobertura.ShowDialog()
        End If
    End Sub

    Private Sub cmdRepetirCoberturaItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRepetirCoberturaItem.Click
        ' Nothing happens with fewer than two rows or when the current row is the last one.
        ' CurrentRow is only read after the row count shows that rows exist.
        If Me.dbgCoberturasItem.Rows.Count = 0 Or Me.dbgCoberturasItem.Rows.Count = 1 Then
            Exit Sub
        Else
            If Me.dbgCoberturasItem.CurrentRow.Index = Me.dbgCoberturasItem.Rows.Count - 1 Then
                Exit Sub
            End If
        End If
        ' Copies the current row's description into every row below it. Example: with 4 rows and
        ' row 1 current, rows 2 and 3 get row 1's text.
        For sequencia As Integer = Me.dbgCoberturasItem.CurrentRow.Index + 1 To Me.dbgCoberturasItem.Rows.Count - 1
            Me.dbgCoberturasItem.Item("DESCRITEMCOBERTURA", sequencia).Value = Me.dbgCoberturasItem.Item("DESCRITEMCOBERTURA", Me.dbgCoberturasItem.CurrentRow.Index).Value
        Next

    End Sub

    Public Function padrao_cobertura(ByVal wn_coluna As Byte)
        Dim sequencia As Integer
        ' wn_coluna is a 0-based dbgSel row. It selects both the insurer code and the destination
        ' column wn_coluna + 2.
        Dim wn_colunadestino As Byte = wn_coluna + 2
        Dim myCmd As OleDb.OleDbCommand
        Dim myReader As OleDb.OleDbDataReader
        For sequencia = 0 To Me.dbgCoberturas.Rows.Count - 1
            myCmd = New OleDb.OleDbCommand()
            ' OleDb binds parameters by position, not by name, so the Add calls must stay in the
            ' same order as the placeholders in the SQL. The connection is neither opened nor
            ' closed here, and ExecuteReader fails on a closed connection, so the caller must have
            ' opened VariaveisPublicas.cn.
            myCmd.CommandText = "select top 1 descr from detcobertura where codcobertura=@pcodcobertura and codseguradora=@pcodseguradora order by ordem"
            myCmd.Connection = VariaveisPublicas.cn
            myCmd.Parameters.Add("pcodcobertura", OleDb.OleDbType.Integer)
            myCmd.Parameters.Add("pcodseguradora", OleDb.OleDbType.Integer)
            myCmd.Parameters.Item("pcodcobertura").Value = dsaux.Tables.Item("coberturas").Rows(sequencia).Item("codigo")
            ' Val turns a non-numeric or empty code into 0 before conversion to Int32.
            myCmd.Parameters.Item("pcodseguradora").Value = Convert.ToInt32(Val(dbgSel.Item("CODSEGSEL", wn_coluna).Value))
            myReader = myCmd.ExecuteReader()
            Try
                ' The first description by ordem for this insurer is used. If the insurer has
                ' none, the coverage default is used, formatted as in padraocobertura_coluna1.
                If myReader.Read Then
                    Me.dbgCoberturas.Item(wn_colunadestino, sequencia).Value = myReader.GetString(0)
                Else
                    With dsaux.Tables.Item("coberturas").Rows(sequencia)
                        If .Item("situacao") = "N" Then
                            Me.dbgCoberturas.Item(wn_colunadestino, sequencia).Value = Format(Val(.Item("padrao")), "###,###,##0.00")
                        Else
                            Me.dbgCoberturas.Item(wn_colunadestino, sequencia).Value = .Item("padrao")
                        End If
                    End With
                End If
            Finally
                myReader.Close()
            End Try
        Next
        Return True
    End Function
    Public Function padrao_clausula(ByVal wn_coluna As Byte)
        Dim sequencia As Integer
        Dim wn_colunadestino As Byte = wn_coluna + 2
        Dim myCmd As OleDb.OleDbCommand
        Dim myReader As OleDb.OleDbDataReader
        For sequencia = 0 To Me.dbgClausulas.Rows.Count - 1
            ' Only clauses whose checkbox is set are looked up. Unchecked rows keep whatever is
            ' already in the destination column.
            If Me.dbgClausulas.Item("CHKCLAUSULA", sequencia).Value = True Then
                myCmd = New OleDb.OleDbCommand()
                ' Same positional-parameter rule and open-connection requirement as
                ' padrao_cobertura.
                myCmd.CommandText = "select top 1 descr from detclausula where codclausula=@pcodclausula and codseguradora=@pcodseguradora order by ordem"
                myCmd.Connection = VariaveisPublicas.cn
                myCmd.Parameters.Add("pcodclausula", OleDb.OleDbType.Integer)
                myCmd.Parameters.Add("pcodseguradora", OleDb.OleDbType.Integer)
                myCmd.Parameters.Item("pcodclausula").Value = dsaux.Tables.Item("clausulas").Rows(sequencia).Item("codigo")
                myCmd.Parameters.Item("pcodseguradora").Value = Convert.ToInt32(Val(dbgSel.Item("CODSEGSEL", wn_coluna).Value))
                myReader = myCmd.ExecuteReader()
                If myReader.Read Then
                    Me.dbgClausulas.Item(wn_colunadestino, sequencia).Value = myReader.GetString(0)
                Else
                    ' "SIM" is written when the insurer has no detclausula record for the clause.
                    Me.dbgClausulas.Item(wn_colunadestino, sequencia).Value = "SIM"
                End If
                myReader.Close()
            End If
        Next
        Return True
    End Function

    Private Sub dbgClausulas_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dbgClausulas.CellContentClick
        ' A negative row index means the header was clicked, so it is ignored.
        If e.RowIndex < 0 Then
            Return
        End If
        ' Column 0 is the selection checkbox, and its state is toggled in code through
        ' acerta_selecao_clausula.
        If e.ColumnIndex = 0 Then
            Call acerta_selecao_clausula(e.ColumnIndex, e.RowIndex)
        End If
    End Sub

    Private Sub dbgClausulas_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dbgClausulas.CellDoubleClick
        If e.RowIndex < 0 Then
            Return
        End If
        If e.ColumnIndex = 0 Then
            Call acerta_selecao_clausula(e.ColumnIndex, e.RowIndex)
        ElseIf e.ColumnIndex >= 2 And e.ColumnIndex <= 7 Then
            Call possibilidades_clausulas(e.ColumnIndex, e.RowIndex)
        End If
    End Sub

    Private Sub dbgClausulas_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dbgClausulas.CellClick
        If e.RowIndex < 0 Then
            Return
        End If
        ' A single click on an insurer slot also calls possibilities_clausulas, as a double click
        ' does.
        If e.ColumnIndex >= 2 And e.ColumnIndex <= 7 Then
            Call possibilidades_clausulas(e.ColumnIndex, e.RowIndex)
        End If
    End Sub

    Public Function acerta_selecao_clausula(ByVal wn_col As Byte, ByVal wn_row As Integer)
        Dim sequencia As Integer
        ' Only column 0 is handled. Any other wn_col returns True without changes.
        If wn_col = 0 Then
            If Me.dbgClausulas.Item(wn_col, wn_row).Value = True Then
                Me.dbgClausulas.Item(wn_col, wn_row).Value = False
                ' Unchecking clears all six insurer slots of the clause row.
                For sequencia = 2 To 7
                    Me.dbgClausulas.Item(sequencia, wn_row).Value = ""
                Next
            Else
                Me.dbgClausulas.Item(wn_col, wn_row).Value = True
                ' The command is built once and only the insurer parameter changes per dbgSel row.
                ' Parameters are added in the same order as the SQL placeholders, because OleDb
                ' binds by position.
                Dim myCmd As New OleDb.OleDbCommand()
                myCmd.CommandText = "select top 1 descr from detclausula where codclausula=@pcodclausula and codseguradora=@pcodseguradora order by ordem"
                myCmd.Connection = VariaveisPublicas.cn
                myCmd.Parameters.Add("pcodclausula", OleDb.OleDbType.Integer)
                myCmd.Parameters.Add("pcodseguradora", OleDb.OleDbType.Integer)
                myCmd.Parameters.Item("pcodclausula").Value = dsaux.Tables.Item("clausulas").Rows(wn_row).Item("codigo")
                ' Unlike padrao_cobertura and padrao_clausula, this opens the shared connection
                ' itself and closes it in Finally. Calling it while the connection is already open
                ' makes Open throw.
                VariaveisPublicas.cn.Open()
                Try
                    ' sequencia is 1-based, so dbgSel row sequencia - 1 fills column sequencia +
                    ' 1. Example: with three insurers, rows 0 to 2 fill columns 2 to 4, and an
                    ' insurer without a record gets "SIM".
                    For sequencia = 1 To Me.dbgSel.RowCount
                        myCmd.Parameters.Item("pcodseguradora").Value = Convert.ToInt32(Val(dbgSel.Item("CODSEGSEL", sequencia - 1).Value))
                        Dim myReader As OleDb.OleDbDataReader
                        myReader = myCmd.ExecuteReader()
                        If myReader.Read Then
                            Me.dbgClausulas.Item(sequencia + 1, wn_row).Value = myReader.GetString(0)
                        Else
                            Me.dbgClausulas.Item(sequencia + 1, wn_row).Value = "SIM"
                        End If
                        myReader.Close()
                    Next
                Finally
                    VariaveisPublicas.cn.Close()
                End Try
            End If
        End If
        Return True
    End Function
End Class
