''' <summary>
''' Shows one read-only row for each plan selected in frmOrcamentoSaude, with the plan's total and
''' its average per life. Everything is read from that form at load: dbgSel gives the names,
''' soma_total the totals and dbgFormas's row count the divisor. That form must therefore already be
''' filled.
''' </summary>
Public Class frmTotalMediaSaude

    Private Sub frmTotalMediaSaude_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim j As Integer
        Dim ww_total As Single

        dbgTotal.Columns.Add("PLANO", "Seguradora / Plano")
        dbgTotal.Columns.Add("TOTAL", "Total")
        dbgTotal.Columns.Add("MEDIA", "Média")
        dbgTotal.Columns("PLANO").Width = 190
        dbgTotal.Columns("TOTAL").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        dbgTotal.Columns("MEDIA").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        dbgTotal.RowHeadersVisible = False

        ' Cada plano escolhido é a coluna j + 2 da grade de preços por vida; a média divide o total pelo número de vidas.
        With frmOrcamentoSaude
            For j = 0 To .dbgSel.RowCount - 1
                ww_total = .soma_total(j + 2)
                ' Rows are added in step with j, so row j always describes plan j.
                dbgTotal.Rows.Add()
                dbgTotal.Item("PLANO", j).Value = .dbgSel.Item("SEGURADORASEL", j).Value & " - " & .dbgSel.Item("PRODUTOSEL", j).Value
                dbgTotal.Item("TOTAL", j).Value = Format(ww_total, "###,###,##0.00")
                ' Example: a total of 1200.00 over 3 lives gives 400.00. With no rows in
                ' dbgFormas, the Single division yields Infinity or NaN instead of an error.
                dbgTotal.Item("MEDIA", j).Value = Format(ww_total / .dbgFormas.Rows.Count, "###,###,##0.00")
            Next
        End With

        trava_grid(dbgTotal)
    End Sub

    Private Sub cmdSair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSair.Click
        Me.Dispose()
    End Sub

    Private Sub cmdAjuda_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdAjuda.Click
        wc_formhelp = Me.Name.ToString
        frmHelp.Show()
    End Sub

End Class
