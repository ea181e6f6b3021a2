' Computes and shows the per-installment value of each payment form for each selected insurance
' product, and handles the form's label, checkbox and observation-default helpers. Rows of dbgSel
' are products. Their values are combined with interest rates from prod_juros and a rate from
' stRamo to fill dbgFormas. Columns 2 through 7 of dbgFormas match dbgSel rows 0 through 5, and
' its rows follow the "formas" table in dsaux. cmdCalcular_Click opens and closes the shared
' connection cn itself, but padrao_obs needs it already open. Option Strict Off lets grid cell
' values be compared with strings and used as numbers through late binding.
Option Strict Off
Imports System.Data.OleDb
Imports PrisaTec.Rotinas
Imports PrisaTec.VariaveisPublicas

Partial Public Class frmOrcamentoRE
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Switches all six value captions between cash value and net premium, matching the basis
    ''' cmdCalcular_Click assumes for VALORCALCULO.
    ''' </summary>
    Private Sub optCalcAvista_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optCalcAvista.CheckedChanged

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

    ''' <summary>
    ''' For each eligible product, finds its interest rate per payment form, computes the total, and
    ''' writes the total divided by the form's installment count into dbgFormas.
    ''' </summary>
    Private Sub cmdCalcular_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCalcular.Click
        Dim cmd As OleDbCommand
        Dim ds As DataSet
        Dim da As OleDbDataAdapter
        Dim wv_vlformapag, fator, vlprjuros As Single
        Dim wc_seg_parc As String
        Dim i, j, k, m As Integer

        ' Multiplier applied to totals; a PORIOF of 7.38 gives 1.0738.
        fator = 1 + (stRamo.PORIOF / 100)
        ds = New DataSet
        cmd = New OleDbCommand
        cmd.Connection = cn
        cmd.CommandText = _
               "select codformapag,juros,juros2,existe from prod_juros where produto=@pproduto order by codigo"
        ' OleDb binds parameters by position, not name, so this single parameter fills @pproduto.
        cmd.Parameters.Add("pproduto", OleDbType.Integer)

        ' Opened once for all products; the Finally closes it even if a fill or conversion throws.
        cn.Open()
        Try
            For i = 0 To dbgSel.RowCount - 1
                ' Only rows with TEMPARAMETRO "S", TIPOPARCELAUSADO "N" and a nonzero value are
                ' computed; other columns keep whatever dbgFormas already shows.
                If dbgSel.Item("TEMPARAMETRO", i).Value = "S" _
                    And dbgSel.Item("TIPOPARCELAUSADO", i).Value = "N" And _
                    valor(dbgSel.Item("VALORCALCULO", i).Value) <> 0 Then
                    ' executa comando para montar datset do produto para achar juros
                    cmd.Parameters("pproduto").Value = Val(dbgSel.Item("CODPROSEL", i).Value)
                    ' Fill appends into table 0, so clearing first keeps the previous product's
                    ' rates out.
                    ds.Clear()
                    da = New OleDbDataAdapter(cmd)
                    da.Fill(ds)


                    wc_seg_parc = "Z"
                    ' k advances once per form, so it always equals m and indexes both the
                    ' dbgFormas row and the QTD lookup.
                    k = 0
                    For m = 0 To dsaux.Tables("formas").Rows.Count - 1
                        vlprjuros = 0
                        ' "Z" remains when no prod_juros row matches the form, and the form is
                        ' then priced without interest.
                        wc_seg_parc = "Z"

                        For j = 0 To ds.Tables(0).Rows.Count - 1
                            ' The first matching row decides, and Exit For leaves only this inner
                            ' loop; existe "N" hides the form, otherwise the rate is juros when
                            ' METODO is 1 and juros2 otherwise.
                            If ds.Tables(0).Rows(j)("codformapag") = dsaux.Tables("formas").Rows(m)("codigo") Then


                                If ds.Tables(0).Rows(j)("existe") = "N" Then

                                    wc_seg_parc = "N"
                                    ' formas nao existe para seguradora
                                    Exit For
                                Else
                                    wc_seg_parc = "C"
                                    If Val(dbgSel.Item("METODO", i).Value) = 1 Then
                                        vlprjuros = ds.Tables(0).Rows(j)("juros")
                                    Else
                                        vlprjuros = ds.Tables(0).Rows(j)("juros2")
                                    End If

                                    Exit For

                                End If
                            End If

                        Next

                        Select Case wc_seg_parc

                            Case "C"  ' forma de pagto c/ juros
                                ' Both branches reduce the input to a base without VALORCA: the
                                ' net-premium basis uses VALORCALCULO directly, while the cash
                                ' basis removes the multiplier and subtracts VALORCA.
                                If optCalcPl.Checked Then ' se for calculo baseado em premio liq soma QP
                                    wv_vlformapag = valor(dbgSel.Item("VALORCALCULO", i).Value)
                                Else
                                    wv_vlformapag = (valor(dbgSel.Item("VALORCALCULO", i).Value) / fator) - _
                                    valor(dbgSel.Item("VALORCA", i).Value)
                                End If
                                ' Net-premium example with VALORCALCULO 1000, VALORCA 50, rate 10
                                ' and fator 1.1: METODO 1 gives (1000 + 100 + 50) × 1.1 = 1265,
                                ' with interest on the base only. The other method gives (1000 +
                                ' 50) × 1.1 × 1.1 = 1270.5, with interest on VALORCA too. With QTD
                                ' 5 the first cell gets 1265 / 5 = 253.
                                If Val(dbgSel.Item("METODO", i).Value) = 1 Then
                                    wv_vlformapag = wv_vlformapag + ((wv_vlformapag * vlprjuros) / 100)  ' calcula simples
                                    wv_vlformapag = wv_vlformapag + (valor(dbgSel.Item("VALORCA", i).Value))  ' soma qp depois do juros
                                    wv_vlformapag = wv_vlformapag * fator
                                Else
                                    wv_vlformapag = (wv_vlformapag + _
                                    (valor(dbgSel.Item("VALORCA", i).Value))) + (((
                                    wv_vlformapag + valor(dbgSel.Item("VALORCA", i).Value)) * vlprjuros) / 100)  ' calcula price
                                    wv_vlformapag = wv_vlformapag * fator
                                End If
                                dbgFormas.Item(i + 2, k).Value = Format(wv_vlformapag / dsaux.Tables("formas").Rows(k)("QTD"), "###,###,##0.00")

                            ' Without interest, the net-premium basis adds VALORCA and applies the
                            ' multiplier, so 1000 and 50 with fator 1.1 give 1155. The cash basis
                            ' keeps VALORCALCULO unchanged.
                            Case "Z"  '  forma de pagto pode ser usada por todas as seguradoras (ou a 1a)
                                If optCalcPl.Checked Then
                                    wv_vlformapag = (valor(dbgSel.Item("VALORCALCULO", i).Value) + _
                                                valor(dbgSel.Item("VALORCA", i).Value)) _
                                                * fator
                                Else
                                    wv_vlformapag = (valor(dbgSel.Item("VALORCALCULO", i).Value))
                                End If

                                dbgFormas.Item(i + 2, k).Value = _
                                    Format(wv_vlformapag / dsaux.Tables("formas").Rows(k)("QTD"), "###,###,##0.00")


                            ' Forms marked existe "N" for this product get an empty cell.
                            Case "N"
                                dbgFormas.Item(i + 2, k).Value = ""


                        End Select

                        k = k + 1
                    Next

                End If

            Next
        Finally
        cn.Close()
        End Try
    End Sub

    Private Sub cmdParcelasDiferentes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdParcelasDiferentes.Click
        ' Resetting before the dialog stops a True left from earlier use from triggering the
        ' follow-up calls. They run only if wl_confirma is True once the dialog closes.
        wl_confirma = False
        wc_tiporamoparcelavariavel = "R"
        frmConfigParcelas.ShowDialog()
        If wl_confirma Then
            bloqueia_colunas_parcelas()
            campos_calculo()

        End If
    End Sub

    ''' <summary>
    ''' Checks CHKFORMA in every dbgFormas row; cmdDesmarcaTodas_Click clears them the same way.
    ''' </summary>
    Private Sub cmdMarcaTodas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMarcaTodas.Click
        Dim i As Integer

        For i = 0 To dbgFormas.RowCount - 1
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
        ' Columns 2 to 7 hold product values, and the column minus 2 gives the dbgSel row. Only
        ' products whose TIPOPARCELAUSADO is "D" open the dialog.
        If e.ColumnIndex >= 2 And e.ColumnIndex <= 7 Then
            If e.RowIndex >= 0 Then
                If dbgSel.Item("TIPOPARCELAUSADO", e.ColumnIndex - 2).Value = "D" Then
                    frmParcelasDiferentes.ShowDialog()
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Sets each observation's checkbox from its padraoexibe default, taking dsaux "obs" row i to
    ''' match dbgObs row i, and always returns True. ExecuteReader runs on cn without opening it, so
    ''' the caller must have it open.
    ''' </summary>
    Public Function padrao_obs()

        Dim i As Integer
        Dim j As Byte
        Dim aux As Object
        Dim cmd As New OleDbCommand
        Dim dtr As OleDbDataReader

        cmd.CommandText = _
               "select codobs from detobservacoes where codobs=@pcodobs and codseguradora=@pcodseguradora"
        cmd.Connection = cn
        ' Added in placeholder order because OleDb binds by position.
        cmd.Parameters.Add("pcodobs", OleDbType.Integer)
        cmd.Parameters.Add("pcodseguradora", OleDbType.Integer)

        For i = 0 To dbgObs.Rows.Count - 1
            aux = dsaux.Tables("obs").Rows(i)("padraoexibe")
            ' Values other than "S", "N" and "D" leave the checkbox as it was.
            Select Case aux
                Case "S"
                    dbgObs.Item("CHKOBS", i).Value = True
                Case "N"
                    dbgObs.Item("CHKOBS", i).Value = False
                ' "D" starts unchecked and becomes checked if any selected product's insurer has a
                ' detobservacoes row for this observation. A later miss never clears an earlier
                ' match.
                Case "D"
                    ' se nao selecionou nem um produto, não seleciona a observação
                    If dbgSel.RowCount = 0 Then
                        dbgObs.Item("CHKOBS", i).Value = False
                    Else
                        dbgObs.Item("CHKOBS", i).Value = False
                        cmd.Parameters("pcodobs").Value = dsaux.Tables("obs").Rows(i)("codobs")
                        For j = 0 To dbgSel.RowCount - 1

                            cmd.Parameters("pcodseguradora").Value = Convert.ToInt32(Val(dbgSel.Item("CODSEGSEL", j).Value))

                            dtr = cmd.ExecuteReader()

                            If dtr.Read Then
                                dbgObs.Item("CHKOBS", i).Value = True
                            End If
                            ' Closed before the next ExecuteReader runs on the same connection.
                            dtr.Close()

                        Next

                    End If
            End Select
        Next
        Return True
    End Function

    Private Sub cmdFlexObs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFlexObs.Click

        ' Toggles wrapping of observation text; any state other than True, including NotSet,
        ' becomes True.
        If dbgObs.RowsDefaultCellStyle.WrapMode = DataGridViewTriState.True Then
            dbgObs.RowsDefaultCellStyle.WrapMode = DataGridViewTriState.False
        Else
            dbgObs.RowsDefaultCellStyle.WrapMode = DataGridViewTriState.True
        End If

    End Sub

End Class
