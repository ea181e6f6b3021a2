' Builds and previews a printable quote report: monta_impressao takes a DataSet whose first
' "corretora" row holds the layout preferences, creates an rptAuto report and formats its header,
' signature, logo row and the title and description cells of each section. The column count in
' WN_qtdcolunas picks the widths stored in the module-level larg_tit, larg_cel and larg_celcobi
' before any def_celula* helper runs. It also reads wc_obs, wc_textoforma, wc_cabecfranquia,
' wc_cabecfranquia2 and dsAux's "ramos" table, so these must be filled before the call. Only when
' every cell is set up is the data merged and the preview opened.
Imports DevExpress
Partial Module dsCorretoraCentral

    ''' <summary>
    ''' Returns True whenever it finishes. Only the bitmap loads are guarded, so a missing table or
    ''' an empty "corretora" table throws out of this function.
    ''' </summary>
    Public Function monta_impressao(ByVal ds As DataSet) As Boolean

        Dim ofrm As New rptAuto
        ' The widths are strings, and for every column count 1 to 6 the title width plus
        ' larg_celcobi comes to the 747 given to the tables below. Example with 3 columns: 297 +
        ' 450 = 747, and 450 = 3 × 150. With 6 columns: 189 + 6 × 93 = 747. A count outside 1 to 6
        ' leaves the three variables with their earlier values.
        Select Case WN_qtdcolunas
            Case 1
                larg_tit = "374"
                larg_cel = "373"
                larg_celcobi = "373"
            Case 2
                larg_tit = "249"
                larg_cel = "249"
                larg_celcobi = "498"
            Case 3
                larg_tit = "297"
                larg_cel = "150"
                larg_celcobi = "450"
            Case 4
                larg_tit = "263"
                larg_cel = "121"
                larg_celcobi = "484"
            Case 5
                larg_tit = "212"
                larg_cel = "107"
                larg_celcobi = "535"
            Case 6
                larg_tit = "189"
                larg_cel = "93"
                larg_celcobi = "558"
        End Select

        With ofrm

            ' The three phrase lines start hidden, and only the phrase mode below shows them
            ' again.
            .Frase1.Visible = False
            .Frase2.Visible = False
            .Frase3.Visible = False
            ' The "usarlogo" mode picks the header. 0 prints three phrase lines with their own
            ' fonts, 1 loads a logo image, and 2 only sets the margins and disposes the Corretora
            ' control. Any other value leaves the phrases hidden and changes nothing else.
            Select Case ds.Tables("corretora").Rows(0).Item("usarlogo")
                Case 0 'Usar Frase
                    .Frase1.Visible = True
                    .Frase2.Visible = True
                    .Frase3.Visible = True
                    With ds.Tables("corretora").Rows(0)
                        Dim f1tam As Single
                        ' The size code maps 1 to 18 pt, 2 to 14 pt and 3 to 10 pt. Any other code
                        ' leaves f1tam at its default of 0.
                        Select Case .Item("cabl1fonte")
                            Case 1
                                f1tam = 18
                            Case 2
                                f1tam = 14
                            Case 3
                                f1tam = 10
                        End Select
                        Dim f1neg As FontStyle
                        ' The bold and italic flags combine. Both set to 1 gives Bold Or Italic,
                        ' negrito 1 with italico 0 gives Bold, and neither gives Regular. VB's And
                        ' is not short-circuit, so both columns are always read.
                        If .Item("cabl1negrito") = 1 And .Item("cabl1italico") = 1 Then
                            f1neg = FontStyle.Bold Or FontStyle.Italic
                        Else
                            If .Item("cabl1negrito") = 1 Then
                                f1neg = FontStyle.Bold
                            Else
                                If .Item("cabl1italico") = 1 Then
                                    f1neg = FontStyle.Italic
                                Else
                                    f1neg = FontStyle.Regular
                                End If
                            End If
                        End If
                        ' All three phrase lines use Tahoma and differ only in size and style.
                        ofrm.Frase1.Font = New System.Drawing.Font("Tahoma", f1tam, f1neg)

                        Dim f2tam As Single
                        Select Case .Item("cabl2fonte")
                            Case 1
                                f2tam = 18
                            Case 2
                                f2tam = 14
                            Case 3
                                f2tam = 10
                        End Select
                        Dim f2neg As FontStyle
                        If .Item("cabl2negrito") = 1 And .Item("cabl2italico") = 1 Then
                            f2neg = FontStyle.Bold Or FontStyle.Italic
                        Else
                            If .Item("cabl2negrito") = 1 Then
                                f2neg = FontStyle.Bold
                            Else
                                If .Item("cabl2italico") = 1 Then
                                    f2neg = FontStyle.Italic
                                Else
                                    f2neg = FontStyle.Regular
                                End If
                            End If
                        End If
                        ofrm.Frase2.Font = New System.Drawing.Font("Tahoma", f2tam, f2neg)

                        Dim f3tam As Single
                        Select Case .Item("cabl3fonte")
                            Case 1
                                f3tam = 18
                            Case 2
                                f3tam = 14
                            Case 3
                                f3tam = 10
                        End Select
                        Dim f3neg As FontStyle
                        If .Item("cabl3negrito") = 1 And .Item("cabl3italico") = 1 Then
                            f3neg = FontStyle.Bold Or FontStyle.Italic
                        Else
                            If .Item("cabl3negrito") = 1 Then
                                f3neg = FontStyle.Bold
                            Else
                                If .Item("cabl3italico") = 1 Then
                                    f3neg = FontStyle.Italic
                                Else
                                    f2neg = FontStyle.Regular
                                End If
                            End If
                        End If
                        ofrm.Frase3.Font = New System.Drawing.Font("Tahoma", f3tam, f3neg)
                    End With
                Case 1 'Usar Logo
                    ' An empty "logo" value means no image. Otherwise the value is taken as a file
                    ' path. If loading fails, the user sees a message, the image is cleared and
                    ' the printout still goes on.
                    If ds.Tables("corretora").Rows(0).Item("logo") = "" Then
                        .pctLogo.Image = Nothing
                    Else
                        Try
                            .pctLogo.Image = New System.Drawing.Bitmap(ds.Tables("corretora").Rows(0).Item("logo").ToString)
                        Catch ex As Exception
                            Rotinas.mensagem("Arquivo com o logotipo da corretora ausente. Verifique as preferências.")
                            .pctLogo.Image = Nothing
                        End Try
                    End If
                Case 2 'Fazer ajustes
                    ' The top margin grows in steps of 40 per code, 40 × code, so code 3 gives
                    ' 120. Codes outside 1 to 6 keep the report's designed margin.
                    Select Case ds.Tables("corretora").Rows(0).Item("medidacabecalho")
                        Case 1
                            .Margins.Top = 40
                        Case 2
                            .Margins.Top = 80
                        Case 3
                            .Margins.Top = 120
                        Case 4
                            .Margins.Top = 160
                        Case 5
                            .Margins.Top = 200
                        Case 6
                            .Margins.Top = 240
                    End Select
                    ' The bottom margin uses the same 40-per-code step but only for codes 1 to 4.
                    ' For example, code 4 gives 160.
                    Select Case ds.Tables("corretora").Rows(0).Item("medidarodape")
                        Case 1
                            .Margins.Bottom = 40
                        Case 2
                            .Margins.Bottom = 80
                        Case 3
                            .Margins.Bottom = 120
                        Case 4
                            .Margins.Bottom = 160
                    End Select
                    .Corretora.Dispose()
            End Select

            ' The signature is tried only when the "assinatura" table has a row. Its first row's
            ' "logo" column is the image path, and a failed load shows a message and leaves the
            ' box empty.
            If ds.Tables("assinatura").Rows.Count <> 0 Then
                Try
                    .pctAssinatura.Image = New System.Drawing.Bitmap(ds.Tables("assinatura").Rows(0).Item("logo").ToString)
                Catch ex As Exception
                    Rotinas.mensagem("Arquivo com a assinatura do produtor ausente. Verifique o arquivo no cadastro de produtores.")
                    .pctAssinatura.Image = Nothing
                End Try

            End If
            ' The single-cell sections (client, phone, seller, quote) get their title and
            ' description cells from the two helpers, each given ds and one cell.
            def_celulau_tit(ds, .celCliTit)
            def_celulau_tit(ds, .CelFonTit)
            def_celulau_tit(ds, .celVenTit)
            def_celulau_tit(ds, .celOrcTit)
            def_celulau_des(ds, .celCliDes)
            def_celulau_des(ds, .CelFonDes)
            def_celulau_des(ds, .celVenDes)
            def_celulau_des(ds, .celOrcDes)
            def_celulau_des(ds, .celObscDes)
            ' A blank or whitespace-only wc_obs removes the observation description cell, so no
            ' empty observation is printed.
            If Trim(wc_obs) = "" Then
                .celObscDes.Dispose()
            End If
            ' Exactly one "Vida" row uses the singular-position heading cabecalho1 from dsAux.
            ' Zero or several rows use cabecalho2. The text is set before the formatting helper is
            ' called.
            If ds.Tables("Vida").Rows.Count = 1 Then
                .CelVidTDes.Text = dsAux.Tables("ramos").Rows(0).Item("cabecalho1")
                def_celulau_tit(ds, .CelVidTDes)
            Else
                .CelVidTDes.Text = dsAux.Tables("ramos").Rows(0).Item("cabecalho2")
                def_celulau_tit(ds, .CelVidTDes)
            End If
            def_celulau_tit(ds, .CelVidTNas)
            def_celulau_tit(ds, .CelVidTIda)
            def_celulau_des(ds, .CelVidDDes)
            def_celulau_des(ds, .CelVidDNas)
            def_celulau_des(ds, .CelVidDIda)
            ' The vehicle heading follows the same rule as the life section: cabecalho1 for
            ' exactly one "Veiculo" row, cabecalho2 otherwise.
            If ds.Tables("Veiculo").Rows.Count = 1 Then
                .celVeiTit.Text = dsAux.Tables("ramos").Rows(0).Item("cabecalho1")
            Else
                .celVeiTit.Text = dsAux.Tables("ramos").Rows(0).Item("cabecalho2")
            End If
            def_celulau_tit(ds, .celVeiTit)

            ' The vehicle description cell is coloured here by hand, using color names stored in
            ' the "corretora" row, rather than through a helper.
            .celVeiDes.ForeColor = Drawing.Color.FromName(ds.Tables("corretora").Rows(0).Item("corletrades"))
            .celVeiDes.BackColor = Drawing.Color.FromName(ds.Tables("corretora").Rows(0).Item("corceldes"))
            .celVeiDes.BorderColor = Drawing.Color.FromName(ds.Tables("corretora").Rows(0).Item("corborda"))

            'despejar logos
            If frmCentraldeImpressao.chkLogo.Checked And ds.Tables("logo").Rows.Count <> 0 Then
                ' Logos are placed only when the check box on frmCentraldeImpressao is ticked and
                ' the "logo" table has a row. Each of col1 to col6 holds a trimmed file path, one
                ' per column. Blank paths are skipped, and a failed load is ignored without any
                ' message, so that picture stays as it was.
                If Trim(ds.Tables("logo").Rows(0).Item("col1").ToString) <> "" Then
                    Try
                        .pctLogo1.Image = New System.Drawing.Bitmap(Trim(ds.Tables("logo").Rows(0).Item("col1").ToString))
                    Catch ex As Exception
                    End Try
                End If
                If Trim(ds.Tables("logo").Rows(0).Item("col2").ToString) <> "" Then
                    Try
                        .pctLogo2.Image = New System.Drawing.Bitmap(Trim(ds.Tables("logo").Rows(0).Item("col2").ToString))
                    Catch ex As Exception
                    End Try
                End If
                If Trim(ds.Tables("logo").Rows(0).Item("col3").ToString) <> "" Then
                    Try
                        .pctLogo3.Image = New System.Drawing.Bitmap(Trim(ds.Tables("logo").Rows(0).Item("col3").ToString))
                    Catch ex As Exception
                    End Try
                End If
                If Trim(ds.Tables("logo").Rows(0).Item("col4").ToString) <> "" Then
                    Try
                        .pctLogo4.Image = New System.Drawing.Bitmap(Trim(ds.Tables("logo").Rows(0).Item("col4").ToString))
                    Catch ex As Exception
                    End Try
                End If
                If Trim(ds.Tables("logo").Rows(0).Item("col5").ToString) <> "" Then
                    Try
                        .pctLogo5.Image = New System.Drawing.Bitmap(Trim(ds.Tables("logo").Rows(0).Item("col5").ToString))
                    Catch ex As Exception
                    End Try
                End If
                If Trim(ds.Tables("logo").Rows(0).Item("col6").ToString) <> "" Then
                    Try
                        .pctLogo6.Image = New System.Drawing.Bitmap(Trim(ds.Tables("logo").Rows(0).Item("col6").ToString))
                    Catch ex As Exception
                    End Try
                End If
            End If

            'ajusta tamanho logos
            .pctLogo1.Size = New System.Drawing.Size(Val(larg_cel), 50)
            ' Every logo box gets the per-column width and a fixed height of 50. With 3 columns,
            ' for example, each is 150 × 50, lining up with the column cells set up below.
            .pctLogo2.Size = New System.Drawing.Size(Val(larg_cel), 50)
            .pctLogo3.Size = New System.Drawing.Size(Val(larg_cel), 50)
            .pctLogo4.Size = New System.Drawing.Size(Val(larg_cel), 50)
            .pctLogo5.Size = New System.Drawing.Size(Val(larg_cel), 50)
            .pctLogo6.Size = New System.Drawing.Size(Val(larg_cel), 50)
            ' Every multi-column table is set to 747, the total that larg_tit plus the column
            ' cells adds up to for each column count.
            .TabLogoTit.Width = "747"
            def_celula_logo(ds, .celLogoTit, .celLogo1, .celLogo2, .celLogo3, .celLogo4, .celLogo5, .celLogo6)
            .tabCoberturaTit.Width = "747"
            .tabCoberturaDes.Width = "747"
            ' The title helper gets the heading text, the title cell and six per-column cells. The
            ' description helper gets the matching seven description cells. The same pattern
            ' repeats for clauses, payment and both deductible sections.
            def_celula_tit(ds, "COBERTURAS", .celCobTit, .celCobseg1, .celCobseg2, .celCobseg3, .celCobseg4, .celCobseg5, .celCobseg6)
            def_celula_des(ds, .celCobDes, .celCobcol1, .celCobcol2, .celCobcol3, .celCobcol4, .celCobcol5, .celCobcol6)
            def_celulau_tit(ds, .celCobItemTit)
            ' The coverage section also has a separate item title and item description pair,
            ' formatted by its own helper.
            def_cobitem_des(ds, .celCobItem, .celCobCobertura)
            .tabClausulaTit.Width = "747"
            .tabClausulaDes.Width = "747"
            def_celula_tit(ds, "CLÁUSULAS", .celClaTit, .celClaseg1, .celClaseg2, .celClaseg3, .celClaseg4, .celClaseg5, .celClaseg6)
            def_celula_des(ds, .celClaDes, .celClacol1, .celClacol2, .celClacol3, .celClacol4, .celClacol5, .celClacol6)

            .tabPagamentoTit.Width = "747"
            .tabPagamentoDes.Width = "747"
            ' The payment heading comes from wc_textoforma, and the two deductible headings below
            ' come from wc_cabecfranquia and wc_cabecfranquia2, so all three must be set before
            ' this call.
            def_celula_tit(ds, wc_textoforma, .celPagTit, .celPagseg1, .celPagseg2, .celPagseg3, .celPagseg4, .celPagseg5, .celPagseg6)
            def_celula_des(ds, .celPagDes, .celPagcol1, .celPagcol2, .celPagcol3, .celPagcol4, .celPagcol5, .celPagcol6)

            .tabFranquiaTit.Width = "747"
            .tabFranquiaDes.Width = "747"
            def_celula_tit(ds, wc_cabecfranquia, .celFraTit, .celFraseg1, .celFraseg2, .celFraseg3, .celFraseg4, .celFraseg5, .celFraseg6)
            def_celula_des(ds, .celFraDes, .celFracol1, .celFracol2, .celFracol3, .celFracol4, .celFracol5, .celFracol6)

            .tabFranquia2Tit.Width = "747"
            .tabFranquia2Des.Width = "747"
            def_celula_tit(ds, wc_cabecfranquia2, .celFra2Tit, .celFra2seg1, .celFra2seg2, .celFra2seg3, .celFra2seg4, .celFra2seg5, .celFra2seg6)
            def_celula_des(ds, .celFra2Des, .celFra2col1, .celFra2col2, .celFra2col3, .celFra2col4, .celFra2col5, .celFra2col6)

            ' The observations heading is fixed text. Its description cell is coloured directly
            ' from the "corretora" row, in the same way as the vehicle description.
            .celObsTit.Text = "OBSERVAÇÕES"
            def_celulau_tit(ds, .celObsTit)
            .celObsDes.ForeColor = Drawing.Color.FromName(ds.Tables("corretora").Rows(0).Item("corletrades"))
            .celObsDes.BackColor = Drawing.Color.FromName(ds.Tables("corretora").Rows(0).Item("corceldes"))
            .celObsDes.BorderColor = Drawing.Color.FromName(ds.Tables("corretora").Rows(0).Item("corborda"))
        End With
        ' The data is handed over only after every cell is formatted, then the preview opens. The
        ' report and each of its bands read DsDados1, so the quote's rows go into it.
        ofrm.DsDados1.Merge(ds)
        ' The preview opens only after the merge above, and the function then reports success.
        ofrm.ShowPreview()
        Return True
    End Function

End Module
