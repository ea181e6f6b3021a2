' Keeps a set of comparison grids in step with the insurer/product selections listed in dbgSel.
' Each dbgSel row owns one value column: index row+2 in dbgCoberturas, dbgClausulas and dbgFormas,
' and index row+1 in dbgFranquias and dbgPL. monta_colunas shows and labels those columns, the
' swap, clear and copy helpers move their values, and the padrao functions fill one column with
' defaults read through the shared OleDb connection cn. Grid row n is read against row n of the
' dsaux coberturas or clausulas table. campos_calculo lays out up to six calculation panels and
' stores each panel's dbgSel row in txtCalcSegN, which the LostFocus handlers use to write edits
' back.
Imports System.Data
Imports System.Data.Odbc
Imports System.Data.OleDb
Imports System.Text

Imports VB = Microsoft.VisualBasic
Imports Microsoft.Win32

Partial Public Class frmOrcamentoRE
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes the panel value back to the dbgSel row whose index campos_calculo stored in
    ''' txtCalcSeg1, so panel 1 can stand for any selection row, not only row 0. The next five
    ''' handlers do the same for panels 2 to 6.
    ''' </summary>
    Private Sub calValSeg1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles calValSeg1.LostFocus
        Dim wn_row As Integer
        wn_row = Val(txtCalcSeg1.Text)
        dbgSel.Item("VALORCALCULO", wn_row).Value = calValSeg1.Value
    End Sub


    Private Sub calValSeg2_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles calValSeg2.LostFocus
        Dim wn_row As Integer
        wn_row = Val(txtCalcSeg2.Text)
        dbgSel.Item("VALORCALCULO", wn_row).Value = calValSeg2.Value
    End Sub

    Private Sub calValSeg3_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles calValSeg3.LostFocus
        Dim wn_row As Integer
        wn_row = Val(txtCalcSeg3.Text)
        dbgSel.Item("VALORCALCULO", wn_row).Value = calValSeg3.Value
    End Sub


    Private Sub calValSeg4_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles calValSeg4.LostFocus
        Dim wn_row As Integer
        wn_row = Val(txtCalcSeg4.Text)
        dbgSel.Item("VALORCALCULO", wn_row).Value = calValSeg4.Value
    End Sub


    Private Sub calValSeg5_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles calValSeg5.LostFocus
        Dim wn_row As Integer
        wn_row = Val(txtCalcSeg5.Text)
        dbgSel.Item("VALORCALCULO", wn_row).Value = calValSeg5.Value
    End Sub


    Private Sub calValSeg6_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles calValSeg6.LostFocus
        Dim wn_row As Integer
        wn_row = Val(txtCalcSeg6.Text)
        dbgSel.Item("VALORCALCULO", wn_row).Value = calValSeg6.Value
    End Sub


    ''' <summary>
    ''' Same write-back as the calValSeg handlers, but into VALORCA. Panel N's two fields share the
    ''' row index held in txtCalcSegN.
    ''' </summary>
    Private Sub calcaseg1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles calCASeg1.LostFocus
        Dim wn_row As Integer
        wn_row = Val(txtCalcSeg1.Text)
        dbgSel.Item("VALORCA", wn_row).Value = calCASeg1.Value
    End Sub

    Private Sub calcaseg2_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles calCASeg2.LostFocus
        Dim wn_row As Integer
        wn_row = Val(txtCalcSeg2.Text)
        dbgSel.Item("VALORCA", wn_row).Value = calCASeg2.Value
    End Sub


    Private Sub calcaseg3_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles calCASeg3.LostFocus
        Dim wn_row As Integer
        wn_row = Val(txtCalcSeg3.Text)
        dbgSel.Item("VALORCA", wn_row).Value = calCASeg3.Value
    End Sub

    Private Sub calcaseg4_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles calCASeg4.LostFocus
        Dim wn_row As Integer
        wn_row = Val(txtCalcSeg4.Text)
        dbgSel.Item("VALORCA", wn_row).Value = calCASeg4.Value
    End Sub

    Private Sub calcaseg5_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles calCASeg5.LostFocus
        Dim wn_row As Integer
        wn_row = Val(txtCalcSeg5.Text)
        dbgSel.Item("VALORCA", wn_row).Value = calCASeg5.Value
    End Sub


    Private Sub calcaseg6_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles calCASeg6.LostFocus
        Dim wn_row As Integer
        wn_row = Val(txtCalcSeg6.Text)
        dbgSel.Item("VALORCA", wn_row).Value = calCASeg6.Value
    End Sub

    ''' <summary>
    ''' Returns False when there are no selections and True otherwise. In both cases, every
    ''' selection column is hidden first, then re-shown and relabelled for each dbgSel row.
    ''' </summary>
    Function monta_colunas()
        'limpando colunas
        For wn_col As Byte = 2 To 7
            dbgCoberturas.Columns(wn_col).Visible = False
            dbgClausulas.Columns(wn_col).Visible = False
            ' dbgFranquias and dbgPL have one fewer leading column, so their selection columns run
            ' 1 to 6 where the other grids use 2 to 7.
            dbgFranquias.Columns(wn_col - 1).Visible = False
            dbgPL.Columns(wn_col - 1).Visible = False
            dbgFormas.Columns(wn_col).Visible = False
        Next

        ' Besides signalling an empty selection, this return keeps the Byte loop below from taking
        ' Rows.Count - 1 = -1 as its bound, which cannot convert to Byte.
        If dbgSel.Rows.Count = 0 Then
            Return False
        End If
        Dim wc_coluna As String
        For wn_col As Byte = 0 To dbgSel.Rows.Count - 1
            ' Header text is "insurer / product" from the same dbgSel row, so column order always
            ' follows dbgSel row order.
            wc_coluna = dbgSel.Item("SEGURADORASEL", wn_col).Value & " / " & dbgSel.Item("PRODUTOSEL", wn_col).Value

            dbgCoberturas.Columns(wn_col + 2).Visible = True
            dbgCoberturas.Columns(wn_col + 2).HeaderText = wc_coluna


            dbgClausulas.Columns(wn_col + 2).Visible = True
            dbgClausulas.Columns(wn_col + 2).HeaderText = wc_coluna

            dbgFranquias.Columns(wn_col + 1).Visible = True
            dbgFranquias.Columns(wn_col + 1).HeaderText = wc_coluna

            dbgPL.Columns(wn_col + 1).Visible = True
            dbgPL.Columns(wn_col + 1).HeaderText = wc_coluna

            dbgFormas.Columns(wn_col + 2).Visible = True
            dbgFormas.Columns(wn_col + 2).HeaderText = wc_coluna


        Next

        Return True

    End Function
    '********** TROCA COLUNAS DA GRADE COM VALOR ENTRE COLUNA A COLUNA B
    Function troca_coluna(ByVal wn_col1 As Byte, ByVal wn_col2 As Byte)
        ' wn_col1 and wn_col2 are 1-based selection numbers. Offset 1 maps them to columns 2-7,
        ' and offset 0 maps them to columns 1-6. Example: swapping 1 and 3 exchanges columns 2 and
        ' 4 of dbgCoberturas but columns 1 and 3 of dbgFranquias.
        troca_coluna_aux(wn_col1, wn_col2, 1, dbgCoberturas, "AUXCOBERTURA")
        troca_coluna_aux(wn_col1, wn_col2, 1, dbgClausulas, "AUXCLAUSULA")
        troca_coluna_aux(wn_col1, wn_col2, 0, dbgFranquias, "AUXFRANQUIA")
        troca_coluna_aux(wn_col1, wn_col2, 0, dbgPL, "AUXPL")
        troca_coluna_aux(wn_col1, wn_col2, 1, dbgFormas, "AUXFORMA")
        ' Headers are rebuilt from dbgSel, which this function does not reorder. The labels only
        ' match the swapped values if dbgSel already reflects the new order.
        monta_colunas()
        Return True
    End Function

    '********** AUXILIAR DE CHAMADA PARA TROCAR COLUNAS DA GRADE COM VALOR ENTRE COLUNA A COLUNA B
    Function troca_coluna_aux(ByVal wn_col1 As Byte, ByVal wn_col2 As Byte, ByVal wn_difindice As Byte, ByVal dbgTroca As System.Windows.Forms.DataGridView, ByVal wc_nomecoluna As String)
        ' A three-step swap per row that uses the named auxiliary column of the same grid as
        ' temporary storage. That column must exist in each grid passed in, and afterwards it
        ' holds the old wn_col1 value.
        For wn_linha As Integer = 0 To dbgTroca.Rows.Count - 1
            dbgTroca.Item(wc_nomecoluna, wn_linha).Value = dbgTroca.Item(wn_col1 + wn_difindice, wn_linha).Value
            dbgTroca.Item(wn_col1 + wn_difindice, wn_linha).Value = dbgTroca.Item(wn_col2 + wn_difindice, wn_linha).Value
            dbgTroca.Item(wn_col2 + wn_difindice, wn_linha).Value = dbgTroca.Item(wc_nomecoluna, wn_linha).Value
        Next
        Return True
    End Function

    '********** LIMPA VALOR DE UMA COLUNA DO GRID
    Function limpa_coluna(ByVal wn_col As Byte)
        ' wn_col is 1-based, as in troca_coluna. Clearing selection 2 blanks column 3 of
        ' dbgCoberturas and dbgFormas and column 2 of dbgFranquias and dbgPL. dbgClausulas is left
        ' as it is.
        For wn_linha As Integer = 0 To dbgCoberturas.Rows.Count - 1
            dbgCoberturas.Item(wn_col + 1, wn_linha).Value = ""

        Next
        For wn_linha As Integer = 0 To dbgFranquias.Rows.Count - 1
            dbgFranquias.Item(wn_col, wn_linha).Value = ""
        Next

        For wn_linha As Integer = 0 To dbgPL.Rows.Count - 1
            dbgPL.Item(wn_col, wn_linha).Value = ""
        Next

        For wn_linha As Integer = 0 To dbgFormas.Rows.Count - 1
            dbgFormas.Item(wn_col + 1, wn_linha).Value = ""
        Next
        Return True
    End Function

    '******************** COMPOE GRADE DE CALCULO PRO RATA DIA  ******************************
    Function campos_calculo()
        ' Builds the calculation panels from scratch on every call. Each qualifying dbgSel row
        ' gets the next free panel, and the row's index is recorded so the LostFocus handlers know
        ' where to write edits.
        Dim wc_calculo As String
        Dim wn_calculo As Byte

        Dim wn_lincalculo As Byte
        wn_lincalculo = 1

        ' All panels and the button are hidden first, so panels left over from an earlier, larger
        ' selection do not stay visible.
        pnlSeg1.Visible = False
        pnlSeg2.Visible = False
        pnlSeg3.Visible = False
        pnlSeg4.Visible = False
        pnlSeg5.Visible = False
        pnlSeg6.Visible = False

        cmdParcelasDiferentes.Visible = False

        ' With no selections, everything stays hidden and bloqueia_colunas_parcelas is not called,
        ' so pnlLegenda keeps whatever state it had. This also keeps the Byte loop from a -1
        ' bound.
        If dbgSel.RowCount = 0 Then
            Return True
        End If

        For wn_calculo = 0 To dbgSel.Rows.Count - 1
            wc_calculo = dbgSel.Item("SEGURADORASEL", wn_calculo).Value & " / " & dbgSel.Item("PRODUTOSEL", wn_calculo).Value
            ' A single row with TIPOPARCELA "O" is enough to show the button; it is never hidden
            ' again inside the loop.
            If dbgSel.Item("TIPOPARCELA", wn_calculo).Value = "O" Then
                cmdParcelasDiferentes.Visible = True
            End If

            'SO TEM O OBJETO COM VALOR SE ESTA SENDO USADO A TABELA PARAMETRO
            If dbgSel.Item("TEMPARAMETRO", wn_calculo).Value = "S" And dbgSel.Item("TIPOPARCELAUSADO", wn_calculo).Value <> "D" Then
                ' Only rows with TEMPARAMETRO "S" and TIPOPARCELAUSADO other than "D" get a panel.
                ' wn_lincalculo is the next free panel, so panels fill without gaps. Example: if
                ' only rows 0 and 2 qualify, row 0 uses panel 1 and row 2 uses panel 2 with
                ' txtCalcSeg2 = 2, so calValSeg2_LostFocus writes to dbgSel row 2.
                Select Case wn_lincalculo
                    Case 1
                        pnlSeg1.Visible = True
                        lblCalcSeg1.Text = wc_calculo
                        txtCalcSeg1.Text = wn_calculo
                        calValSeg1.Value = valor(dbgSel.Item("VALORCALCULO", wn_calculo).Value)
                        calCASeg1.Value = valor(dbgSel.Item("VALORCA", wn_calculo).Value)
                        wn_lincalculo = 2

                    Case 2
                        pnlSeg2.Visible = True
                        lblCalcSeg2.Text = wc_calculo
                        txtCalcSeg2.Text = wn_calculo
                        calValSeg2.Value = valor(dbgSel.Item("VALORCALCULO", wn_calculo).Value)
                        calCASeg2.Value = valor(dbgSel.Item("VALORCA", wn_calculo).Value)
                        wn_lincalculo = 3
                    Case 3
                        pnlSeg3.Visible = True
                        lblCalcSeg3.Text = wc_calculo
                        txtCalcSeg3.Text = wn_calculo
                        calValSeg3.Value = valor(dbgSel.Item("VALORCALCULO", wn_calculo).Value)
                        calCASeg3.Value = valor(dbgSel.Item("VALORCA", wn_calculo).Value)
                        wn_lincalculo = 4
                    Case 4
                        pnlSeg4.Visible = True
                        lblCalcSeg4.Text = wc_calculo
                        txtCalcSeg4.Text = wn_calculo
                        calValSeg4.Value = valor(dbgSel.Item("VALORCALCULO", wn_calculo).Value)
                        calCASeg4.Value = valor(dbgSel.Item("VALORCA", wn_calculo).Value)
                        wn_lincalculo = 5
                    Case 5
                        pnlSeg5.Visible = True
                        lblCalcSeg5.Text = wc_calculo
                        txtCalcSeg5.Text = wn_calculo
                        calValSeg5.Value = valor(dbgSel.Item("VALORCALCULO", wn_calculo).Value)
                        calCASeg5.Value = valor(dbgSel.Item("VALORCA", wn_calculo).Value)
                        wn_lincalculo = 6
                    Case 6
                        pnlSeg6.Visible = True
                        lblCalcSeg6.Text = wc_calculo
                        txtCalcSeg6.Text = wn_calculo
                        calValSeg6.Value = valor(dbgSel.Item("VALORCALCULO", wn_calculo).Value)
                        calCASeg6.Value = valor(dbgSel.Item("VALORCA", wn_calculo).Value)

                End Select
            End If
        Next
        ' Runs after the panels are set up, so dbgFormas locking reflects the same
        ' TIPOPARCELAUSADO values.
        bloqueia_colunas_parcelas()
        Return True

    End Function


    ''' <summary>
    ''' Locks the dbgFormas column of each selection whose TIPOPARCELAUSADO is "D" and shows it in
    ''' light green. Every other selection column is unlocked and set back to white, so repeated
    ''' calls stay consistent.
    ''' </summary>
    Function bloqueia_colunas_parcelas()

        Dim wl_bloqueio As Boolean
        wl_bloqueio = False
        For wn_linha As Byte = 0 To dbgSel.Rows.Count - 1
            If dbgSel.Item("TIPOPARCELAUSADO", wn_linha).Value = "D" Then
                ' Selection row n maps to dbgFormas column n+2; for example, row 1 maps to column
                ' 3.
                dbgFormas.Columns(wn_linha + 2).ReadOnly = True
                dbgFormas.Columns(wn_linha + 2).DefaultCellStyle.BackColor = Color.LightGreen
                wl_bloqueio = True

            Else
                dbgFormas.Columns(wn_linha + 2).ReadOnly = False
                dbgFormas.Columns(wn_linha + 2).DefaultCellStyle.BackColor = Color.White
            End If
        Next
        ' The legend is visible only while at least one column is locked.
        pnlLegenda.Visible = wl_bloqueio
        Return True
    End Function

    ''' <summary>
    ''' Fills the first selection column (index 2) of dbgCoberturas and the CHKCOBERTURA check from
    ''' the dsaux coberturas table, row for row. The grid must have at least as many rows as the
    ''' table.
    ''' </summary>
    Function padraocobertura_coluna1()
        For wn_linha As Integer = 0 To dsaux.Tables("coberturas").Rows.Count - 1
            Dim wds_reader As DataRow
            wds_reader = dsaux.Tables("coberturas").Rows(wn_linha)

            'NAO MARCA O CHECK DE "CONTRATADO" PARA A PRIMEIRA COLUNA, SE ESTIVER NO MODO ALTERACAO
            If wl_existe Then
                dbgCoberturas.Item("CHKCOBERTURA", wn_linha).Value = False
            Else
                'para mostrar vigente
                dbgCoberturas.Item("CHKCOBERTURA", wn_linha).Value = VB.IIf(wds_reader.Item("padraoexibe") = "S", True, False)
            End If


            ' For situacao "N", padrao is read with Val and formatted with two decimals. For
            ' example, "1500" becomes 1,500.00, with separators following the current culture. Any
            ' other situacao copies padrao as it is.
            If wds_reader.Item("situacao") = "N" Then
                dbgCoberturas.Item(2, wn_linha).Value = VB.Format(Val((wds_reader.Item("padrao"))), "###,###,##0.00")
            Else
                ' mudado em 16/08/06 para preencher sempre que tiver algo no padrao
                dbgCoberturas.Item(2, wn_linha).Value = wds_reader.Item("padrao")
            End If

            wds_reader = Nothing
        Next
        Return True
    End Function

    ''' <summary>
    ''' Indices are 0-based selection numbers: copying 0 to 2 copies column 2 into column 4 of
    ''' dbgCoberturas only.
    ''' </summary>
    Function copia_padraocobertura(ByVal wn_origem As Byte, ByVal wn_destino As Byte)

        Dim wn_linha As Integer
        For wn_linha = 0 To dbgCoberturas.Rows.Count - 1
            dbgCoberturas.Item(wn_destino + 2, wn_linha).Value = dbgCoberturas.Item(wn_origem + 2, wn_linha).Value
        Next
        Return True
    End Function


    ''' <summary>
    ''' After an edit in a selection column, numeric coverages are normalized. An edit in the first
    ''' column (2) is then copied to columns 3 to 7, including hidden ones, overwriting them. An
    ''' edit in any other column affects only that cell.
    ''' </summary>
    Private Sub dbgCoberturas_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dbgCoberturas.CellEndEdit
        Dim dbgResp As System.Windows.Forms.DataGridView
        dbgResp = dbgCoberturas
        'testa coluna da segurado
        If e.ColumnIndex >= 2 And e.ColumnIndex <= 7 Then

            ' The table row is chosen by CurrentRow.Index, so this relies on the current row being
            ' the edited row.
            If dsaux.Tables("coberturas").Rows(dbgResp.CurrentRow.Index).Item("situacao") = "N" Then
                ' Rotinas.numero_grid turns the typed value into a number, which is then shown
                ' with two decimals in the current culture.
                dbgResp.Item(e.ColumnIndex, e.RowIndex).Value = Format(Rotinas.numero_grid(dbgResp.Item(e.ColumnIndex, e.RowIndex).Value, 999999999), "###,###,##0.00")
            End If

            If e.ColumnIndex = 2 Then
                For wn_coluna As Integer = e.ColumnIndex + 1 To 7
                    dbgResp.Item(wn_coluna, e.RowIndex).Value = dbgResp.Item(e.ColumnIndex, e.RowIndex).Value
                Next
            End If
        End If
        dbgResp = Nothing
    End Sub

    ''' <summary>
    ''' The assistant dialog opens modally and only when there are coverage items to work on.
    ''' </summary>
    Private Sub cmdAssistenteCobertura_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAssistenteCobertura.Click

        If dbgCoberturasItem.Rows.Count = 0 Then
            Exit Sub
        End If

        frmAssistenteCobertura.ShowDialog()

    End Sub

    ''' <summary>
    ''' Copies the current item's DESCRITEMCOBERTURA down to every row below it. Rows above are
    ''' untouched.
    ''' </summary>
    Private Sub cmdRepetirCoberturaItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRepetirCoberturaItem.Click
        If dbgCoberturasItem.Rows.Count = 0 Or dbgCoberturasItem.Rows.Count = 1 Then
            Exit Sub
        End If
        ' Nothing to copy when the current row is already the last one.
        If dbgCoberturasItem.CurrentRow.Index = dbgCoberturasItem.Rows.Count - 1 Then
            Exit Sub
        End If

        For wn_linha As Integer = dbgCoberturasItem.CurrentRow.Index + 1 To dbgCoberturasItem.Rows.Count - 1
            dbgCoberturasItem.Item("DESCRITEMCOBERTURA", wn_linha).Value = dbgCoberturasItem.Item("DESCRITEMCOBERTURA", dbgCoberturasItem.CurrentRow.Index).Value

        Next

    End Sub

    '********** COBERTURA
    '********** BUSCA PADRAO POSSIVEL PARA UMA COLUNA
    Function padrao_cobertura(ByVal wn_coluna As Byte)
        ' wn_coluna is a 0-based selection number, and its grid column is wn_coluna+2. For each
        ' coverage row, the first detcobertura description by ordem for that insurer is used. If
        ' there is none, the table's padrao is used, formatted as in padraocobertura_coluna1. cn
        ' is not opened here, so the caller must have it open.
        Dim wn_colunadestino As Byte

        wn_colunadestino = wn_coluna + 2
        For wn_linha As Integer = 0 To dbgCoberturas.Rows.Count - 1

            Dim cmdbuscapadrao As New OleDbCommand
            Dim rsreader As OleDbDataReader
            cmdbuscapadrao.CommandText = "select top 1 descr from detcobertura where codcobertura=@pcodcobertura and codseguradora=@pcodseguradora order by ordem"
            cmdbuscapadrao.Connection = cn
            cmdbuscapadrao.Parameters.Add("pcodcobertura", OleDbType.Integer)
            cmdbuscapadrao.Parameters.Add("pcodseguradora", OleDbType.Integer)
            cmdbuscapadrao.Parameters("pcodcobertura").Value = dsaux.Tables("coberturas").Rows(wn_linha).Item("codigo")

            ' CODSEGSEL is read with Val, so a non-numeric value becomes 0 and matches no insurer,
            ' falling back to padrao.
            cmdbuscapadrao.Parameters("pcodseguradora").Value = Convert.ToInt32(Val(dbgSel.Item("CODSEGSEL", wn_coluna).Value))

            rsreader = cmdbuscapadrao.ExecuteReader
            If rsreader.Read Then
                dbgCoberturas.Item(wn_colunadestino, wn_linha).Value = rsreader.GetString(0)
            Else
                With dsaux.Tables("coberturas").Rows(wn_linha)
                    If .Item("situacao") = "N" Then
                        dbgCoberturas.Item(wn_colunadestino, wn_linha).Value = VB.Format(Val(.Item("padrao")), "###,###,##0.00")
                    Else
                        dbgCoberturas.Item(wn_colunadestino, wn_linha).Value = .Item("padrao")
                    End If
                End With
            End If
            ' The reader is closed before the next row's command runs, since an OleDb connection
            ' allows only one open reader.
            rsreader.Close()
        Next
        Return True
    End Function

    '********** CLAUSULA
    '********** BUSCA PADRAO POSSIVEL PARA UMA COLUNA
    Function padrao_clausula(ByVal wn_coluna As Byte)
        ' Same lookup as padrao_cobertura but against detclausula, with cn again expected open. It
        ' only writes to rows whose CHKCLAUSULA is checked; unchecked rows keep their current
        ' text.
        Dim wn_colunadestino As Byte
        wn_colunadestino = wn_coluna + 2
        For wn_linha As Integer = 0 To dbgClausulas.Rows.Count - 1
            If dbgClausulas.Item("CHKCLAUSULA", wn_linha).Value = True Then

                Dim cmdbuscapadrao As New OleDbCommand
                Dim rsreader As OleDbDataReader
                cmdbuscapadrao.CommandText = "select top 1 descr from detclausula where codclausula=@pcodclausula and codseguradora=@pcodseguradora order by ordem"
                cmdbuscapadrao.Connection = cn
                cmdbuscapadrao.Parameters.Add("pcodclausula", OleDbType.Integer)
                cmdbuscapadrao.Parameters.Add("pcodseguradora", OleDbType.Integer)
                cmdbuscapadrao.Parameters("pcodclausula").Value = dsaux.Tables("clausulas").Rows(wn_linha).Item("codigo")

                cmdbuscapadrao.Parameters("pcodseguradora").Value = Convert.ToInt32(Val(dbgSel.Item("CODSEGSEL", wn_coluna).Value))

                rsreader = cmdbuscapadrao.ExecuteReader
                If rsreader.Read Then
                    dbgClausulas.Item(wn_colunadestino, wn_linha).Value = rsreader.GetString(0)
                Else
                    ' With no detail row for this insurer, a checked clause shows "SIM".
                    dbgClausulas.Item(wn_colunadestino, wn_linha).Value = "SIM"
                End If
                rsreader.Close()
            End If
        Next
        Return True
    End Function


    ''' <summary>
    ''' Clicks on header cells (RowIndex -1) are ignored. A click on the check column toggles it
    ''' through acerta_selecao_clausula, which sets the value itself.
    ''' </summary>
    Private Sub dbgClausulas_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dbgClausulas.CellContentClick
        'CONTROLE DO CLIQUE NO CHECK DE "CONTRATADO"
        If e.RowIndex < 0 Then
            Exit Sub
        End If

        If e.ColumnIndex = 0 Then
            acerta_selecao_clausula(e.ColumnIndex, e.RowIndex)
        End If

    End Sub

    Private Sub dbgClausulas_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dbgClausulas.CellDoubleClick
        'CONTROLE DO CLIQUE NO DUPLO CLIQUE DO CHECK DE "CONTRATADO"
        If e.RowIndex < 0 Then
            Exit Sub
        End If

        ' The check column toggles here as well; selection columns 2 to 7 open the possibilities
        ' dialog.
        If e.ColumnIndex = 0 Then
            acerta_selecao_clausula(e.ColumnIndex, e.RowIndex)

        ElseIf e.ColumnIndex >= 2 And e.ColumnIndex <= 7 Then
            possibilidades_clausulas(e.ColumnIndex, e.RowIndex)

        End If
    End Sub

    ''' <summary>
    ''' A single click on a selection column also opens the possibilities dialog;
    ''' possibilidades_clausulas does nothing for unchecked clauses.
    ''' </summary>
    Private Sub dbgClausulas_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dbgClausulas.CellClick
        'buscar possibilidades para a clausula (clique unico)
        If e.RowIndex < 0 Then
            Exit Sub
        End If

        If e.ColumnIndex >= 2 And e.ColumnIndex <= 7 Then
            possibilidades_clausulas(e.ColumnIndex, e.RowIndex)
        End If

    End Sub

    ''' <summary>
    ''' Toggles the check by reading its current value. Unchecking blanks all six selection columns.
    ''' Checking fills each selected insurer's column with its first detclausula description, or
    ''' "SIM" if there is none.
    ''' </summary>
    Function acerta_selecao_clausula(ByVal wn_col As Byte, ByVal wn_row As Integer)

        If wn_col = 0 Then
            If dbgClausulas.Item(wn_col, wn_row).Value = True Then
                dbgClausulas.Item(wn_col, wn_row).Value = False
                ' MODIFICADO EM 21/12/05 PARA LIMPAR SE ESTIVER DESMARCADO
                ' MODIFICADO PARA IR ATE A COLUNA 7
                For wn_coluna As Byte = 2 To 7
                    dbgClausulas.Item(wn_coluna, wn_row).Value = ""
                Next
            Else
                dbgClausulas.Item(wn_col, wn_row).Value = True
                Dim cmdbuscapadrao As New OleDbCommand
                Dim rsreader As OleDbDataReader
                cmdbuscapadrao.CommandText = "select top 1 descr from detclausula where codclausula=@pcodclausula and codseguradora=@pcodseguradora order by ordem"
                cmdbuscapadrao.Connection = cn
                cmdbuscapadrao.Parameters.Add("pcodclausula", OleDbType.Integer)
                cmdbuscapadrao.Parameters.Add("pcodseguradora", OleDbType.Integer)
                cmdbuscapadrao.Parameters("pcodclausula").Value = dsaux.Tables("clausulas").Rows(wn_row).Item("codigo")
                ' Unlike the padrao functions, this opens cn itself and closes it in Finally. cn
                ' must therefore be closed on entry, and it is closed again even if a query fails.
                cn.Open()
                Try
                    ' wn_coluna runs 1-based over dbgSel rows: selection row 0 (wn_coluna 1) fills
                    ' grid column 2, and row 5 fills column 7.
                    For wn_coluna As Integer = 1 To dbgSel.RowCount
                        cmdbuscapadrao.Parameters("pcodseguradora").Value = Convert.ToInt32(Val(dbgSel.Item("CODSEGSEL", wn_coluna - 1).Value))
                        rsreader = cmdbuscapadrao.ExecuteReader
                        If rsreader.Read Then
                            dbgClausulas.Item(wn_coluna + 1, wn_row).Value = rsreader.GetString(0)
                        Else
                            ' ainda nao houve conteudo escolhido
                            dbgClausulas.Item(wn_coluna + 1, wn_row).Value = "SIM"
                        End If
                        rsreader.Close()
                    Next
                Finally
                    cn.Close()
                End Try
            End If
        End If
        Return True
    End Function

    ''' <summary>
    ''' Passes the clause code and the insurer of grid column wn_col to the dialog through shared
    ''' fields. Column 4 uses dbgSel row 2.
    ''' </summary>
    Function possibilidades_clausulas(ByVal wn_col As Integer, ByVal wn_row As Integer)
        If dbgClausulas.Item("CHKCLAUSULA", wn_row).Value = True Then

            wn_pclausula = dsaux.Tables("clausulas").Rows(wn_row).Item("codigo")
            wn_pseguradora = Convert.ToInt32(Val(dbgSel.Item("CODSEGSEL", wn_col - 2).Value))
            ' wl_confirma is cleared before the dialog opens, so a confirmation left from an
            ' earlier call cannot write wc_retclausula into this cell.
            wl_confirma = False
            frmPossibilidadeClausula.ShowDialog()
            ' The cell changes only when wl_confirma is True after the modal dialog closes;
            ' otherwise the previous text is kept.
            If wl_confirma Then
                dbgClausulas.Item(wn_col, wn_row).Value = wc_retclausula
            End If
        End If
        Return True
    End Function

    '********** FRANQUIA
    '********** BUSCA PADRAO POSSIVEL PARA UMA COLUNA
    Function padrao_franquia(ByVal wn_coluna As Byte)
        ' wn_coluna is a 0-based selection number, written to dbgFranquias column wn_coluna+1. One
        ' command is reused: the product stays fixed and only the coverage code changes per row.
        ' cn must already be open.
        Dim cmdbuscapadrao As OleDbCommand
        Dim wc_franquia As String
        Dim wo_franquia As Object
        Dim wn_colunadestino As Byte
        wn_colunadestino = wn_coluna + 1

        cmdbuscapadrao = New OleDbCommand
        wc_franquia = ""
        cmdbuscapadrao.CommandText = "select descrfranquia from prod_franquia where produto=@pproduto and codcobertura=@pcodcobertura"
        cmdbuscapadrao.Connection = cn
        cmdbuscapadrao.Parameters.Add("pproduto", OleDbType.Integer)
        cmdbuscapadrao.Parameters.Add("pcodcobertura", OleDbType.Integer)
        cmdbuscapadrao.Parameters("pproduto").Value = Convert.ToInt32(Val(dbgSel.Item("CODPROSEL", wn_coluna).Value))
        For wn_linha As Integer = 0 To dbgFranquias.Rows.Count - 1
            cmdbuscapadrao.Parameters("pcodcobertura").Value = dsaux.Tables("coberturas").Rows(wn_linha).Item("codigo")
            ' ExecuteScalar gives the first column of the first row. With no matching row it
            ' returns Nothing rather than DBNull, so that case takes the Else branch.
            wo_franquia = cmdbuscapadrao.ExecuteScalar
            If IsDBNull(wo_franquia) Then
                dbgFranquias.Item(wn_colunadestino, wn_linha).Value = ""
            Else
                wc_franquia = wo_franquia
                dbgFranquias.Item(wn_colunadestino, wn_linha).Value = wc_franquia
            End If
        Next
        Return True
    End Function

    Private Sub dbgFranquias_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dbgFranquias.CellEndEdit
        ' With a single coverage row, finishing an edit moves the cursor one column right if that
        ' column is visible. Any exception from changing CurrentCell inside CellEndEdit is
        ' ignored, and the cursor stays where it was.
        If dbgCoberturas.Rows.Count = 1 AndAlso _
            dbgFranquias.Columns(e.ColumnIndex + 1).Visible = True Then
            Try
                dbgFranquias.CurrentCell = dbgFranquias.Item(e.ColumnIndex + 1, e.RowIndex)
            Catch ex As Exception
            End Try
        End If
    End Sub

    '********** PREMIO LIQUIDO
    Private Sub dbgPL_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dbgPL.CellEndEdit
        Dim dbgResp As System.Windows.Forms.DataGridView
        Dim wn_valor As Decimal
        dbgResp = dbgPL
        ' Columns 1 to 6 are the selection columns of this grid; their values are normalized and
        ' shown with two decimals.
        If e.ColumnIndex >= 1 And e.ColumnIndex <= 6 Then
            wn_valor = Rotinas.numero_grid(dbgResp.Item(e.ColumnIndex, e.RowIndex).Value, 999999999)
            dbgResp.Item(e.ColumnIndex, e.RowIndex).Value = Format(wn_valor, "###,###,##0.00")
        End If
        dbgResp = Nothing
        ' Auto-advance to the next visible column depends on dbgBens having exactly one row. A
        ' failed move is ignored, as in dbgFranquias_CellEndEdit.
        If dbgBens.Rows.Count = 1 AndAlso _
            dbgPL.Columns(e.ColumnIndex + 1).Visible = True Then
            Try
                dbgPL.CurrentCell = dbgPL.Item(e.ColumnIndex + 1, e.RowIndex)
            Catch ex As Exception
            End Try
        End If
    End Sub

    Private Sub dbgFormas_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dbgFormas.CellEndEdit
        Dim dbgResp As System.Windows.Forms.DataGridView
        Dim wn_valor As Decimal
        dbgResp = dbgFormas
        ' Selection columns 2 to 7 are normalized to two-decimal numbers; columns locked by
        ' bloqueia_colunas_parcelas cannot be edited and so do not reach this handler.
        If e.ColumnIndex >= 2 And e.ColumnIndex <= 7 Then
            wn_valor = Rotinas.numero_grid(dbgResp.Item(e.ColumnIndex, e.RowIndex).Value, 999999999)
            dbgResp.Item(e.ColumnIndex, e.RowIndex).Value = Format(wn_valor, "###,###,##0.00")
        End If
        dbgResp = Nothing
    End Sub

End Class
