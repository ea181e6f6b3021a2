' Appends the HTML sections of a quote email to the shared htm string, each function reading one
' table of the DataSet it receives. The broker header, client table, life and vehicle lists, notes
' rows and signature block are built separately and only append, so the output follows the order
' in which the functions are called. Shared module fields carry colours, the font increase and
' scratch image sizes. The form frmCentraldeEmail supplies the free-text message and the option
' that picks between cid: image references and file paths. Images are scaled to fit a 200 by 100
' box before their sizes are written, and every function returns True.
Partial Module dsCorretoraCentral

    ''' <summary>
    ''' Writes the broker header from the corretora table: an optional typed message, a left cell
    ''' with name, address and contacts, and a right cell holding either three styled text lines or
    ''' the logo, chosen by usarlogo.
    ''' </summary>
    Function htm_corretora(ByVal ds As DataSet)
        Dim assinx, assin, assfx, ass As String
        Dim minha_fonte As Integer = 7
        Dim cabl1fonte, cabl2fonte, cabl3fonte As Single

        ' The base inline size of 7pt is raised by the shared wn_aumentofonte, so an increase of 2
        ' gives 9pt for the message and the contact lines.
        minha_fonte = minha_fonte + wn_aumentofonte

        ' Assumes the corretora table has at least one row; only row 0 is read.
        With ds.Tables("corretora").Rows(0)
            htm &= "<table border='0' width='620' cellpadding='0' cellspacing='0'>" & vbCrLf
            ' The message block is written only when the form's text box holds more than
            ' whitespace, and it comes before the broker row.
            If Trim(frmCentraldeEmail.txtMensagem.Text) <> "" Then
                htm &= "<tr>" & vbCrLf
                htm &= "<font face='Arial' style='font-size: " & Str(minha_fonte) & "pt'>" & vbCrLf
                htm &= texto_enter(frmCentraldeEmail.txtMensagem.Text) & "<br><br>" & vbCrLf
                htm &= "</font>" & vbCrLf
                htm &= "</tr>" & vbCrLf
                htm &= "<hr color='#CCCCCC' width='620' size='1'>&nbsp;" & vbCrLf
            End If

            htm &= "<tr>" & vbCrLf
            htm &= "<td bgcolor='#FFFFFF' width='310' height='110' valign='top'>" & vbCrLf
            htm &= "<font face='Arial' size='1'>" & vbCrLf
            htm = htm & "<b>" & .Item("Nome") & "</b>" & vbCrLf
            htm = htm & "<br>" & .Item("endereco") & vbCrLf
            htm = htm & "<br>" & .Item("cidade") & "<br>" & vbCrLf
            htm &= "</font>" & vbCrLf

            htm &= "<font face='Arial' style='font-size: " & Str(minha_fonte) & "pt'>" & vbCrLf
            'falar com
            If Trim(.Item("produtor")) <> "" Then
                htm = htm & "<br>Falar com " & .Item("produtor") & vbCrLf
            End If
            'fone
            If Trim(.Item("fone")) <> "" Then
                htm = htm & "<br>" & .Item("fone") & vbCrLf
            End If
            'email
            If Trim(.Item("email")) <> "" Then
                htm = htm & "<br>Email: <a href='mailto:" & .Item("email") & "'>" & .Item("email") & "</a>" & vbCrLf
            End If
            'site
            If Trim(.Item("site")) <> "" Then
                htm = htm & "<br>Site: <a href='http://" & .Item("site") & "'>" & .Item("site") & "</a>" & vbCrLf
            End If
            htm &= "</font>" & vbCrLf
            htm &= "</td>" & vbCrLf

            ' usarlogo 0 writes the three text lines and 1 writes the logo; any other value adds
            ' nothing here before the closing tags.
            Select Case .Item("usarlogo")
                Case 0 'cabecalho

                    htm &= "<td bgcolor='#FFFFFF' width='310' height='110' align='center'>" & vbCrLf

                    With ds.Tables("corretora").Rows(0)
                        'linha 1
                        Select Case .Item("cabl1fonte")
                            Case 1
                                cabl1fonte = "3"
                            Case 2
                                cabl1fonte = "2"
                            Case 3
                                cabl1fonte = "1"
                        End Select

                        ' Both flags set give <b><i>, either flag alone gives just its own tag,
                        ' and the closing string always mirrors the opening one so the nesting
                        ' stays balanced.
                        If .Item("cabl1negrito") = 1 And .Item("cabl1italico") = 1 Then
                            assinx = "<b><i>" : assfx = "</i></b>"
                        ElseIf .Item("cabl1negrito") = 1 Then
                            assinx = "<b>" : assfx = "</b>"
                        ElseIf .Item("cabl1italico") = 1 Then
                            assinx = "<i>" : assfx = "</i>"
                        Else
                            assinx = "" : assfx = ""
                        End If
                        ' The inner <b> is always written, so the line is bold whatever the
                        ' negrito flag says; the flags only add wrapping around it.
                        htm = htm & assinx & "<b><font face='Verdana' size=" & cabl1fonte & "'>" & .Item("cabl1texto") & "</font></b><br>" & assfx & vbCrLf

                        'linha 2
                        Select Case .Item("cabl2fonte")
                            Case 1
                                cabl2fonte = "3"
                            Case 2
                                cabl2fonte = "2"
                            Case 3
                                cabl2fonte = "1"
                        End Select

                        If .Item("cabl2negrito") = 1 And .Item("cabl2italico") = 1 Then
                            assin = "<b><i>" : ass = "</i></b>"
                        ElseIf .Item("cabl2negrito") = 1 Then
                            assin = "<b>" : ass = "</b>"
                        ElseIf .Item("cabl2italico") = 1 Then
                            assin = "<i>" : ass = "</i>"
                        Else
                            assin = "" : ass = ""
                        End If
                        htm = htm & assin & "<b><font face='Verdana' size=" & cabl2fonte & "'>" & .Item("cabl2texto") & "</font></b><br>" & ass & vbCrLf

                        'linha 3
                        Select Case .Item("cabl3fonte")
                            Case 1
                                cabl3fonte = "3"
                            Case 2
                                cabl3fonte = "2"
                            Case 3
                                cabl3fonte = "1"
                        End Select

                        If .Item("cabl3negrito") = 1 And .Item("cabl3italico") = 1 Then
                            assinx = "<b><i>" : assfx = "</i></b>"
                        ElseIf .Item("cabl3negrito") = 1 Then
                            assinx = "<b>" : assfx = "</b>"
                        ElseIf .Item("cabl3italico") = 1 Then
                            assinx = "<i>" : assfx = "</i>"
                        Else
                            assinx = "" : assfx = ""
                        End If
                        ' The third line has no trailing <br>, so it ends the cell content.
                        htm = htm & assinx & "<b><font face='Verdana' size=" & cabl3fonte & "'>" & .Item("cabl3texto") & "</font></b>" & assfx & vbCrLf
                    End With

                Case 1 'logo
                    ' A blank logo path leaves the image cell empty.
                    htm &= "<td bgcolor='#FFFFFF' width='310' height='110' align='right'>" & vbCrLf
                    If .Item("logo") <> "" Then
                        ' The Using block disposes the image as soon as its size is read, which
                        ' releases the lock Image.FromFile holds on the file.
                        Using img As Image = Image.FromFile(.Item("logo"))
                            wn_largura = img.Width
                            wn_altura = img.Height
                        End Using
                        ' Picks the limiting side. If the image is more than twice as wide as it
                        ' is tall, the width is capped at 200; otherwise the height is capped at
                        ' 100. For example, 400x100 gives aux 0.5 and a size of 200x50, while
                        ' 150x150 gives aux 2/3 and a size of 100x100. Either way the result fits
                        ' within 200 by 100 and keeps the aspect ratio.
                        If wn_largura / 2 > wn_altura Then
                            If wn_largura > 200 Then
                                wn_aux = 200 / wn_largura
                                wn_largura = 200
                                wn_altura = wn_altura * wn_aux
                            End If
                        Else
                            If wn_altura > 100 Then
                                wn_aux = 100 / wn_altura
                                wn_altura = 100
                                wn_largura = wn_largura * wn_aux
                            End If
                        End If
                        ' Str puts a leading space before positive numbers, so the attribute reads
                        ' like width=' 200'.
                        wc_largura = Str(wn_largura)
                        wc_altura = Str(wn_altura)
                        ' With optEnvio1 checked, the image is referenced as cid:logoseguro, a URL
                        ' that points to a MIME part with that content ID, so the message must
                        ' carry such a part for the image to show. Otherwise the local file path
                        ' goes straight into src.
                        If frmCentraldeEmail.optEnvio1.Checked = True Then
                            htm = htm & "<img border='0' src='cid:logoseguro' width='" & wc_largura & "' height='" & wc_altura & "'>" & vbCrLf
                        Else
                            With ds.Tables("Corretora").Rows(0)
                                htm = htm & "<img border='0' src='" & .Item("logo").ToString & "' width='" & wc_largura & "' height='" & wc_altura & "'>" & vbCrLf
                            End With
                        End If
                    End If
            End Select

            ' These closing tags are written for every usarlogo value, ending the right cell, the
            ' row and the table. A 2-pixel black rule then separates the header from the sections
            ' that follow.
            htm &= "</td>" & vbCrLf
            htm &= "</tr>" & vbCrLf
            htm &= "</table>" & vbCrLf
            htm &= "<hr color='#000000' width='620' size='2'>&nbsp;" & vbCrLf
        End With

        ' Always True; there is no failure result.
        Return True
    End Function

    ''' <summary>
    ''' Writes the client summary from row 0 of Cliente: a title row and one data row whose cell
    ''' widths, 320+100+100+100, add up to the 620 table width, plus an observation row when obs is
    ''' not blank.
    ''' </summary>
    Function htm_cliente(ByVal ds As DataSet)

        htm &= "<table border='1' width='620' cellpadding='2' bordercolorlight='" & cor_borda & "' bordercolordark='" & cor_borda & "' cellspacing='0' style='border-collapse: collapse'>" & vbCrLf
        htm &= "<tr>" & vbCrLf
        Call htm_celula("B", "CLIENTE", "320", "30", "left", cor_letratit, cor_celtit, "", 8)
        Call htm_celula("B", "FONE/FAX", "100", "30", "center", cor_letratit, cor_celtit, "", 7)
        Call htm_celula("B", "VENCIMENTO", "100", "30", "center", cor_letratit, cor_celtit, "", 7)
        Call htm_celula("B", "ORÇAMENTO", "100", "30", "center", cor_letratit, cor_celtit, "", 7)
        htm &= "</tr>" & vbCrLf

        With ds.Tables("Cliente").Rows(0)
            htm &= "<tr>" & vbCrLf
            Call htm_celula("B", texto_enter(.Item("Nome")), "320", "15", "left", cor_letrades, cor_celdes, "", 7)
            Call htm_celula("N", .Item("Fone"), "100", "15", "center", cor_letrades, cor_celdes, "", 7)
            Call htm_celula("N", .Item("Vencimento"), "100", "15", "center", cor_letrades, cor_celdes, "", 7)
            Call htm_celula("B", .Item("Orcamento"), "100", "15", "center", cor_letrades, cor_celdes, "", 7)
            htm &= "</tr>" & vbCrLf

            ' The column is read as obs here and Obs below; DataRow lookup by name falls back to a
            ' case-insensitive match, so both refer to the same column.
            If Trim(.Item("obs")) <> "" Then
                'OBS
                htm &= "<tr>" & vbCrLf
                Call htm_celula("C", .Item("Obs"), "620", "15", "left", cor_letrades, cor_celdes, "", 7)
                htm &= "</tr>" & vbCrLf
            End If
        End With

        htm &= "</table>&nbsp;" & vbCrLf

        Return True
    End Function

    ''' <summary>
    ''' Writes the list of insured lives; an empty Vida table adds nothing at all, not even an empty
    ''' table.
    ''' </summary>
    Function htm_vida(ByVal ds As DataSet)
        If ds.Tables("Vida").Rows.Count = 0 Then
            Return True
        End If

        htm &= "<table border='1' width='620' cellpadding='2' bordercolorlight='" & cor_borda & "' bordercolordark='" & cor_borda & "' cellspacing='0' style='border-collapse: collapse'>" & vbCrLf
        htm &= "<tr>" & vbCrLf
        ' The title comes from row 0 of the ramos table in dsAux: cabecalho1 when there is exactly
        ' one row, cabecalho2 when there are two or more.
        If ds.Tables("Vida").Rows.Count = 1 Then
            Call htm_celula("B", dsAux.Tables("ramos").Rows(0).Item("cabecalho1"), "420", "30", "left", cor_letratit, cor_celtit, "", 8)
        Else
            Call htm_celula("B", dsAux.Tables("ramos").Rows(0).Item("cabecalho2"), "420", "30", "left", cor_letratit, cor_celtit, "", 8)
        End If
        Call htm_celula("B", "NASCIMENTO", "100", "30", "center", cor_letratit, cor_celtit, "", 7)
        Call htm_celula("B", "IDADE", "100", "30", "center", cor_letratit, cor_celtit, "", 7)
        htm &= "</tr>" & vbCrLf

        Dim y As Integer
        ' One row per insured person, with cell widths 420+100+100 matching the 620 table.
        For y = 0 To ds.Tables("Vida").Rows.Count - 1
            htm &= "<tr>" & vbCrLf
            Call htm_celula("N", ds.Tables("Vida").Rows(y).Item("Descricao"), "420", "15", "left", cor_letrades, cor_celdes, "", 7)
            Call htm_celula("N", ds.Tables("Vida").Rows(y).Item("Nascimento"), "100", "15", "center", cor_letrades, cor_celdes, "", 7)
            Call htm_celula("N", ds.Tables("Vida").Rows(y).Item("Idade"), "100", "15", "center", cor_letrades, cor_celdes, "", 7)
            htm &= "</tr>" & vbCrLf
        Next

        htm &= "</table>&nbsp;" & vbCrLf

        Return True
    End Function

    ''' <summary>
    ''' Same structure as the life list, but each vehicle row has a single description cell 620
    ''' wide.
    ''' </summary>
    Function htm_veiculo(ByVal ds As DataSet)
        If ds.Tables("Veiculo").Rows.Count = 0 Then
            Return True
        End If

        htm &= "<table border='1' width='620' cellpadding='2' bordercolorlight='" & cor_borda & "' bordercolordark='" & cor_borda & "' cellspacing='0' style='border-collapse: collapse'>" & vbCrLf
        htm &= "<tr>" & vbCrLf
        If ds.Tables("Veiculo").Rows.Count = 1 Then
            Call htm_celula("B", dsAux.Tables("ramos").Rows(0).Item("cabecalho1"), "620", "30", "left", cor_letratit, cor_celtit, "", 8)
        Else
            Call htm_celula("B", dsAux.Tables("ramos").Rows(0).Item("cabecalho2"), "620", "30", "left", cor_letratit, cor_celtit, "", 8)
        End If
        htm &= "</tr>" & vbCrLf

        Dim h As Integer
        For h = 0 To ds.Tables("Veiculo").Rows.Count - 1
            htm &= "<tr>" & vbCrLf
            Call htm_celula("N", ds.Tables("Veiculo").Rows(h).Item("Descricao"), "620", "15", "left", cor_letrades, cor_celdes, "", 8)
            htm &= "</tr>" & vbCrLf
        Next
        htm &= "</table>&nbsp;" & vbCrLf

        Return True
    End Function

    ''' <summary>
    ''' Writes the title row and then one row per Obs record, with no table tags of its own, so an
    ''' enclosing table has to come from what is written around it. An empty Obs table still
    ''' produces the title row, and colspant is passed to every cell.
    ''' </summary>
    Function htm_obs(ByVal ds As DataSet)
        htm &= "<tr>" & vbCrLf
        Call htm_celula("B", "OBSERVAÇÕES", "620", "30", "left", cor_letratit, cor_celtit, colspant, 8)
        htm &= "</tr>" & vbCrLf

        Dim l As Integer
        For l = 0 To ds.Tables("Obs").Rows.Count - 1
            With ds.Tables("Obs").Rows(l)
                htm &= "<tr>" & vbCrLf
                Call htm_celula("N", .Item("descricao"), "620", "15", "left", cor_letrades, cor_celdes, colspant, 7)
                htm &= "</tr>" & vbCrLf
            End With
        Next
        Return True
    End Function

    ''' <summary>
    ''' Writes the producer's signature from row 0 of assinatura: the logo, an underscore rule and
    ''' the name. A blank or null logo skips the whole block, name included, because ToString turns
    ''' DBNull into an empty string.
    ''' </summary>
    Function htm_assinatura(ByVal ds As DataSet)

        With ds.Tables("assinatura").Rows(0)
            If Trim(.Item("logo").ToString) <> "" Then
                htm &= "<table border='0' width='620' cellpadding='2' cellspacing='0'>" & vbCrLf
                htm &= "<tr><td>" & vbCrLf
                htm &= "<div align='left'>" & vbCrLf
                htm &= "<table border='0' width='200' cellspacing='0' cellpadding='0'>" & vbCrLf
                htm &= "<tr><td>" & vbCrLf
                ' A file that cannot be read only shows a message to the user. Execution carries
                ' on, and the block is still written using the current width and height fields.
                Try
                    Using img As Image = Image.FromFile(.Item("logo"))
                        wn_largura = img.Width
                        wn_altura = img.Height
                    End Using
                Catch ex As Exception
                    mensagem("Falha na leitura da assinatura do produtor. Verifique se o arquivo está ok. Acesse o cadastro do produtor.")
                End Try

                ' Same 200 by 100 fit as the broker logo, with the same branch choice and aspect
                ' ratio.
                If wn_largura / 2 > wn_altura Then
                    If wn_largura > 200 Then
                        wn_aux = 200 / wn_largura
                        wn_largura = 200
                        wn_altura = wn_altura * wn_aux
                    End If
                Else
                    If wn_altura > 100 Then
                        wn_aux = 100 / wn_altura
                        wn_altura = 100
                        wn_largura = wn_largura * wn_aux
                    End If
                End If
                wc_largura = Str(wn_largura)
                wc_altura = Str(wn_altura)

                htm &= "<p align='center'>" & vbCrLf
                htm &= "<br>" & vbCrLf
                ' Uses content ID logoassina, which differs from the header's logoseguro, so both
                ' images can be referenced in the same message.
                If frmCentraldeEmail.optEnvio1.Checked = True Then
                    htm = htm & "<img border='0' src='cid:logoassina' width='" & wc_largura & "' height='" & wc_altura & "'><br>" & vbCrLf
                Else
                    With ds.Tables("assinatura").Rows(0)
                        htm = htm & "<img border='0' src='" & .Item("logo").ToString & "' width='" & wc_largura & "' height='" & wc_altura & "'><br>" & vbCrLf
                    End With
                End If

                htm &= "<font face='Arial' color='#000000' style='font-size: 7pt'>" & vbCrLf
                htm &= "________________________________________<br>" & vbCrLf
                ' The name is printed directly under the underscore line, in the same 7pt font.
                htm = htm & ds.Tables("assinatura").Rows(0).Item("Nome") & vbCrLf
                htm &= "</font></td></tr>" & vbCrLf
                htm &= "</table>" & vbCrLf
                htm &= "</div>" & vbCrLf
                htm &= "</td></tr>" & vbCrLf
                htm &= "</table>" & vbCrLf
            End If
        End With

        Return True
    End Function

End Module
