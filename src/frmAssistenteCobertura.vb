''' <summary>
''' Lets the user pick coverages for the current row of one of four quote forms, chosen by
''' wn_tipoorcamento (1 to 4). Load takes that form's "coberturas" table and fills the grid from it.
''' Cell edits reformat the amount column. Confirm joins the checked rows into one text, writes it
''' back to the calling form's coverage grid and closes this form. Cancel closes without writing
''' anything back.
''' </summary>
Public Class frmAssistenteCobertura
    ''' <summary>
    ''' Last row index of dsAuxAssistente. For an empty table it is -1, so the fill loop adds no
    ''' rows.
    ''' </summary>
    Dim wn_limite As Integer
    ''' <summary>
    ''' The calling form's "coberturas" table, used directly rather than copied. Rows are read by
    ''' position, matching the index that each grid row keeps in its Tag.
    ''' </summary>
    Dim dsAuxAssistente As DataTable
    Private Sub frmAssistenteCobertura_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Select Case wn_tipoorcamento
            Case 1
                wn_limite = (frmOrcamentoAuto.dsaux.Tables.Item("coberturas").Rows.Count - 1)
                dsAuxAssistente = frmOrcamentoAuto.dsaux.Tables.Item("coberturas")
            Case 2
                wn_limite = (frmOrcamentoRE.dsaux.Tables.Item("coberturas").Rows.Count - 1)
                dsAuxAssistente = frmOrcamentoRE.dsaux.Tables.Item("coberturas")
            Case 3
                wn_limite = (frmOrcamentoPessoas.dsaux.Tables.Item("coberturas").Rows.Count - 1)
                dsAuxAssistente = frmOrcamentoPessoas.dsaux.Tables.Item("coberturas")
            Case 4
                wn_limite = (frmOrcamentoSaude.dsaux.Tables.Item("coberturas").Rows.Count - 1)
                dsAuxAssistente = frmOrcamentoSaude.dsaux.Tables.Item("coberturas")
        End Select
        carrega_coberturas()
    End Sub
    ''' <summary>
    ''' Rebuilds the grid with one row per table row, in table order. The box is ticked when
    ''' padraoexibe is "S". It always returns True.
    ''' </summary>
    Function carrega_coberturas()
        Dim rsTmp As DataRow
        Dim wi_cont As Integer
        dbgCoberturas.Rows.Clear()
        For wi_cont = 0 To wn_limite
            rsTmp = dsAuxAssistente.Rows(wi_cont)
            dbgCoberturas.Rows.Add()
            dbgCoberturas.Rows(dbgCoberturas.Rows.Count - 1).Tag = wi_cont
            dbgCoberturas.Item("CHKCOBERTURA", dbgCoberturas.Rows.Count - 1).Value = IIf(rsTmp("padraoexibe") = "S", True, False)
            dbgCoberturas.Item("DESCRCOBERTURA", dbgCoberturas.Rows.Count - 1).Value = rsTmp("descricao")
            ' Only rows whose situacao is "N" get the grouped two-decimal mask. Val reads the
            ' leading number, so padrao "1500" shows as 1,500.00 under en-US formatting. Other
            ' rows show padrao as stored.
            If rsTmp("situacao") = "N" Then
                dbgCoberturas.Item(2, dbgCoberturas.Rows.Count - 1).Value = Format(Val(rsTmp("padrao")), "###,###,##0.00")
            Else
                dbgCoberturas.Item(2, dbgCoberturas.Rows.Count - 1).Value = rsTmp("padrao")
            End If
            rsTmp = Nothing
        Next
        Return True
    End Function

    Private Sub cmdCancela_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancela.Click
        Me.Dispose()
    End Sub

    Private Sub dbgCoberturas_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dbgCoberturas.CellEndEdit
        With dbgCoberturas
            ' Each grid row's Tag holds the index of its table row, set by carrega_coberturas,
            ' so the grid row is read against the matching table row in any sort order.
            If e.ColumnIndex = 2 AndAlso dsAuxAssistente.Rows(CInt(.Rows(e.RowIndex).Tag)).Item("situacao") = "N" Then
                Dim wf_valor As Double '*--| Atribui um valor numérico retornado do grid a um valor double...
                wf_valor = numero_grid(.Item(e.ColumnIndex, e.RowIndex).Value, 999999999)
                .Item(e.ColumnIndex, e.RowIndex).Value = Format(wf_valor, "###,###,##0.00")
            End If
        End With
    End Sub

    Private Sub cmdConfirma_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdConfirma.Click
        '*--| Captura todos os itens selecionados e os concatena em uma String 'limpa'..
        Dim wc_descrcobert As String = "" '*--| Valor de retorno
        Dim wn_contador As Integer
        With dbgCoberturas
            For wn_contador = 0 To (.Rows.Count - 1)
                If .Item("CHKCOBERTURA", wn_contador).Value = True Then
                    If wc_descrcobert <> "" Then
                        wc_descrcobert = wc_descrcobert & " | "
                    End If
                    '*--| Inclui descrição com valor..
                    wc_descrcobert = wc_descrcobert & .Item("DESCRCOBERTURA", wn_contador).Value & ": "
                    wc_descrcobert = wc_descrcobert & .Item("COL1", wn_contador).Value
                End If
            Next
        End With
        ' Only the first 1000 characters are stored. The text goes into the calling form's grid
        ' row that is current, so that grid needs a current row when Confirm is clicked.
        Select Case wn_tipoorcamento
            Case 1
                frmOrcamentoAuto.dbgCoberturasItem.Item("DESCRITEMCOBERTURA", frmOrcamentoAuto.dbgCoberturasItem.CurrentRow.Index).Value = Mid(wc_descrcobert, 1, 1000)
            Case 2
                frmOrcamentoRE.dbgCoberturasItem.Item("DESCRITEMCOBERTURA", frmOrcamentoRE.dbgCoberturasItem.CurrentRow.Index).Value = Mid(wc_descrcobert, 1, 1000)
            Case 3
                frmOrcamentoPessoas.dbgCoberturasItem.Item("DESCRITEMCOBERTURA", frmOrcamentoPessoas.dbgCoberturasItem.CurrentRow.Index).Value = Mid(wc_descrcobert, 1, 1000)
            Case 4
                frmOrcamentoSaude.dbgCoberturasItem.Item("DESCRITEMCOBERTURA", frmOrcamentoSaude.dbgCoberturasItem.CurrentRow.Index).Value = Mid(wc_descrcobert, 1, 1000)
        End Select
        Me.Dispose()
    End Sub

    Private Sub cmdAjuda_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAjuda.Click
        ' The form name goes into wc_formhelp before frmHelp is shown.
        wc_formhelp = Me.Name.ToString
        frmHelp.Show()
    End Sub
End Class
