' Fills the quote form's payment-plan grid with instalment values for each selected insurer, and
' sets the related labels, checkboxes and observation ticks. cmdCalcular_Click walks the rows of
' dbgSel, loads that product's interest rows from prod_juros, and writes one value per row of the
' "formas" table into dbgFormas. Row lc of dbgSel maps to column lc + 2 of dbgFormas, and
' dbgFormas_CellClick uses the same offset. The calculation opens and closes the shared connection
' cn itself, while padrao_obs runs its reader on cn without opening it, so cn must already be open
' when padrao_obs is called.
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraPrinting.BarCode
Imports DevExpress.XtraCharts.Native
Imports DevExpress.Utils
Imports DevExpress.XtraCharts


Partial Public Class frmOrcamentoPessoas
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Renames all six value captions to match the input mode: a cash price or a net premium.
    ''' </summary>
    Private Sub optCalcAvista_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optCalcAvista.CheckedChanged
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
        Dim lc, lcic1 As Integer
        Dim lc1 As Integer
        Dim ldsf1, ldsf2 As DataSet
        Dim ldact, ldacf, ldacf2 As OleDb.OleDbDataAdapter
        Dim lcomc As OleDb.OleDbCommand
        Dim lvalormeta, lvaloraux, lFator, lIOF As Single
        Dim lflag As String
        Dim lvalor As Single
        Dim ljuros As Single


        ' Turns the IOF percentage into a multiplier, so 7.38 gives 1.0738; values are multiplied
        ' by it to add IOF and divided by it to remove IOF.
        lIOF = 1 + (stRamo.PORIOF / 100)

        ldsf2 = New DataSet
        lcomc = New OleDb.OleDbCommand

        lcomc.Connection = cn
        ' The rows are ordered by codigo, so if a payment form appears more than once, the inner
        ' loop uses the first match.
        lcomc.CommandText = "select codformapag,juros,juros2,existe from prod_juros where produto=@pproduto order by codigo"
        lcomc.Parameters.Add("pproduto", OleDb.OleDbType.Integer)

        ' One open covers every row; the Finally block closes cn even if a fill or a format
        ' throws.
        cn.Open()
        Try

            For lc = 0 To dbgSel.RowCount - 1
                ' Only rows with parameters, fixed instalments ("N") and a non-zero value are
                ' calculated; the dbgFormas columns of other rows are left as they were.
                If dbgSel.Item("TEMPARAMETRO", lc).Value = "S" And dbgSel.Item("TIPOPARCELAUSADO", lc).Value = "N" And valor(dbgSel.Item("VALORCALCULO", lc).Value) <> 0 Then

                    lcomc.Parameters("pproduto").Value = Val(dbgSel.Item("CODPROSEL", lc).Value)
                    ' The DataSet is reused, and Fill appends rows, so it is emptied first to keep
                    ' one product's rates out of the next product's lookup.
                    ldsf2.Clear()
                    ldacf2 = New OleDb.OleDbDataAdapter(lcomc)
                    ldacf2.Fill(ldsf2)
                    lflag = "Z"
                    lcic1 = 0
                    'loop geral para todas as formas de parcelas
                    For lcic1 = 0 To dsaux.Tables("formas").Rows.Count - 1
                        ' The rate and flag are reset for each form so a previous form's match
                        ' does not carry over.
                        ljuros = 0
                        lflag = "Z"
                        'loop para verificação do juros
                        For lc1 = 0 To ldsf2.Tables(0).Rows.Count - 1
                            ' Flag meanings: "Z" means no interest row for this form, "N" means
                            ' the form is not offered, and "C" means a rate applies (juros when
                            ' METODO is 1, otherwise juros2).
                            If ldsf2.Tables(0).Rows(lc1).Item("codformapag") = dsaux.Tables("formas").Rows(lcic1).Item("codigo") Then
                                If ldsf2.Tables(0).Rows(lc1).Item("existe") = "N" Then
                                    lflag = "N"
                                    Exit For
                                Else
                                    lflag = "C"
                                    If Val(dbgSel.Item("METODO", lc).Value) = 1 Then
                                        ljuros = ldsf2.Tables(0).Rows(lc1).Item("juros")
                                    Else
                                        ljuros = ldsf2.Tables(0).Rows(lc1).Item("juros2")
                                    End If
                                    Exit For
                                End If
                            End If
                        Next

                        Select Case lflag
                            Case "C"
                                ' With optCalcPl the entered value is already the net premium;
                                ' otherwise the IOF is removed from the cash value and VALORCA is
                                ' subtracted to get back to it.
                                If optCalcPl.Checked Then
                                    lvalormeta = valor(dbgSel.Item("VALORCALCULO", lc).Value)
                                Else
                                    lvalormeta = valor(dbgSel.Item("VALORCALCULO", lc).Value) / lIOF - valor(dbgSel.Item("VALORCA", lc).Value)
                                End If

                                If Val(dbgSel.Item("METODO", lc).Value) = 1 Then
                                    ' Example for METODO 1: net 1000, juros 10, VALORCA 50, IOF
                                    ' 1.0738 gives 1100, then 1150, then 1234.87. Interest here
                                    ' applies to the net premium only.
                                    lvalormeta += lvalormeta * ljuros / 100

                                    lvalormeta += valor(dbgSel.Item("VALORCA", lc).Value)
                                    lvalormeta = lvalormeta * lIOF
                                Else
                                    ' Other methods charge interest on the net premium plus
                                    ' VALORCA: (1000 + 50) * 1.10 = 1155, then times 1.0738 gives
                                    ' 1240.24.
                                    lvalormeta = lvalormeta + valor(dbgSel.Item("VALORCA", lc).Value) + ((lvalormeta + dbgSel.Item("VALORCA", lc).Value) * ljuros) / 100
                                    lvalormeta = lvalormeta * lIOF
                                End If


                                ' The total is split by the form's instalment count QTD, so
                                ' 1234.87 over 4 shows 308.72, with two decimals and thousand
                                ' grouping.
                                dbgFormas.Item(lc + 2, lcic1).Value = Format(lvalormeta / dsaux.Tables("formas").Rows(lcic1).Item("QTD"), "###,###,##0.00")

                            Case "Z"

                                ' Without an interest row, forms marked pessoas "S" stay blank;
                                ' other forms get the interest-free total, which is built up from
                                ' the net premium or taken directly as the cash value.
                                If dsaux.Tables("formas").Rows(lcic1).Item("pessoas") <> "S" Then
                                    If optCalcPl.Checked Then
                                        lvalormeta = (valor(dbgSel.Item("VALORCALCULO", lc).Value) + valor(dbgSel.Item("VALORCA", lc).Value)) * lIOF
                                    Else
                                        lvalormeta = valor(dbgSel.Item("VALORCALCULO", lc).Value)
                                    End If
                                    dbgFormas.Item(lc + 2, lcic1).Value = Format(lvalormeta / dsaux.Tables("formas").Rows(lcic1).Item("QTD"), "###,###,##0.00")
                                Else
                                    dbgFormas.Item(lc + 2, lcic1).Value = ""
                                End If

                            Case "N"
                                dbgFormas.Item(lc + 2, lcic1).Value = ""

                        End Select

                    Next

                End If
            Next


        Finally
            cn.Close()
        End Try
    End Sub

    Private Sub cmdParcelasDiferentes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdParcelasDiferentes.Click
        ' The flag is cleared before the dialog so that only a confirmation inside
        ' frmConfigParcelas sets it; the columns and calculation fields are then refreshed.
        wl_confirma = False
        wc_tiporamoparcelavariavel = "P"
        frmConfigParcelas.ShowDialog()
        If wl_confirma Then
            bloqueia_colunas_parcelas()
            campos_calculo()
        End If
    End Sub

    Private Sub cmdMarcaTodas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMarcaTodas.Click
        Dim lc As Integer

        ' Ticks the CHKFORMA box on every payment-form row.
        For lc = 0 To dbgFormas.RowCount - 1

            dbgFormas.Item("CHKFORMA", lc).Value = True
        Next
    End Sub

    Private Sub cmdDesmarcaTodas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDesmarcaTodas.Click
        Dim lc As Integer

        ' Clears the CHKFORMA box on every payment-form row.
        For lc = 0 To dbgFormas.RowCount - 1

            dbgFormas.Item("CHKFORMA", lc).Value = False
        Next
    End Sub

    Private Sub dbgFormas_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dbgFormas.CellClick

        ' Value columns 2 to 7 map to dbgSel rows 0 to 5; the detail dialog opens only when that
        ' insurer uses varying instalments ("D").
        If e.ColumnIndex >= 2 And e.ColumnIndex <= 7 And e.RowIndex >= 0 Then
            If dbgSel.Item("TIPOPARCELAUSADO", e.ColumnIndex - 2).Value = "D" Then
                frmParcelasDiferentes.ShowDialog()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Presets each observation's tick from its padraoexibe value: "S" ticks it, "N" clears it, and
    ''' "D" ticks it only if at least one selected insurer has that observation in detobservacoes.
    ''' dbgObs rows are matched to dsaux "obs" rows by index, and the function always returns True.
    ''' </summary>
    Public Function padrao_obs()
        Dim leitor As OleDb.OleDbDataReader
        Dim lcomando As OleDb.OleDbCommand
        Dim lc As Integer
        ' As a Byte, lc2 can only count up to 255, so a larger dbgSel row count would overflow the
        ' loop.
        Dim lc2 As Byte

        lcomando = New OleDb.OleDbCommand

        lcomando.CommandText = "select codobs from detobservacoes where codobs=@pcodobs and codseguradora=@pcodseguradora"
        lcomando.Connection = cn

        lcomando.Parameters.Add("pcodobs", OleDb.OleDbType.Integer)
        lcomando.Parameters.Add("pcodseguradora", OleDb.OleDbType.Integer)

        For lc = 0 To dbgObs.Rows.Count - 1
            Select Case dsaux.Tables("obs").Rows(lc).Item("padraoexibe")
                Case "S"
                    dbgObs.Item("CHKOBS", lc).Value = True
                Case "N"
                    dbgObs.Item("CHKOBS", lc).Value = False
                Case "D"
                    ' An empty dbgSel leaves "D" observations unticked without any query.
                    If dbgSel.RowCount = 0 Then
                        dbgObs.Item("CHKOBS", lc).Value = False
                    Else
                        dbgObs.Item("CHKOBS", lc).Value = False
                        lcomando.Parameters("pcodobs").Value = dsaux.Tables("obs").Rows(lc).Item("codobs")
                        'passa por todas as seguradoras
                        For lc2 = 0 To dbgSel.RowCount - 1
                            lcomando.Parameters("pcodseguradora").Value = Convert.ToInt32(Val(dbgSel.Item("CODSEGSEL", lc2).Value))
                            leitor = lcomando.ExecuteReader

                            ' Any single matching insurer is enough to tick the observation.
                            If leitor.Read Then
                                dbgObs.Item("CHKOBS", lc).Value = True
                            End If

                            ' Each reader is closed before the next ExecuteReader call on the same
                            ' connection.
                            leitor.Close()
                        Next
                    End If

            End Select
        Next

        padrao_obs = True
    End Function

    Private Sub cmdFlexObs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFlexObs.Click
        ' Toggles text wrapping in the observations grid on each click.
        If dbgObs.RowsDefaultCellStyle.WrapMode = DataGridViewTriState.True Then
            dbgObs.RowsDefaultCellStyle.WrapMode = DataGridViewTriState.False
        Else
            dbgObs.RowsDefaultCellStyle.WrapMode = DataGridViewTriState.True
        End If
    End Sub
End Class
