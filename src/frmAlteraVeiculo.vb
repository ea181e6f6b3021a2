''' <summary>
''' Lets the user edit the vehicle row under the cursor of frmOrcamentoAuto's dbgBens grid. On load
''' it fills the fuel and bonus combos from that form's dsaux tables and copies the current row's
''' cells into its controls. On confirm it validates the fields, writes them back to that same row,
''' sets the shared wl_confirma to True and disposes itself; cancel disposes without touching the
''' grid. The vehicle search opens frmVeiculosSelecionar modally through shared variables. The Enter
''' key moves focus through the fields in a fixed chain that ends at the confirm button.
''' </summary>
Public Class frmAlteraVeiculo
    Private Sub frmAlteraVeiculo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim linha As Integer

        '-----------------------------------------------------------------------------------------------
        'carrega combustivel
        '-----------------------------------------------------------------------------------------------
        cmbCombustivel.Items.Clear()
        ' Items are added in the same order as the dataset rows, so a combo index is also a row
        ' index in the table; cmdConfirma_Click relies on this to read codigo by SelectedIndex.
        For linha = 0 To frmOrcamentoAuto.dsaux.Tables("combustivel").Rows.Count - 1
            cmbCombustivel.Items.Add(frmOrcamentoAuto.dsaux.Tables("combustivel").Rows(linha)("descricao"))
        Next

        '-----------------------------------------------------------------------------------------------
        'carrega bonus
        '-----------------------------------------------------------------------------------------------
        cmbBonus.Items.Clear()
        For linha = 0 To frmOrcamentoAuto.dsaux.Tables("bonus").Rows.Count - 1
            cmbBonus.Items.Add(frmOrcamentoAuto.dsaux.Tables("bonus").Rows(linha)("descricao"))
        Next

        '-----------------------------------------------------------------------------------------------
        'Seleciona a linha em que o cursor do Datagridview está 
        '-----------------------------------------------------------------------------------------------
        With frmOrcamentoAuto.dbgBens
            ' Requires the grid to have a current row; this row index is read here and is written
            ' back to again on confirm.
            linha = .CurrentRow.Index

            txtItem.Text = .Item("ITEM", linha).Value
            txtAnoFab.Text = .Item("ANOFAB", linha).Value
            txtAnoMod.Text = .Item("ANOMOD", linha).Value
            chkZero.Checked = .Item("ZERO", linha).Value
            txtVeiculo.Text = .Item("DESCRICAO", linha).Value
            txtPortas.Text = .Item("PORTAS", linha).Value
            ' The returned value becomes the combo index, which lines up with the dataset rows
            ' because of the load order above.
            cmbCombustivel.SelectedIndex = posiciona_combo_dataset(frmOrcamentoAuto.dsaux, "combustivel", "codigo", .Item("CODCOMB", linha).Value)
            ' An empty VALORFIPE cell shows as 0, and confirm writes "" back when the value is 0,
            ' so an empty cell stays empty across an edit.
            calFIPE.Value = IIf(.Item("VALORFIPE", linha).Value = "", 0, .Item("VALORFIPE", linha).Value)
            mskPlaca.Text = .Item("PLACA", linha).Value
            ' Bonus uses its own helper but feeds the combo index the same way as the fuel lookup.
            cmbBonus.SelectedIndex = posiciona_combo_dataset_bonus(frmOrcamentoAuto.dsaux, "bonus", "codigo", .Item("CODBONUS", linha).Value)

        End With

    End Sub

    Private Sub cmdCancela_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancela.Click
        ' Closes without writing to the grid or setting wl_confirma.
        Me.Dispose()
    End Sub

    Private Sub cmdConfirma_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdConfirma.Click
        Dim linha As Integer

        '-----------------------------------------------------------------------------------------------
        'somente alterar se o número do item for diferente de vazio
        '-----------------------------------------------------------------------------------------------
        If txtItem.Text = "" Then
            mensagem("Informe o número do item.")
            Exit Sub
        End If

        ' Scans every grid row except the one being edited, so saving a row with its own unchanged
        ' item number is allowed, while a number already used by another row is rejected.
        For linha = 0 To frmOrcamentoAuto.dbgBens.Rows.Count - 1
            If txtItem.Text = frmOrcamentoAuto.dbgBens.Item("ITEM", linha).Value And Not linha = frmOrcamentoAuto.dbgBens.CurrentRow.Index Then
                mensagem("Já foi utilizado este número de item. Informe outro número.")
                Exit Sub
            End If
        Next

        '-----------------------------------------------------------------------------------------------
        'valida se o ano foi preenchido
        '-----------------------------------------------------------------------------------------------
        If txtAnoFab.Text = "" Then
            mensagem("Informe o ano de fabricação do veículo.")
            Exit Sub
        End If

        '-----------------------------------------------------------------------------------------------
        'valida ano de fabricacao
        '-----------------------------------------------------------------------------------------------
        If Len(txtAnoFab.Text) < 4 Then
            mensagem("Ano de fabricação inválido.")
            Exit Sub
        End If

        '-----------------------------------------------------------------------------------------------
        'valida se o ano foi preenchido
        '-----------------------------------------------------------------------------------------------
        If txtAnoMod.Text = "" Then
            mensagem("Informe o ano de modelo do veículo.")
            Exit Sub
        End If

        '-----------------------------------------------------------------------------------------------
        'valida ano de modelo
        '-----------------------------------------------------------------------------------------------
        If Len(txtAnoMod.Text) < 4 Then
            mensagem("Ano de modelo inválido.")
            Exit Sub
        End If

        '-----------------------------------------------------------------------------------------------
        'valida descrição
        '-----------------------------------------------------------------------------------------------
        If txtVeiculo.Text = "" Then
            mensagem("Informe a descrição do veículo")
            Exit Sub
        End If

        ' Each write targets the current row index again, so the row chosen at load must still be
        ' current. The display cells COMBUSTIVEL and BONUS get the combo text, while CODCOMB and
        ' CODBONUS get the codigo of the dataset row at the combo's SelectedIndex.
        With frmOrcamentoAuto
            .dbgBens.Item("ITEM", .dbgBens.CurrentRow.Index).Value = txtItem.Text
            .dbgBens.Item("ANOFAB", .dbgBens.CurrentRow.Index).Value = txtAnoFab.Text
            .dbgBens.Item("ANOMOD", .dbgBens.CurrentRow.Index).Value = txtAnoMod.Text
            .dbgBens.Item("ZERO", .dbgBens.CurrentRow.Index).Value = IIf(chkZero.Checked, True, False)
            .dbgBens.Item("DESCRICAO", .dbgBens.CurrentRow.Index).Value = txtVeiculo.Text
            .dbgBens.Item("PORTAS", .dbgBens.CurrentRow.Index).Value = txtPortas.Text
            .dbgBens.Item("COMBUSTIVEL", .dbgBens.CurrentRow.Index).Value = cmbCombustivel.Text
            ' A value of 1234.5 is stored as the text "1,234.50" when the culture uses a comma for
            ' grouping and a dot for decimals; 0 is stored as an empty string.
            .dbgBens.Item("VALORFIPE", .dbgBens.CurrentRow.Index).Value = IIf(calFIPE.Value = 0, "", Format(calFIPE.Value, "#,###,##0.00"))
            ' After trimming, a plate mask left with only its "-" literal counts as no plate and
            ' is stored empty.
            .dbgBens.Item("PLACA", .dbgBens.CurrentRow.Index).Value = IIf(Trim(mskPlaca.Text) = "-", "", mskPlaca.Text)
            .dbgBens.Item("BONUS", .dbgBens.CurrentRow.Index).Value = cmbBonus.Text
            ' Both combos need a selection here, because their SelectedIndex is used directly as a
            ' dataset row index.
            .dbgBens.Item("CODBONUS", .dbgBens.CurrentRow.Index).Value = .dsaux.Tables("bonus").Rows(cmbBonus.SelectedIndex).Item("codigo")
            .dbgBens.Item("CODCOMB", .dbgBens.CurrentRow.Index).Value = .dsaux.Tables("combustivel").Rows(cmbCombustivel.SelectedIndex).Item("codigo")
        End With

        ' Shared flag the caller reads to know that the edit was accepted.
        wl_confirma = True

        Me.Dispose()

    End Sub

    ''' <summary>
    ''' Rejects an empty or too-short search text and returns False, putting focus back on the
    ''' description. Otherwise it clears wl_confirma and shows the selector modally, returning
    ''' whatever the selector left in wl_confirma. Closing the selector without setting the flag
    ''' therefore gives False.
    ''' </summary>
    Public Function busca_veiculo() As Boolean

        If Trim(txtVeiculo.Text) = "" Then
            mensagem("Digite parte do nome do modelo de veículo para fazer a busca.")
            txtVeiculo.Focus()
            Return False
        End If

        If Len(Trim(txtVeiculo.Text)) < 3 Then
            mensagem("Digite pelo menos 3 caracteres para fazer a busca do veículo.")
            txtVeiculo.Focus()
            Return False
        End If

        wl_confirma = False
        ' Shared value read by the selector form; its meaning is set there.
        wc_tipoveiculoselecionar = "A"
        frmVeiculosSelecionar.ShowDialog()

        Return wl_confirma
    End Function

    Private Sub cmdBuscaVeiculo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBuscaVeiculo.Click
        ' Only a successful search moves on to the doors field; otherwise focus stays where
        ' busca_veiculo put it.
        If busca_veiculo() Then
            txtPortas.Focus()
        End If
    End Sub

    Private Sub mskPlaca_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles mskPlaca.LostFocus
        ' Plate text is upper-cased whenever the box loses focus, so confirm stores it upper-cased
        ' if the user left the box before confirming.
        mskPlaca.Text = UCase(mskPlaca.Text)
    End Sub

    ''' <summary>
    ''' so_numeros decides whether the key is suppressed, and muda_enter moves to the next field in
    ''' the Enter chain: item, fabrication year, model year, zero check, description, doors, fuel,
    ''' FIPE value, plate, bonus, then confirm.
    ''' </summary>
    Private Sub txtItem_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtItem.KeyPress
        e.Handled = so_numeros(e, txtItem)
        muda_enter(e, txtAnoFab)
    End Sub

    Private Sub txtItem_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtItem.LostFocus
        txtItem.Text = strzero(txtItem.Text, 5)
    End Sub

    Private Sub txtAnofab_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtAnoFab.KeyPress
        e.Handled = so_numeros(e, txtAnoFab)
        muda_enter(e, txtAnoMod)
    End Sub

    Private Sub txtAnoMod_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtAnoMod.KeyPress
        e.Handled = so_numeros(e, txtAnoMod)
        muda_enter(e, chkZero)
    End Sub

    Private Sub chkZero_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles chkZero.KeyPress
        muda_enter(e, txtVeiculo)
    End Sub

    Private Sub txtVeiculo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtVeiculo.KeyPress
        ' On this field Enter runs the search instead of moving on, and it is marked handled so
        ' the key itself goes no further.
        If e.KeyChar = Convert.ToChar(Keys.Enter) Then
            e.Handled = True
            If busca_veiculo() Then
                txtPortas.Focus()
            End If
        End If

    End Sub

    Private Sub txtPortas_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPortas.KeyPress
        e.Handled = so_numeros(e, txtPortas)
        muda_enter(e, cmbCombustivel)
    End Sub

    Private Sub cmbCombustivel_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbCombustivel.KeyPress
        muda_enter(e, calFIPE)
    End Sub

    Private Sub calFIPE_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles calFIPE.KeyPress
        muda_enter(e, mskPlaca)
    End Sub

    Private Sub mskPlaca_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles mskPlaca.KeyPress
        muda_enter(e, cmbBonus)
    End Sub

    Private Sub cmbBonus_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbBonus.KeyPress
        muda_enter(e, cmdConfirma)
    End Sub

    Private Sub cmdAjuda_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAjuda.Click
        ' The form's name is passed to frmHelp through a shared variable, and the help form is
        ' shown without blocking this one.
        wc_formhelp = Me.Name.ToString
        frmHelp.Show()
    End Sub
End Class
