''' <summary>
''' Edits the current cell of the payment-forms grid on the quote form that wn_tipoorcamento
''' selects. Load stores that grid in grade and the row's installment count in wn_qtd, then fills
''' the two amounts from the cell text. Confirm writes them back to the same cell, so both buttons
''' rely on Load having run first.
''' </summary>
Public Class frmParcelasDiferentes
    Dim grade As DataGridView
    Dim wn_qtd As Integer

    Private Sub frmParcelasDiferentes_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim formas As DataTable

        ' A célula editada é a célula atual da grade de formas de pagamento do orçamento que chamou.
        Select Case wn_tipoorcamento
            Case 1
                grade = frmOrcamentoAuto.dbgFormas
                formas = frmOrcamentoAuto.dsaux.Tables("formas")
            Case 2
                grade = frmOrcamentoRE.dbgFormas
                formas = frmOrcamentoRE.dsaux.Tables("formas")
            Case Else
                grade = frmOrcamentoPessoas.dbgFormas
                formas = frmOrcamentoPessoas.dsaux.Tables("formas")
        End Select

        ' The formas row is read at the grid's row index, so grid rows and formas rows must be in
        ' the same order.
        wn_qtd = formas.Rows(grade.CurrentCell.RowIndex)("qtd")
        lblForma.Text = grade.Item("DESCRFORMA", grade.CurrentCell.RowIndex).Value

        ' Appending "" turns Nothing or DBNull into text, and a blank cell leaves both amounts at
        ' their designer values.
        If Trim(grade.CurrentCell.Value & "") <> "" Then
            calPrimeira.Value = valor(primeiro_Valor(grade.CurrentCell.Value))
            calDemais.Value = valor(segundo_Valor(grade.CurrentCell.Value))
        End If

        ' Pagamento em uma parcela só tem o primeiro valor.
        calDemais.Enabled = (wn_qtd <> 1)
    End Sub

    Private Sub cmdConfirma_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdConfirma.Click
        If wn_qtd = 1 Then
            grade.CurrentCell.Value = Format(calPrimeira.Value, "###,###,##0.00")
        Else
            ' With two or more installments the cell holds "first | others": 100 and 95.5 become
            ' "100.00 | 95.50", with separators taken from the current culture. This is the text
            ' Load reads back.
            grade.CurrentCell.Value = Format(calPrimeira.Value, "###,###,##0.00") & " | " & Format(calDemais.Value, "###,###,##0.00")
        End If

        Me.Dispose()
    End Sub

    Private Sub cmdCancela_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancela.Click
        Me.Dispose()
    End Sub

    Private Sub calPrimeira_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles calPrimeira.KeyPress
        e.Handled = teclas_campo_numerico(e)
        ' On a single-installment form calDemais is disabled, so Enter is sent on to cmdConfirma
        ' instead.
        muda_enter(e, IIf(calDemais.Enabled, calDemais, cmdConfirma))
    End Sub

    Private Sub calDemais_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles calDemais.KeyPress
        e.Handled = teclas_campo_numerico(e)
        muda_enter(e, cmdConfirma)
    End Sub

    Private Sub cmdAjuda_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdAjuda.Click
        wc_formhelp = Me.Name.ToString
        frmHelp.Show()
    End Sub

End Class
