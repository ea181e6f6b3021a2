' Handles the calculation side of the quote form. Cell edits in the deductible, PL and
' payment-form grids are reformatted as amounts. A radio button changes which value the insurer
' captions describe. cmdCalcular turns each selected insurer's value into per-installment amounts
' for every payment form, using interest rows from prod_juros. padrao_obs sets the default ticks
' on the observations. Row i of dbgSel matches column i+2 of dbgFormas, or column i+2 of
' dbgClausulas. Dialogs share module-level variables: callers set wn_/wc_ values and reset
' wl_confirma before ShowDialog, and read the results back only when the dialog leaves wl_confirma
' True.
Imports DevExpress.XtraCharts
Imports System.Data.OleDb
Partial Public Class frmOrcamentoAuto
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Acts only when the clause row is ticked. It passes the clause code and the insurer for that
    ''' column (wn_col - 2) to the dialog, and writes wc_retclausula back into the cell only if the
    ''' dialog confirms. It returns True in every case.
    ''' </summary>
    Public Function possibilidades_clausulas(ByVal wn_col As Integer, ByVal wn_row As Integer)
        If dbgClausulas.Item("CHKCLAUSULA", wn_row).Value = True Then
            wn_pclausula = dsaux.Tables("clausulas").Rows(wn_row)("codigo")
            wn_pseguradora = Val(dbgSel.Item("CODSEGSEL", wn_col - 2).Value)
            ' Reset before the dialog so that a True left over from an earlier dialog does not
            ' write a stale wc_retclausula into the cell.
            wl_confirma = False
            frmPossibilidadeClausula.ShowDialog()
            If wl_confirma = True Then
                dbgClausulas.Item(wn_col, wn_row).Value = wc_retclausula
            End If
        End If
        Return True
    End Function

    Private Sub dbgFranquias_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dbgFranquias.CellEndEdit
        Dim nvalor As Double
        With dbgFranquias
            ' Columns 1 to 6 hold amounts. The parsed value is redisplayed with culture group and
            ' decimal separators, so 1234.5 shows as 1,234.50 under an English culture.
            If e.ColumnIndex >= 1 And e.ColumnIndex <= 6 Then
                ' Double keeps the cents of amounts up to the cap.
                nvalor = numero_grid(.Item(e.ColumnIndex, e.RowIndex).Value, 999999999)
                .Item(e.ColumnIndex, e.RowIndex).Value = Format(nvalor, "###,###,##0.00")
            End If
        End With
        ' With a single item in dbgBens, focus moves to the next visible column so entry runs
        ' across the row. Setting CurrentCell from inside CellEndEdit can throw, and any such
        ' error is ignored.
        If dbgBens.Rows.Count = 1 Then
            If dbgFranquias.Columns(e.ColumnIndex + 1).Visible = True Then
                Try
                    dbgFranquias.CurrentCell = dbgFranquias.Item(e.ColumnIndex + 1, e.RowIndex)
                Catch ex As Exception

                End Try
            End If
        End If
    End Sub

    Private Sub dbgPL_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dbgPL.CellEndEdit
        Dim nvalor As Double
        With dbgPL
            ' Same amount handling and column advance as the deductible grid, applied to the PL
            ' grid.
            If e.ColumnIndex >= 1 And e.ColumnIndex <= 6 Then
                nvalor = numero_grid(.Item(e.ColumnIndex, e.RowIndex).Value, 999999999)
                .Item(e.ColumnIndex, e.RowIndex).Value = Format(nvalor, "###,###,##0.00")
            End If
        End With
        If dbgBens.Rows.Count = 1 Then
            If dbgPL.Columns(e.ColumnIndex + 1).Visible = True Then
                Try
                    dbgPL.CurrentCell = dbgPL.Item(e.ColumnIndex + 1, e.RowIndex)
                Catch ex As Exception

                End Try
            End If
        End If
    End Sub

    Private Sub dbgFormas_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dbgFormas.CellEndEdit
        Dim nvalor As Double
        With dbgFormas
            ' Here the amount columns are 2 to 7, which are the six insurer columns matching the
            ' iseg + 2 offset that cmdCalcular writes to. Focus does not advance after an edit.
            If e.ColumnIndex >= 2 And e.ColumnIndex <= 7 Then
                nvalor = numero_grid(.Item(e.ColumnIndex, e.RowIndex).Value, 999999999)
                .Item(e.ColumnIndex, e.RowIndex).Value = Format(nvalor, "###,###,##0.00")
            End If
        End With
    End Sub

    Private Sub optCalcAvista_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optCalcAvista.CheckedChanged
        ' The six captions say which kind of value is typed for each insurer. cmdCalcular reads
        ' VALORCALCULO as a net premium when optCalcPl is checked, and as a cash value otherwise.
        If optCalcAvista.Checked Then
            lblVlSeg1.Text = "Valor a Vista"
            lblVlSeg2.Text = "Valor a Vista"
            lblVlSeg3.Text = "Valor a Vista"
            lblVlSeg4.Text = "Valor a Vista"
            lblVlSeg5.Text = "Valor a Vista"
            lblVlSeg6.Text = "Valor a Vista"
        Else
            lblVlSeg1.Text = "Prêmio Líquido"
            lblVlSeg2.Text = "Prêmio Líquido"
            lblVlSeg3.Text = "Prêmio Líquido"
            lblVlSeg4.Text = "Prêmio Líquido"
            lblVlSeg5.Text = "Prêmio Líquido"
            lblVlSeg6.Text = "Prêmio Líquido"
        End If
    End Sub

    Private Sub cmdCalcular_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCalcular.Click
        Dim cmd As OleDbCommand
        Dim wd_formapag As String
        Dim cp_juros As OleDbDataAdapter
        Dim ds_juros As DataSet
        Dim nvllinha As Single
        Dim nValorLinha As Single
        Dim iseg As Integer
        Dim iparc As Integer
        Dim icont As Integer
        Dim jcont As Integer

        Dim n_iof As Single

        ' IOF multiplier, for example PORIOF 7 gives 1.07. Values are multiplied by it to add IOF
        ' and divided by it to remove IOF.
        n_iof = 1 + stRamo.PORIOF / 100

        ds_juros = New DataSet

        cmd = New OleDbCommand
        cmd.Connection = cn
        ' One command serves every insurer; only the product parameter changes. The order by
        ' codigo decides which row wins when a payment form has more than one interest row.
        cmd.CommandText = "select codformapag,juros,juros2,existe from prod_juros where produto=@pproduto order by codigo"
        cmd.Parameters.Add("pproduto", OleDbType.Integer)

        ' The connection stays open for the whole loop and is closed in Finally even if a query or
        ' a conversion throws.
        cn.Open()
        Try


            For iseg = 0 To dbgSel.RowCount - 1
                ' Only insurers that have parameters, use standard installments ("N") and have a
                ' nonzero value are computed. Other columns are left as they are; "D" columns are
                ' edited through frmParcelasDiferentes.
                If dbgSel.Item("TEMPARAMETRO", iseg).Value = "S" And dbgSel.Item("TIPOPARCELAUSADO", iseg).Value = "N" And valor(dbgSel.Item("VALORCALCULO", iseg).Value) <> 0 Then
                    cmd.Parameters("pproduto").Value = Val(dbgSel.Item("CODPROSEL", iseg).Value)
                    ' Cleared before Fill so that interest rows from the previous insurer's
                    ' product do not pile up in Tables(0).
                    ds_juros.Clear()
                    cp_juros = New OleDbDataAdapter(cmd)
                    cp_juros.Fill(ds_juros)


                    wd_formapag = "Z"
                    iparc = 0
                    For icont = 0 To dsaux.Tables("formas").Rows.Count - 1
                        'para cada parcela da primeira via
                        nvllinha = 0
                        ' "Z" means no interest row exists for this payment form, so no interest
                        ' applies. "N" means the product does not offer the form and the cell is
                        ' blanked. "C" means a rate was found, taken from juros or juros2
                        ' depending on METODO.
                        wd_formapag = "Z"
                        For jcont = 0 To ds_juros.Tables(0).Rows.Count - 1
                            If ds_juros.Tables(0).Rows(jcont).Item("codformapag") = dsaux.Tables("formas").Rows(icont).Item("codigo") Then
                                If ds_juros.Tables(0).Rows(jcont).Item("existe") = "N" Then
                                    wd_formapag = "N"
                                Else
                                    wd_formapag = "C"
                                    If Val(dbgSel.Item("METODO", iseg).Value) = 1 Then
                                        nvllinha = ds_juros.Tables(0).Rows(jcont).Item("juros")
                                    Else
                                        nvllinha = ds_juros.Tables(0).Rows(jcont).Item("juros2")
                                    End If
                                End If
                                ' The first matching row wins.
                                Exit For
                            End If
                        Next
                        Select Case wd_formapag
                            Case "C"

                                ' This yields the net premium. A cash value has IOF divided out
                                ' and VALORCA subtracted.
                                If optCalcPl.Checked = True Then
                                    nValorLinha = valor(dbgSel.Item("VALORCALCULO", iseg).Value)
                                Else
                                    nValorLinha = (valor(dbgSel.Item("VALORCALCULO", iseg).Value) / n_iof) - valor(dbgSel.Item("VALORCA", iseg).Value)
                                End If

                                ' Method 1 charges interest on the net premium only, then adds
                                ' VALORCA and IOF. Net 1000, VALORCA 50, rate 10 and IOF 1.07 give
                                ' (1000+100+50)*1.07 = 1230.50. The other method charges interest
                                ' on net plus VALORCA: (1050+105)*1.07 = 1235.85.
                                If Val(dbgSel.Item("METODO", iseg).Value) = 1 Then
                                    nValorLinha = nValorLinha + (nValorLinha * nvllinha) / 100
                                    nValorLinha = nValorLinha + valor(dbgSel.Item("VALORCA", iseg).Value)
                                    nValorLinha = nValorLinha * n_iof
                                Else
                                    nValorLinha = nValorLinha + valor(dbgSel.Item("VALORCA", iseg).Value) + ((nValorLinha + valor(dbgSel.Item("VALORCA", iseg).Value)) * nvllinha) / 100
                                    nValorLinha = nValorLinha * n_iof
                                End If
                                ' The total is split by the form's QTD, so 1230.50 over 5
                                ' installments shows 246.10. iparc advances with icont, so grid
                                ' row, formas row and QTD refer to the same payment form.
                                dbgFormas.Item(iseg + 2, iparc).Value = Format(nValorLinha / dsaux.Tables("formas").Rows(iparc).Item("QTD"), "###,###,##0.00")
                            Case "Z"
                                If optCalcPl.Checked = True Then
                                    ' Without interest, a net premium only needs VALORCA and IOF
                                    ' added, while a cash value is already the total.
                                    nValorLinha = ((valor(dbgSel.Item("VALORCALCULO", iseg).Value) + valor(dbgSel.Item("VALORCA", iseg).Value))) * n_iof
                                Else
                                    nValorLinha = valor(dbgSel.Item("VALORCALCULO", iseg).Value)
                                End If
                                dbgFormas.Item(iseg + 2, iparc).Value = Format(nValorLinha / dsaux.Tables("formas").Rows(iparc).Item("QTD"), "###,###,##0.00")
                            Case "N"
                                dbgFormas.Item(iseg + 2, iparc).Value = ""
                        End Select
                        iparc = iparc + 1
                    Next
                End If
            Next
        Finally
            cn.Close()
        End Try

    End Sub

    Private Sub cmdParcelasDiferentes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdParcelasDiferentes.Click
        wl_confirma = False
        ' "A" is handed to the installment setup dialog through shared state. After confirmation,
        ' the locked columns and the calculation fields are refreshed to match the new setup.
        wc_tiporamoparcelavariavel = "A"
        frmConfigParcelas.ShowDialog()
        If wl_confirma Then
            bloqueia_colunas_parcelas()
            campos_calculo()
        End If
    End Sub

    Private Sub cmdMarcaTodas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMarcaTodas.Click
        Dim i As Integer
        For i = 0 To dbgFormas.RowCount - 1


            ' Ticks every payment form; the button below clears them all.
            dbgFormas.Item("CHKFORMA", i).Value = True


        Next

    End Sub

    Private Sub cmdDesmarcaTodas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDesmarcaTodas.Click

        Dim i As Integer
        For i = 0 To dbgFormas.RowCount - 1

            dbgFormas.Item("CHKFORMA", i).Value = False

        Next

    End Sub

    Private Sub dbgFormas_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dbgFormas.CellClick
        If e.ColumnIndex >= 2 And e.ColumnIndex <= 7 Then
            ' Header clicks (RowIndex -1) are skipped. Column minus 2 gives the matching dbgSel
            ' row, and only "D" insurers open the differing-installments dialog.
            If e.RowIndex >= 0 Then
                If dbgSel.Item("TIPOPARCELAUSADO", e.ColumnIndex - 2).Value = "D" Then
                    frmParcelasDiferentes.ShowDialog()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Sets each observation's tick from padraoexibe: "S" ticks it, "N" clears it, and "D" ticks it
    ''' only if some selected insurer has a detobservacoes row for that observation. Other values
    ''' leave the tick untouched. dbgObs rows are read by index against the dsaux "obs" table. cn is
    ''' never opened here, so it must already be open.
    ''' </summary>
    Public Function padrao_obs()
        Dim cmd As New OleDbCommand
        Dim dr As OleDbDataReader
        Dim ii As Integer
        Dim jj As Byte
        Dim wd_paradrao As Object
        cmd.CommandText = "select codobs from detobservacoes where codobs=@pcodobs and codseguradora=@pcodseguradora"
        cmd.Connection = cn
        cmd.Parameters.Add("pcodobs", OleDbType.Integer)
        cmd.Parameters.Add("pcodseguradora", OleDbType.Integer)
        For ii = 0 To dbgObs.Rows.Count - 1
            wd_paradrao = dsaux.Tables("obs").Rows(ii).Item("padraoexibe")
            If wd_paradrao = "S" Then
                dbgObs.Item("CHKOBS", ii).Value = True
            ElseIf wd_paradrao = "N" Then
                dbgObs.Item("CHKOBS", ii).Value = False
            ElseIf wd_paradrao = "D" Then
                'somente as que estão nas seguradoras selecionadas
                If dbgSel.RowCount = 0 Then
                    dbgObs.Item("CHKOBS", ii).Value = False
                Else
                    ' Starts unticked; any insurer with a matching row turns it on, and later
                    ' misses do not clear it.
                    dbgObs.Item("CHKOBS", ii).Value = False
                    cmd.Parameters("pcodobs").Value = dsaux.Tables("obs").Rows(ii).Item("codobs")

                    For jj = 0 To dbgSel.RowCount - 1
                        cmd.Parameters("pcodseguradora").Value = Convert.ToInt32(Val(dbgSel.Item("CODSEGSEL", jj).Value))
                        dr = cmd.ExecuteReader
                        If dr.Read Then
                            dbgObs.Item("CHKOBS", ii).Value = True
                        End If
                        ' Closed before the next ExecuteReader, because an OleDbConnection allows
                        ' only one open reader at a time.
                        dr.Close()
                    Next
                End If
            End If
        Next
        Return True

    End Function

    Private Sub cmdFlexObs_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdFlexObs.Click
        ' Toggles wrapping so that long observation texts either show in full over several lines
        ' or stay on one line.
        If dbgObs.RowsDefaultCellStyle.WrapMode = DataGridViewTriState.True Then
            dbgObs.RowsDefaultCellStyle.WrapMode = DataGridViewTriState.False
        Else
            dbgObs.RowsDefaultCellStyle.WrapMode = DataGridViewTriState.True
        End If
    End Sub


End Class
