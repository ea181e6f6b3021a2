' Builds an HTML quote page by appending markup to the module-level string htm, plus small helpers
' that format franchise notes, amounts and bonus descriptions. monta_htm resets htm, copies the
' colours from the first "corretora" row and derives cell widths and colspans from wn_qtdcolunas
' into module-level fields. It then writes the page head and calls the section builders in a fixed
' order. Each htm_* routine appends table rows, and every text cell goes through htm_celula, which
' reads those shared colour and border fields. monta_htm must therefore run before any section
' routine, or cells are emitted with stale or empty widths and colours.
Option Strict Off
Option Explicit On
Partial Module dsCorretoraCentral

    ''' <summary>
    ''' Returns the obsfranquia text of the 1-based row wn_indice, or "" when the row is past the
    ''' end, null or blank. For the two registration numbers tested below, a numeric note of one or
    ''' two trimmed characters is rewritten as a percentage. For example, "10" becomes "(-10%)*".
    ''' </summary>
    Function complemento_franquia(ByVal tbProdutos As DataTable, ByVal wn_indice As Integer, ByVal wc_numeroregistro As String) As String
        complemento_franquia = ""
        ' Rows is 0-based, so row wn_indice lives at index wn_indice - 1 and the count must be at
        ' least wn_indice.
        If tbProdutos.Rows.Count >= wn_indice Then
            If Not IsDBNull(tbProdutos.Rows(wn_indice - 1).Item("obsfranquia")) Then
                If tbProdutos.Rows(wn_indice - 1).Item("obsfranquia") <> "" Then
                    complemento_franquia = tbProdutos.Rows(wn_indice - 1).Item("obsfranquia")

                    If wc_numeroregistro = "1012353126" Or wc_numeroregistro = "1012353000" Then
                        If IsNumeric(tbProdutos.Rows(wn_indice - 1).Item("obsfranquia")) Then
                            If Len(Trim(tbProdutos.Rows(wn_indice - 1).Item("obsfranquia"))) = 1 Or Len(Trim(tbProdutos.Rows(wn_indice - 1).Item("obsfranquia"))) = 2 Then
                                ' Only this branch changes the text. Longer or non-numeric notes
                                ' keep the raw value assigned above.
                                complemento_franquia = "(-" + Trim(tbProdutos.Rows(wn_indice - 1).Item("obsfranquia")) + "%)" + "*"
                            End If
                        End If
                    End If
                End If
            End If
        End If
    End Function
    ''' <summary>
    ''' Formats wn_valor with the picture wc_pict, except in demo mode (wl_demo True), where a fixed
    ''' placeholder mask is returned whatever the value.
    ''' </summary>
    Function formatversao(ByVal wn_valor As Single, ByVal wc_pict As String) As String
        If wl_demo = False Then
            Return Format(wn_valor, wc_pict)
        Else
            Return "$.$$$,$$"
        End If
    End Function
    ''' <summary>
    ''' Linear scan of the auxiliary "bonus" table. Returns the descricao of the first row whose
    ''' codigo equals wc_codbonus, or "" when no row matches or the table is empty.
    ''' </summary>
    Function ver_bonus(ByVal wc_codbonus As String) As String
        Dim wn_indice As Integer
        ver_bonus = ""
        For wn_indice = 0 To dsAux.Tables("bonus").Rows.Count - 1
            If wc_codbonus = dsAux.Tables("bonus").Rows(wn_indice).Item("codigo") Then
                ver_bonus = dsAux.Tables("bonus").Rows(wn_indice).Item("descricao")
                Exit For
            End If
        Next
    End Function
    ''' <summary>
    ''' Entry point for the page. It clears htm first, so each call produces a fresh document rather
    ''' than appending to the previous one. It returns True once the whole page has been appended.
    ''' </summary>
    Function monta_htm(ByVal ds As DataSet, ByVal dsCorretora As DataSet)
        htm = ""

        Dim rowCorretora As DataRow

        ' Reads only the first corretora row. The five colour fields it fills are shared by every
        ' later cell and border.
        rowCorretora = ds.Tables("corretora").Rows(0)
        cor_letratit = rowCorretora.Item("corletratit")
        cor_letrades = rowCorretora.Item("corletrades")
        cor_celtit = rowCorretora.Item("corceltit")
        cor_celdes = rowCorretora.Item("corceldes")
        cor_borda = rowCorretora.Item("corborda")

        rowCorretora = Nothing

        ' The title column plus the data columns always total 620, the outer table width. For
        ' example, with 3 columns: 248 + 3 × 124 = 620. larg_celcobi is the width of all data
        ' columns together (3 × 124 = 372), colspant spans the title column plus every data column
        ' (4), and colspand spans the data columns only (3). A count outside 1..6 matches no case
        ' and leaves the previous values in place.
        Select Case wn_qtdcolunas
            Case 1
                larg_tit = "310"
                larg_cel = "310"
                larg_celcobi = "310"
                colspant = "2"
                colspand = "1"
            Case 2
                larg_tit = "208"
                larg_cel = "206"
                larg_celcobi = "412"
                colspant = "3"
                colspand = "2"
            Case 3
                larg_tit = "248"
                larg_cel = "124"
                larg_celcobi = "372"
                colspant = "4"
                colspand = "3"
            Case 4
                larg_tit = "220"
                larg_cel = "100"
                larg_celcobi = "400"
                colspant = "5"
                colspand = "4"
            Case 5
                larg_tit = "175"
                larg_cel = "89"
                larg_celcobi = "445"
                colspant = "6"
                colspand = "5"
            Case 6
                larg_tit = "152"
                larg_cel = "78"
                larg_celcobi = "468"
                colspant = "7"
                colspand = "6"
        End Select
        htm += "<html>" & Chr(13) + Chr(10)
        htm += "<head>" & Chr(13) + Chr(10)
        htm += "<meta http-equiv='Content-Language' content='pt-br'>" & Chr(13) + Chr(10)
        htm += "<meta http-equiv='Content-Type' content='text/html; charset=utf-8'>" & Chr(13) + Chr(10)
        htm += "<title>Orçamento</title>" & Chr(13) + Chr(10)
        htm += "</head>" & Chr(13) + Chr(10)
        htm += "<body bgcolor='#FFFFFF'>" & Chr(13) + Chr(10)
        htm += "<div align='center'>" & Chr(13) + Chr(10)

        ' These four sections are emitted before the main table, in this order.
        htm_corretora(ds)
        htm_cliente(ds)
        htm_vida(ds)
        htm_veiculo(ds)

        ' Main 620-wide table. Each section below adds its rows only when its source table has
        ' rows, so empty sections vanish entirely, including their spacer rows.
        htm += "<table border='1' width='620' cellpadding='2' bordercolorlight='" & cor_borda & "' bordercolordark='" & cor_borda & "' cellspacing='0' style='border-collapse: collapse'>" & Chr(13) + Chr(10)

        If ds.Tables("CoberturaItem").Rows.Count <> 0 Then
            htm_coberturaitem(ds, "COBERTURAS", "CoberturaItem")
        End If
        If ds.Tables("logo").Rows.Count <> 0 Then
            htm_titlogo(ds)
        End If
        If ds.Tables("Cobertura").Rows.Count <> 0 Then
            htm_titulo(ds, "COBERTURAS", "Cobertura")
        End If
        If ds.Tables("Clausula").Rows.Count <> 0 Then
            htm_titulo(ds, "CLÁUSULAS", "Clausula")
        End If
        If ds.Tables("Pagamento").Rows.Count <> 0 Then
            htm_titulo(ds, wc_textoforma, "Pagamento")
        End If
        If ds.Tables("Franquia").Rows.Count <> 0 Then
            htm_titulo(ds, wc_cabecfranquia, "Franquia")
        End If
        If ds.Tables("Franquia2").Rows.Count <> 0 Then
            htm_titulo(ds, wc_cabecfranquia2, "Franquia2")
        End If
        If ds.Tables("Obs").Rows.Count <> 0 Then
            htm_obs(ds)
        End If
        ' The &nbsp; separates the main table from the signature block that follows.
        htm += "</table>&nbsp;" & Chr(13) + Chr(10)

        If ds.Tables("assinatura").Rows.Count <> 0 Then
            htm_assinatura(ds)
        End If
        htm += "</div>" & Chr(13) + Chr(10)

        htm += "</body>" & Chr(13) + Chr(10)
        htm += "</html>" & Chr(13) + Chr(10)
        Return True
    End Function
    ''' <summary>
    ''' Emits one comparison section into the main table. It writes a header row with the section
    ''' title plus one column heading per data column, taken from the first Seguradora row. It then
    ''' writes one row per row of the named table, followed by a blank spacer row. Titles use font
    ''' size 8 and other cells size 7, before wn_aumentofonte is added.
    ''' </summary>
    Function htm_titulo(ByVal ds As DataSet, ByVal titulo As String, ByVal tabela As String)
        Dim wn_xi As Integer

        Dim rowSeguradora As DataRow
        rowSeguradora = ds.Tables("Seguradora").Rows(0)

        htm += "<tr>" & Chr(13) + Chr(10)
        ' The title cell and col1 share the same > 0 test. For any count from 1 to 6, the number
        ' of cells in a row equals colspant.
        If wn_qtdcolunas > 0 Then
            htm_celula("B", titulo, larg_tit, "30", "left", cor_letratit, cor_celtit, "", 8)
        End If
        If wn_qtdcolunas > 0 Then
            htm_celula("B", rowSeguradora.Item("col1"), larg_cel, "30", "center", cor_letratit, cor_celtit, "", 7)
        End If
        If wn_qtdcolunas > 1 Then
            htm_celula("B", rowSeguradora.Item("col2"), larg_cel, "30", "center", cor_letratit, cor_celtit, "", 7)
        End If
        If wn_qtdcolunas > 2 Then
            htm_celula("B", rowSeguradora.Item("col3"), larg_cel, "30", "center", cor_letratit, cor_celtit, "", 7)
        End If
        If wn_qtdcolunas > 3 Then
            htm_celula("B", rowSeguradora.Item("col4"), larg_cel, "30", "center", cor_letratit, cor_celtit, "", 7)
        End If
        If wn_qtdcolunas > 4 Then
            htm_celula("B", rowSeguradora.Item("col5"), larg_cel, "30", "center", cor_letratit, cor_celtit, "", 7)
        End If
        If wn_qtdcolunas > 5 Then
            htm_celula("B", rowSeguradora.Item("col6"), larg_cel, "30", "center", cor_letratit, cor_celtit, "", 7)
        End If
        htm += "</tr>" & Chr(13) + Chr(10)

        rowSeguradora = Nothing

        For wn_xi = 0 To ds.Tables(tabela).Rows.Count - 1

            Dim rowDados As DataRow
            rowDados = ds.Tables(tabela).Rows(wn_xi)

            htm += "<tr>" & Chr(13) + Chr(10)

            ' Payment rows whose description is "TOTAL" (exact case after trimming), or "A VISTA"
            ' / "Á VISTA" (any case), are rendered bold ("B"). Every other row uses "N" (normal).
            If (tabela = "Pagamento") And ((Trim(rowDados.Item("descricao")) = "TOTAL") Or (UCase(Trim(rowDados.Item("descricao"))) = "A VISTA") Or (UCase(Trim(rowDados.Item("descricao"))) = "Á VISTA")) Then

                If wn_qtdcolunas > 0 Then
                    htm_celula("B", rowDados.Item("descricao"), larg_tit, "15", "left", cor_letrades, cor_celdes, "", 7)
                End If
                If wn_qtdcolunas > 0 Then
                    ' DBNull column values are turned into "" before texto_enter. The descricao
                    ' column gets no such check.
                    htm_celula("B", texto_enter(IIf(IsDBNull(rowDados.Item("col1")), "", rowDados.Item("col1"))), larg_cel, "15", "center", cor_letrades, cor_celdes, "", 7)
                End If
                If wn_qtdcolunas > 1 Then
                    htm_celula("B", texto_enter(IIf(IsDBNull(rowDados.Item("col2")), "", rowDados.Item("col2"))), larg_cel, "15", "center", cor_letrades, cor_celdes, "", 7)
                End If
                If wn_qtdcolunas > 2 Then
                    htm_celula("B", texto_enter(IIf(IsDBNull(rowDados.Item("col3")), "", rowDados.Item("col3"))), larg_cel, "15", "center", cor_letrades, cor_celdes, "", 7)
                End If
                If wn_qtdcolunas > 3 Then
                    htm_celula("B", texto_enter(IIf(IsDBNull(rowDados.Item("col4")), "", rowDados.Item("col4"))), larg_cel, "15", "center", cor_letrades, cor_celdes, "", 7)
                End If
                If wn_qtdcolunas > 4 Then
                    htm_celula("B", texto_enter(IIf(IsDBNull(rowDados.Item("col5")), "", rowDados.Item("col5"))), larg_cel, "15", "center", cor_letrades, cor_celdes, "", 7)
                End If
                If wn_qtdcolunas > 5 Then
                    htm_celula("B", texto_enter(IIf(IsDBNull(rowDados.Item("col6")), "", rowDados.Item("col6"))), larg_cel, "15", "center", cor_letrades, cor_celdes, "", 7)
                End If
            Else


                If wn_qtdcolunas > 0 Then
                    htm_celula("N", rowDados.Item("descricao"), larg_tit, "15", "left", cor_letrades, cor_celdes, "", 7)
                End If

                If wn_qtdcolunas > 0 Then
                    htm_celula("N", texto_enter(IIf(IsDBNull(rowDados.Item("col1")), "", rowDados.Item("col1"))), larg_cel, "15", "center", cor_letrades, cor_celdes, "", 7)
                End If
                If wn_qtdcolunas > 1 Then
                    htm_celula("N", texto_enter(IIf(IsDBNull(rowDados.Item("col2")), "", rowDados.Item("col2"))), larg_cel, "15", "center", cor_letrades, cor_celdes, "", 7)
                End If
                If wn_qtdcolunas > 2 Then
                    htm_celula("N", texto_enter(IIf(IsDBNull(rowDados.Item("col3")), "", rowDados.Item("col3"))), larg_cel, "15", "center", cor_letrades, cor_celdes, "", 7)
                End If
                If wn_qtdcolunas > 3 Then
                    htm_celula("N", texto_enter(IIf(IsDBNull(rowDados.Item("col4")), "", rowDados.Item("col4"))), larg_cel, "15", "center", cor_letrades, cor_celdes, "", 7)
                End If
                If wn_qtdcolunas > 4 Then
                    htm_celula("N", texto_enter(IIf(IsDBNull(rowDados.Item("col5")), "", rowDados.Item("col5"))), larg_cel, "15", "center", cor_letrades, cor_celdes, "", 7)
                End If
                If wn_qtdcolunas > 5 Then
                    htm_celula("N", texto_enter(IIf(IsDBNull(rowDados.Item("col6")), "", rowDados.Item("col6"))), larg_cel, "15", "center", cor_letrades, cor_celdes, "", 7)
                End If
            End If
            htm += "</tr>" & Chr(13) + Chr(10)

            rowDados = Nothing
        Next
        htm += "<tr>" & Chr(13) + Chr(10)
        ' The spacer row is white on white and spans colspant columns, so it stretches across the
        ' full 620 width whatever the column count.
        htm_celula("N", "&nbsp;", "620", "15", "center", "#FFFFFF", "#FFFFFF", colspant, 7)
        htm += "</tr>" & Chr(13) + Chr(10)
        Return True
    End Function

    ''' <summary>
    ''' Writes the coverage list as two-cell rows. The item name sits in a title-width cell, and its
    ''' coverage text spans all data columns (colspand, width larg_celcobi). This keeps each row
    ''' aligned with the comparison sections that share the same table.
    ''' </summary>
    Function htm_coberturaitem(ByVal ds As DataSet, ByVal titulo As String, ByVal tabela As String)
        Dim wn_aux As Integer

        htm += "<tr>" & Chr(13) + Chr(10)
        htm_celula("B", titulo, larg_tit, "30", "left", cor_letratit, cor_celtit, colspant, 8)
        htm += "</tr>" & Chr(13) + Chr(10)
        For wn_aux = 0 To ds.Tables(tabela).Rows.Count - 1
            Dim rowDados As DataRow
            rowDados = ds.Tables(tabela).Rows(wn_aux)
            htm += "<tr>" & Chr(13) + Chr(10)
            htm_celula("N", rowDados.Item("itemcobertura"), larg_tit, "15", "left", cor_letrades, cor_celdes, "1", 7)
            ' ToString turns a DBNull coverage value into an empty string rather than failing.
            htm_celula("N", rowDados.Item("cobertura").ToString, larg_celcobi, "15", "left", cor_letrades, cor_celdes, colspand, 7)
            htm += "</tr>" & Chr(13) + Chr(10)
            rowDados = Nothing
        Next
        htm += "<tr>" & Chr(13) + Chr(10)
        htm_celula("N", "&nbsp;", "620", "15", "center", "#FFFFFF", "#FFFFFF", colspant, 7)
        htm += "</tr>" & Chr(13) + Chr(10)

        Return True
    End Function

    ''' <summary>
    ''' Appends one &lt;td&gt; cell to htm. tipo "C" forces colspan 6, "B" wraps the text in bold,
    ''' and any other value gives a plain cell. The colspan attribute is written only when a
    ''' non-empty colspan is passed. Colours and the font face come from the arguments, and the
    ''' border colour always comes from cor_borda.
    ''' </summary>
    Function htm_celula(ByVal tipo As String, ByVal titulo As String, ByVal largura As String, ByVal altura As String, ByVal alinhamento As String, ByVal corletra As String, ByVal corfundo As String, ByVal colspan As String, ByVal wn_fonte As Byte)
        ' The global wn_aumentofonte is added to every size. The sum must fit in a Byte (0..255),
        ' or the assignment fails.
        wn_fonte = wn_fonte + wn_aumentofonte
        If tipo = "C" Then
            htm += "<td width='" & largura & "'height='" & altura & "' bgcolor='" & corfundo & "' bordercolor='" & cor_borda & "' bordercolorlight='" & cor_borda & "' bordercolordark='" & cor_borda & "' colspan='6'>" & Chr(13) + Chr(10)
        Else
            If colspan = "" Then
                htm += "<td width='" & largura & "'height='" & altura & "' bgcolor='" & corfundo & "' bordercolor='" & cor_borda & "' bordercolorlight='" & cor_borda & "' bordercolordark='" & cor_borda & "'>" & Chr(13) + Chr(10)
            Else
                htm += "<td width='" & largura & "'height='" & altura & "' bgcolor='" & corfundo & "' bordercolor='" & cor_borda & "' bordercolorlight='" & cor_borda & "' bordercolordark='" & cor_borda & "' colspan='" & colspan & "'>" & Chr(13) + Chr(10)
            End If
        End If
        htm += "<p align='" & alinhamento & "'>" & Chr(13) + Chr(10)
        If tipo = "B" Then
            htm += "<b>" & Chr(13) + Chr(10)
        End If
        ' Str puts a leading space before non-negative numbers, so size 7 is written as
        ' "font-size:  7pt".
        htm += "<font face='Arial' style='font-size: " & Str(wn_fonte) & "pt' color='" & corletra & "'>" & Chr(13) + Chr(10)
        htm += texto_enter(titulo) & Chr(13) + Chr(10)
        htm += "</font>" & Chr(13) + Chr(10)
        If tipo = "B" Then
            htm += "</b>" & Chr(13) + Chr(10)
        End If
        htm += "</td>" & Chr(13) + Chr(10)
        Return True
    End Function
    ''' <summary>
    ''' Writes the logo row. Its first cell holds the "recomendar" text in bold red on white with
    ''' height 55, and it is followed by one image cell per data column. Each cell gets the column's
    ''' image path and a content id logo1..logo6 matching its position.
    ''' </summary>
    Function htm_titlogo(ByVal ds As DataSet)
        htm += "<tr>" & Chr(13) + Chr(10)
        htm_celula("B", ds.Tables("Logo").Rows(0).Item("recomendar").ToString, larg_tit, "55", "left", "#FF0000", "#FFFFFF", "", 7)
        Dim rowLogo As DataRow
        rowLogo = ds.Tables("logo").Rows(0)
        If wn_qtdcolunas > 0 Then
            htm_cellogo(rowLogo.Item("col1").ToString, "logo1")
        End If
        If wn_qtdcolunas > 1 Then
            htm_cellogo(rowLogo.Item("col2").ToString, "logo2")
        End If
        If wn_qtdcolunas > 2 Then
            htm_cellogo(rowLogo.Item("col3").ToString, "logo3")
        End If
        If wn_qtdcolunas > 3 Then
            htm_cellogo(rowLogo.Item("col4").ToString, "logo4")
        End If
        If wn_qtdcolunas > 4 Then
            htm_cellogo(rowLogo.Item("col5").ToString, "logo5")
        End If
        If wn_qtdcolunas > 5 Then
            htm_cellogo(rowLogo.Item("col6").ToString, "logo6")
        End If
        rowLogo = Nothing
        htm += "</tr>" & Chr(13) + Chr(10)
        Return True
    End Function
    ''' <summary>
    ''' Emits one logo cell. A non-blank path is opened only to read its pixel size. The size is
    ''' then scaled down, keeping the aspect ratio, to fit a 60-pixel-wide or 50-pixel-high box. A
    ''' blank path gives an empty cell.
    ''' </summary>
    Function htm_cellogo(ByVal imagem As String, ByVal logo As String)
        If Trim(imagem) <> "" Then
            ' Using disposes the image right after the size is read, so the file is not held open
            ' while the HTML is built.
            Using imgLogo As System.Drawing.Image = System.Drawing.Image.FromFile(imagem)
                wn_largura = imgLogo.Width
                wn_altura = imgLogo.Height
            End Using
            ' An image more than twice as wide as it is tall is capped by width, and any other
            ' image by height. For example, 200×50 becomes 60×15 (factor 0.3), and 80×100 becomes
            ' 40×50 (factor 0.5). Images already inside the limits keep their size.
            If wn_largura / 2 > wn_altura Then
                If wn_largura > 60 Then
                    wn_aux = 60 / wn_largura
                    wn_largura = 60
                    wn_altura = wn_altura * wn_aux
                End If
            Else
                If wn_altura > 50 Then
                    wn_aux = 50 / wn_altura
                    wn_altura = 50
                    wn_largura = wn_largura * wn_aux
                End If
            End If
            ' The sizes are kept in module-level string fields. They are written only when a path
            ' is given and read only in the image branch below.
            wc_largura = Str(wn_largura)
            wc_altura = Str(wn_altura)
        End If
        htm += "<td width='" & larg_cel & "'height='60' bgcolor='ffffff' bordercolor='" & cor_borda & "' bordercolorlight='" & cor_borda & "' bordercolordark='" & cor_borda & "' align='center'>" & Chr(13) + Chr(10)
        If Trim(imagem) <> "" Then
            ' When the first send option on the email form is checked, the image is referenced as
            ' "cid:logoN", a MIME content id for an embedded attachment. Otherwise the raw file
            ' path is placed in src.
            If frmCentraldeEmail.optEnvio1.Checked = True Then
                htm += "<img border='0' src='cid:" + logo + "' width='" + wc_largura + "' height='" + wc_altura + "'>" & Chr(13) + Chr(10)
            Else
                htm += "<img border='0' src='" + imagem + "' width='" + wc_largura + "' height='" + wc_altura + "'>" & Chr(13) + Chr(10)
            End If
        Else
            htm += "&nbsp;"
        End If
        htm += "</td>" & Chr(13) + Chr(10)
        Return True
    End Function
End Module
