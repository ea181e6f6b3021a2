' Lays out a side-by-side comparison of up to six insurer/product choices across five grids:
' coverages, clauses, deductibles, PL and payment forms. Each row of dbgSel is one slot, shown as
' column row+2 in dbgCoberturas, dbgClausulas and dbgFormas and as column row+1 in dbgFranquias
' and dbgPL. monta_colunas shows and titles those slots, and the padrao_* functions fill a slot
' with defaults read through the connection cn or from the dsaux tables. The dsaux tables must
' line up row-for-row with the grids. campos_calculo binds up to six edit panels to dbgSel rows,
' and their LostFocus handlers write the edited values back into dbgSel. The CellEndEdit handlers
' reformat numeric cells.
Partial Public Class frmOrcamentoPessoas
    Inherits System.Windows.Forms.Form

    '
    ' CHAMADAS DE MÉTODOS DOS EVENTOS DO FORM, DE OUTROS ARQUIVOS
    '


    Private Sub calValSeg2_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles calValSeg2.LostFocus

        ' txtCalcSeg2 holds the dbgSel row index that campos_calculo stored for panel 2, so wn_col
        ' is a row of dbgSel, not a column. The other LostFocus handlers follow the same pattern
        ' for their own panel.
        Dim wn_col As Integer = Val(txtCalcSeg2.Text)
        dbgSel.Item("VALORCALCULO", wn_col).Value = calValSeg2.Value

    End Sub

    Private Sub calValSeg3_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles calValSeg3.LostFocus

        Dim wn_col As Integer = Val(txtCalcSeg3.Text)
        dbgSel.Item("VALORCALCULO", wn_col).Value = calValSeg3.Value

    End Sub

    Private Sub calValSeg4_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles calValSeg4.LostFocus

        Dim wn_col As Integer = Val(txtCalcSeg4.Text)
        dbgSel.Item("VALORCALCULO", wn_col).Value = calValSeg4.Value

    End Sub

    Private Sub calValSeg5_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles calValSeg5.LostFocus

        Dim wn_col As Integer = Val(txtCalcSeg5.Text)
        dbgSel.Item("VALORCALCULO", wn_col).Value = calValSeg5.Value

    End Sub

    Private Sub calValSeg6_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles calValSeg6.LostFocus

        Dim wn_col As Integer = Val(txtCalcSeg6.Text)
        dbgSel.Item("VALORCALCULO", wn_col).Value = calValSeg6.Value

    End Sub

    Private Sub calcaseg1_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles calCASeg1.LostFocus

        ' VALORCA is written here while VALORCALCULO is written by the calValSeg handlers; both
        ' use the same hidden row index of the panel.
        Dim wn_col As Integer = Val(txtCalcSeg1.Text)
        dbgSel.Item("VALORCA", wn_col).Value = calCASeg1.Value

    End Sub

    Private Sub calcaseg2_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles calCASeg2.LostFocus

        Dim wn_col As Integer = Val(txtCalcSeg2.Text)
        dbgSel.Item("VALORCA", wn_col).Value = calCASeg2.Value

    End Sub

    Private Sub calcaseg3_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles calCASeg3.LostFocus

        Dim wn_col As Integer = Val(txtCalcSeg3.Text)
        dbgSel.Item("VALORCA", wn_col).Value = calCASeg3.Value

    End Sub

    Private Sub calcaseg4_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles calCASeg4.LostFocus

        Dim wn_col As Integer = Val(txtCalcSeg4.Text)
        dbgSel.Item("VALORCA", wn_col).Value = calCASeg4.Value

    End Sub

    Private Sub calcaseg5_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles calCASeg5.LostFocus

        Dim wn_col As Integer = Val(txtCalcSeg5.Text)
        dbgSel.Item("VALORCA", wn_col).Value = calCASeg5.Value

    End Sub

    Private Sub calcaseg6_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles calCASeg6.LostFocus

        Dim wn_col As Integer = Val(txtCalcSeg6.Text)
        dbgSel.Item("VALORCA", wn_col).Value = calCASeg6.Value

    End Sub

    '
    ' FUNÇÕES COMUNS A ESTE DESENVOLVEDOR
    '


    Function monta_colunas()

        ' Byte counter: the loop bounds must stay in 0..255.
        Dim wn_col As Byte
        Dim wc_titulo As String

        'oculta os buracos
        For wn_col = 2 To 7
            ' Slot columns 2..7 (1..6 in the deductible and PL grids) are hidden first, so slots
            ' left over from a larger earlier selection disappear.
            dbgCoberturas.Columns(wn_col).Visible = False
            dbgClausulas.Columns(wn_col).Visible = False
            dbgFranquias.Columns(wn_col - 1).Visible = False
            dbgPL.Columns(wn_col - 1).Visible = False
            dbgFormas.Columns(wn_col).Visible = False
        Next

        'nao existe nada a considerar
        If dbgSel.Rows.Count = 0 Then
            ' Returns False when nothing is selected. This also keeps Rows.Count - 1 from being
            ' -1, which the Byte loop counter below cannot hold.
            Return (False)
        End If

        'mostra os buracos das seguradoras selecionadas
        For wn_col = 0 To dbgSel.Rows.Count - 1

            ' The header is "insurer / product" taken from the dbgSel row, e.g. row 2 titles
            ' column 4 of dbgCoberturas and column 3 of dbgFranquias.
            wc_titulo = dbgSel.Item("SEGURADORASEL", wn_col).Value & " / " & dbgSel.Item("PRODUTOSEL", wn_col).Value

            dbgCoberturas.Columns(wn_col + 2).Visible = True
            dbgCoberturas.Columns(wn_col + 2).HeaderText = wc_titulo
            dbgClausulas.Columns(wn_col + 2).Visible = True
            dbgClausulas.Columns(wn_col + 2).HeaderText = wc_titulo
            dbgFranquias.Columns(wn_col + 1).Visible = True
            dbgFranquias.Columns(wn_col + 1).HeaderText = wc_titulo
            dbgPL.Columns(wn_col + 1).Visible = True
            dbgPL.Columns(wn_col + 1).HeaderText = wc_titulo
            dbgFormas.Columns(wn_col + 2).Visible = True
            dbgFormas.Columns(wn_col + 2).HeaderText = wc_titulo

        Next

        Return (True)

    End Function

    ''' <summary>
    ''' Takes 1-based slot numbers. troca_coluna(1, 3) swaps columns 2 and 4 in the coverage, clause
    ''' and forms grids and columns 1 and 3 in the deductible and PL grids.
    ''' </summary>
    Function troca_coluna(ByVal wn_col1 As Byte, ByVal wn_col2 As Byte)

        troca_coluna_aux(wn_col1, wn_col2, 1, dbgCoberturas, "AUXCOBERTURA")
        troca_coluna_aux(wn_col1, wn_col2, 1, dbgClausulas, "AUXCLAUSULA")
        troca_coluna_aux(wn_col1, wn_col2, 0, dbgFranquias, "AUXFRANQUIA")
        troca_coluna_aux(wn_col1, wn_col2, 0, dbgPL, "AUXPL")
        troca_coluna_aux(wn_col1, wn_col2, 1, dbgFormas, "AUXFORMA")

        ' Headers are rebuilt from dbgSel's current row order, so they follow dbgSel rather than
        ' the swapped cells.
        monta_colunas()

        Return (True)

    End Function

    Function troca_coluna_aux(ByVal wn_col1 As Byte, ByVal wn_col2 As Byte, ByVal wn_difindice As Byte, _
                              ByVal dbgTroca As System.Windows.Forms.DataGridView, ByVal wc_nomecoluna As String)

        Dim wn_row As Integer

        For wn_row = 0 To dbgTroca.Rows.Count - 1

            ' The named auxiliary column of each row acts as the temporary holder for a three-step
            ' swap. Without it the first value would be lost when the second is copied over it.
            dbgTroca.Item(wc_nomecoluna, wn_row).Value = dbgTroca.Item(wn_col1 + wn_difindice, wn_row).Value
            dbgTroca.Item(wn_col1 + wn_difindice, wn_row).Value = dbgTroca.Item(wn_col2 + wn_difindice, wn_row).Value
            dbgTroca.Item(wn_col2 + wn_difindice, wn_row).Value = dbgTroca.Item(wc_nomecoluna, wn_row).Value

        Next

        Return (True)

    End Function

    ''' <summary>
    ''' Takes a 1-based slot number like troca_coluna. It clears that slot in the coverage,
    ''' deductible, PL and forms grids; dbgClausulas is not touched.
    ''' </summary>
    Function limpa_coluna(ByVal wn_col As Byte)

        '
        ' Usada para apagar uma coluna ao excluir
        '

        Dim wn_row As Integer

        For wn_row = 0 To dbgCoberturas.Rows.Count - 1
            dbgCoberturas.Item(wn_col + 1, wn_row).Value = ""
        Next

        For wn_row = 0 To dbgFranquias.Rows.Count - 1
            dbgFranquias.Item(wn_col, wn_row).Value = ""
        Next

        For wn_row = 0 To dbgPL.Rows.Count - 1
            dbgPL.Item(wn_col, wn_row).Value = ""
        Next

        For wn_row = 0 To dbgFormas.Rows.Count - 1
            dbgFormas.Item(wn_col + 1, wn_row).Value = ""
        Next

        Return (True)

    End Function

    Function campos_calculo()

        'acerta os campos dos valores das seguradoras seleciondas para possibilidare ediçãoi

        Dim wn_col As Byte
        Dim wn_segurador As Byte
        Dim wc_segurador As String

        ' wn_segurador is the next free panel (1..6), independent of the dbgSel row index.
        wn_segurador = 1

        pnlSeg1.Visible = False
        pnlSeg2.Visible = False
        pnlSeg3.Visible = False
        pnlSeg4.Visible = False
        pnlSeg5.Visible = False
        pnlSeg6.Visible = False

        cmdParcelasDiferentes.Visible = False

        ' The empty case returns before the Byte loop, leaving all panels and the button hidden.
        If dbgSel.RowCount = 0 Then
            Return (True)
        End If

        For wn_col = 0 To dbgSel.Rows.Count - 1

            wc_segurador = dbgSel.Item("SEGURADORASEL", wn_col).Value & " / " & dbgSel.Item("PRODUTOSEL", wn_col).Value

            'habilita o botão de reparacela de vários produtos associados a uma mesma seguradora
            If dbgSel.Item("TIPOPARCELA", wn_col).Value = "O" Then 'see for outro
                ' Shown if any selected row has TIPOPARCELA "O"; it is never hidden again inside
                ' the loop.
                cmdParcelasDiferentes.Visible = True
            End If

            ' Only rows with parameters and a parcel type other than "D" get a panel. Example: if
            ' rows 0 and 2 qualify, panel 1 gets row 0 and panel 2 gets row 2, with txtCalcSeg2
            ' set to "2".
            If dbgSel.Item("TEMPARAMETRO", wn_col).Value = "S" And dbgSel.Item("TIPOPARCELAUSADO", wn_col).Value <> "D" Then

                Select Case wn_segurador

                    Case 1
                        pnlSeg1.Visible = True
                        lblCalcSeg1.Text = wc_segurador
                        ' The row index stored in the text box is what the LostFocus handlers read
                        ' back to find which dbgSel row to update.
                        txtCalcSeg1.Text = wn_col
                        calValSeg1.Value = valor(dbgSel.Item("VALORCALCULO", wn_col).Value)
                        calCASeg1.Value = valor(dbgSel.Item("VALORCA", wn_col).Value)
                        wn_segurador = 2

                    Case 2
                        pnlSeg2.Visible = True
                        lblCalcSeg2.Text = wc_segurador
                        txtCalcSeg2.Text = wn_col
                        calValSeg2.Value = valor(dbgSel.Item("VALORCALCULO", wn_col).Value)
                        calCASeg2.Value = valor(dbgSel.Item("VALORCA", wn_col).Value)
                        wn_segurador = 3

                    Case 3
                        pnlSeg3.Visible = True
                        lblCalcSeg3.Text = wc_segurador
                        txtCalcSeg3.Text = wn_col
                        calValSeg3.Value = valor(dbgSel.Item("VALORCALCULO", wn_col).Value)
                        calCASeg3.Value = valor(dbgSel.Item("VALORCA", wn_col).Value)
                        wn_segurador = 4

                    Case 4
                        pnlSeg4.Visible = True
                        lblCalcSeg4.Text = wc_segurador
                        txtCalcSeg4.Text = wn_col
                        calValSeg4.Value = valor(dbgSel.Item("VALORCALCULO", wn_col).Value)
                        calCASeg4.Value = valor(dbgSel.Item("VALORCA", wn_col).Value)
                        wn_segurador = 5

                    Case 5
                        pnlSeg5.Visible = True
                        lblCalcSeg5.Text = wc_segurador
                        txtCalcSeg5.Text = wn_col
                        calValSeg5.Value = valor(dbgSel.Item("VALORCALCULO", wn_col).Value)
                        calCASeg5.Value = valor(dbgSel.Item("VALORCA", wn_col).Value)
                        wn_segurador = 6

                    Case 6
                        pnlSeg6.Visible = True
                        lblCalcSeg6.Text = wc_segurador
                        txtCalcSeg6.Text = wn_col
                        calValSeg6.Value = valor(dbgSel.Item("VALORCALCULO", wn_col).Value)
                        ' wn_segurador is not advanced past 6, so a further qualifying row is
                        ' written into panel 6 again.
                        calCASeg6.Value = valor(dbgSel.Item("VALORCA", wn_col).Value)

                End Select

            End If

        Next

        ' Run after the panels so the forms grid's locking matches the same "D" rule that excluded
        ' rows from the panels.
        bloqueia_colunas_parcelas()

        Return (True)

    End Function

    Function bloqueia_colunas_parcelas()

        'bloqueia as colunas que NAO TEM parametros

        Dim wn_segurador As Byte
        Dim wl_existe As Boolean = False

        For wn_segurador = 0 To dbgSel.Rows.Count - 1

            ' "D" slots become read-only and light green in dbgFormas; every other slot is reset
            ' to editable and white, so an earlier lock is undone when the type changes.
            If dbgSel.Item("TIPOPARCELAUSADO", wn_segurador).Value = "D" Then

                dbgFormas.Columns(wn_segurador + 2).ReadOnly = True
                dbgFormas.Columns(wn_segurador + 2).DefaultCellStyle.BackColor = Color.LightGreen
                wl_existe = True

            Else

                dbgFormas.Columns(wn_segurador + 2).ReadOnly = False
                dbgFormas.Columns(wn_segurador + 2).DefaultCellStyle.BackColor = Color.White

            End If

        Next

        ' The legend appears only when at least one slot is locked.
        pnlLegenda.Visible = wl_existe

        Return (True)

    End Function

    ''' <summary>
    ''' Fills only the first slot (column 2) and the checkbox column from dsaux "coberturas". Grid
    ''' row n is taken to be table row n.
    ''' </summary>
    Function padraocobertura_coluna1()

        'pre-carrega os valores padroes das cobertas

        Dim wn_row As Integer
        Dim wdr_row As DataRow

        For wn_row = 0 To dsaux.Tables("coberturas").Rows.Count - 1

            wdr_row = dsaux.Tables("coberturas").Rows(wn_row)

            ' When wl_existe is True every coverage starts unchecked; otherwise the table's
            ' padraoexibe "S" decides.
            If wl_existe = True Then
                dbgCoberturas.Item("CHKCOBERTURA", wn_row).Value = False
            Else
                dbgCoberturas.Item("CHKCOBERTURA", wn_row).Value = IIf(wdr_row.Item("padraoexibe") = "S", True, False)
            End If

            If wdr_row.Item("situacao") = "N" Then
                ' situacao "N" marks a numeric coverage. Its default goes through Val and is
                ' formatted with two decimals and grouping, e.g. "1500" becomes 1,500.00 with
                ' comma grouping.
                dbgCoberturas.Item(2, wn_row).Value = Format(Val(wdr_row.Item("padrao")), "###,###,##0.00")
            Else
                dbgCoberturas.Item(2, wn_row).Value = wdr_row.Item("padrao")
            End If

            wdr_row = Nothing

        Next

        Return (True)

    End Function

    ''' <summary>
    ''' Slot arguments are 0-based dbgSel rows, shifted by 2 to reach the grid column; the copy
    ''' covers every coverage row.
    ''' </summary>
    Function copia_padraocobertura(ByVal wn_origem As Byte, ByVal wn_destino As Byte) As Object

        Dim wn_row As Integer

        For wn_row = 0 To dbgCoberturas.Rows.Count - 1
            dbgCoberturas.Item(wn_destino + 2, wn_row).Value = dbgCoberturas.Item(wn_origem + 2, wn_row).Value
        Next

        Return (True)

    End Function

    Private Sub dbgCoberturas_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dbgCoberturas.CellEndEdit

        Dim wn_valor As Double
        Dim wn_col As Integer
        Dim dbgaux As System.Windows.Forms.DataGridView

        dbgaux = dbgCoberturas

        ' Only the six slot columns are handled; the numeric check uses dsaux's situacao for the
        ' current row.
        If e.ColumnIndex >= 2 And e.ColumnIndex <= 7 Then
            If dsaux.Tables("coberturas").Rows(dbgaux.CurrentRow.Index).Item("situacao") = "N" Then
                ' numero_grid is given 999999999 as its second argument; its result is formatted
                ' back into the cell.
                wn_valor = numero_grid(dbgaux.Item(e.ColumnIndex, e.RowIndex).Value, 999999999)
                dbgaux.Item(e.ColumnIndex, e.RowIndex).Value = Format(wn_valor, "###,###,##0.00")
            End If
            ' Editing slot 1 (column 2) pushes the value into columns 3..7, including hidden
            ' slots. Editing any other slot changes only that cell.
            If e.ColumnIndex = 2 Then
                'se alterar a primeira coluna, replica nas outras.... 
                For wn_col = e.ColumnIndex + 1 To 7
                    dbgaux.Item(wn_col, e.RowIndex).Value = dbgaux.Item(e.ColumnIndex, e.RowIndex).Value
                Next
            End If
        End If

        dbgaux = Nothing

    End Sub

    Private Sub cmdAssistenteCobertura_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAssistenteCobertura.Click

        ' The assistant dialog opens only when there are coverage items.
        If dbgCoberturasItem.Rows.Count = 0 Then
            Exit Sub
        End If

        frmAssistenteCobertura.ShowDialog()

    End Sub

    Private Sub cmdRepetirCoberturaItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRepetirCoberturaItem.Click

        ' Needs at least two rows and a current row that is not the last, otherwise there is
        ' nothing below to fill.
        If dbgCoberturasItem.Rows.Count = 0 Or dbgCoberturasItem.Rows.Count = 1 Then
            Exit Sub
        End If
        If dbgCoberturasItem.CurrentRow.Index = dbgCoberturasItem.Rows.Count - 1 Then
            Exit Sub
        End If

        Dim wn_row As Integer

        ' Copies the current row's description to every row below it. With 5 rows and row 1
        ' current, rows 2, 3 and 4 receive it.
        For wn_row = dbgCoberturasItem.CurrentRow.Index + 1 To dbgCoberturasItem.Rows.Count - 1
            dbgCoberturasItem.Item("DESCRITEMCOBERTURA", wn_row).Value = dbgCoberturasItem.Item("DESCRITEMCOBERTURA", dbgCoberturasItem.CurrentRow.Index).Value
        Next

    End Sub

    Function padrao_cobertura(ByVal wn_coluna As Byte)

        Dim wn_row As Integer
        Dim wn_col As Byte
        Dim wdr_row As DataRow
        Dim wc_comando As System.Data.OleDb.OleDbCommand
        Dim wc_dataread As System.Data.OleDb.OleDbDataReader

        ' wn_coluna is the 0-based dbgSel row; the coverage grid column is two to the right.
        wn_col = wn_coluna + 2

        For wn_row = 0 To dbgCoberturas.Rows.Count - 1

            wc_comando = New System.Data.OleDb.OleDbCommand

            ' The first detcobertura entry by ordem for this coverage and insurer becomes the
            ' slot's text.
            wc_comando.CommandText = "select top 1 descr from detcobertura where codcobertura=@pcodcobertura and codseguradora=@pcodseguradora order by ordem"

            ' cn is not opened here, so the caller must have it open before calling, or
            ' ExecuteReader fails.
            wc_comando.Connection = cn
            ' OleDb binds parameters by position, so the Add order must match the order of the
            ' markers in the command text.
            wc_comando.Parameters.Add("pcodcobertura", OleDb.OleDbType.Integer)
            wc_comando.Parameters.Add("pcodseguradora", OleDb.OleDbType.Integer)

            wc_comando.Parameters.Item("pcodcobertura").Value = dsaux.Tables("coberturas").Rows(wn_row).Item("codigo")
            wc_comando.Parameters.Item("pcodseguradora").Value = CInt(Val(dbgSel.Item("CODSEGSEL", wn_coluna).Value))

            wc_dataread = wc_comando.ExecuteReader()
            If wc_dataread.Read() Then
                dbgCoberturas.Item(wn_col, wn_row).Value = wc_dataread.GetString(0)
            Else
                ' With no detcobertura entry, the dsaux default is used, formatted the same way as
                ' in padraocobertura_coluna1.
                wdr_row = dsaux.Tables("coberturas").Rows(wn_row)
                If wdr_row.Item("situacao") = "N" Then
                    dbgCoberturas.Item(wn_col, wn_row).Value = Format(Val(wdr_row.Item("padrao")), "###,###,##0.00")
                Else
                    dbgCoberturas.Item(wn_col, wn_row).Value = wdr_row.Item("padrao")
                End If
                wdr_row = Nothing
            End If
            ' The reader is closed on each pass because the connection can serve only one open
            ' reader at a time.
            wc_dataread.Close()

        Next

        Return (True)

    End Function


    ''' <summary>
    ''' Same scheme as padrao_cobertura, but for clauses. It also needs cn already open, and it
    ''' fills only rows whose CHKCLAUSULA is checked; unchecked rows keep their current text.
    ''' </summary>
    Function padrao_clausula(ByVal wn_coluna As Byte)

        Dim wn_row As Integer
        Dim wn_col As Byte
        Dim wc_comando As System.Data.OleDb.OleDbCommand
        Dim wc_dataread As System.Data.OleDb.OleDbDataReader

        wn_col = wn_coluna + 2

        For wn_row = 0 To dbgClausulas.Rows.Count - 1

            'coloco como padrao de cada clausula o valor digitado pelo pessoal nos produtos.
            'Se nao estiver na tabela relacionada, lanca SIM como padrao

            If dbgClausulas.Item("CHKCLAUSULA", wn_row).Value = True Then

                wc_comando = New System.Data.OleDb.OleDbCommand

                wc_comando.CommandText = "select top 1 descr from detclausula where codclausula=@pcodclausula and codseguradora=@pcodseguradora order by ordem"

                wc_comando.Connection = cn
                wc_comando.Parameters.Add("pcodclausula", OleDb.OleDbType.Integer)
                wc_comando.Parameters.Add("pcodseguradora", OleDb.OleDbType.Integer)

                wc_comando.Parameters.Item("pcodclausula").Value = dsaux.Tables("clausulas").Rows(wn_row).Item("codigo")
                wc_comando.Parameters.Item("pcodseguradora").Value = CInt(Val(dbgSel.Item("CODSEGSEL", wn_coluna).Value))

                wc_dataread = wc_comando.ExecuteReader()
                If wc_dataread.Read() Then
                    dbgClausulas.Item(wn_col, wn_row).Value = wc_dataread.GetString(0)
                Else
                    dbgClausulas.Item(wn_col, wn_row).Value = "SIM"
                End If
                wc_dataread.Close()

            End If

        Next

        Return (True)

    End Function

    ''' <summary>
    ''' Header clicks (row -1) are ignored. A click on the checkbox column toggles the clause
    ''' through acerta_selecao_clausula.
    ''' </summary>
    Private Sub dbgClausulas_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dbgClausulas.CellContentClick

        If e.RowIndex < 0 Then
            Exit Sub
        End If

        If e.ColumnIndex = 0 Then
            acerta_selecao_clausula(e.ColumnIndex, e.RowIndex)
        End If

    End Sub

    Private Sub dbgClausulas_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dbgClausulas.CellDoubleClick

        If e.RowIndex < 0 Then
            Exit Sub
        End If

        ' A double-click on the checkbox toggles it; on a slot column it opens the clause choices.
        If e.ColumnIndex = 0 Then
            acerta_selecao_clausula(e.ColumnIndex, e.RowIndex)
        ElseIf e.ColumnIndex >= 2 And e.ColumnIndex <= 7 Then
            possibilidades_clausulas(e.ColumnIndex, e.RowIndex)
        End If

    End Sub

    Private Sub dbgClausulas_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dbgClausulas.CellClick

        If e.RowIndex < 0 Then
            Exit Sub
        End If

        If e.ColumnIndex >= 2 And e.ColumnIndex <= 7 Then
            possibilidades_clausulas(e.ColumnIndex, e.RowIndex)
        End If

    End Sub

    ''' <summary>
    ''' The checkbox value is toggled in code rather than left to the grid, and the slot cells are
    ''' filled or cleared to match.
    ''' </summary>
    Function acerta_selecao_clausula(ByVal wn_col As Byte, ByVal wn_row As Integer)

        Dim wn_col2 As Integer
        Dim wc_comando As System.Data.OleDb.OleDbCommand
        Dim wc_dataread As System.Data.OleDb.OleDbDataReader

        If wn_col = 0 Then

            If dbgClausulas.Item(wn_col, wn_row).Value = True Then
                dbgClausulas.Item(wn_col, wn_row).Value = False
                ' Unchecking clears all six slot columns, whether visible or not.
                For wn_col2 = 2 To 7
                    dbgClausulas.Item(wn_col2, wn_row).Value = ""
                Next
            Else
                dbgClausulas.Item(wn_col, wn_row).Value = True
                wc_comando = New System.Data.OleDb.OleDbCommand
                wc_comando.CommandText = "select top 1 descr from detclausula where codclausula=@pcodclausula and codseguradora=@pcodseguradora order by ordem"
                wc_comando.Connection = cn
                wc_comando.Parameters.Add("pcodclausula", OleDb.OleDbType.Integer)
                wc_comando.Parameters.Add("pcodseguradora", OleDb.OleDbType.Integer)
                wc_comando.Parameters.Item("pcodclausula").Value = dsaux.Tables("clausulas").Rows(wn_row).Item("codigo")
                ' Unlike the padrao_* functions, this opens cn itself and closes it in Finally. It
                ' therefore expects cn closed on entry.
                cn.Open()
                Try
                    ' wn_col2 counts slots from 1: row wn_col2 - 1 of dbgSel feeds grid column
                    ' wn_col2 + 1. With 3 selections, columns 2..4 are filled and 5..7 are left
                    ' alone.
                    For wn_col2 = 1 To dbgSel.RowCount
                        wc_comando.Parameters.Item("pcodseguradora").Value = CInt(Val(dbgSel.Item("CODSEGSEL", wn_col2 - 1).Value))
                        wc_dataread = wc_comando.ExecuteReader()
                        If wc_dataread.Read Then
                            dbgClausulas.Item(wn_col2 + 1, wn_row).Value = wc_dataread.GetString(0)
                        Else
                            ' "SIM" is the fallback when the insurer has no detclausula entry for
                            ' this clause.
                            dbgClausulas.Item(wn_col2 + 1, wn_row).Value = "SIM"
                        End If
                        wc_dataread.Close()
                    Next
                Finally
                    If wc_dataread IsNot Nothing AndAlso Not wc_dataread.IsClosed Then
                        wc_dataread.Close()
                    End If
                    cn.Close()
                End Try
            End If

        End If

        Return (True)

    End Function

    Function possibilidades_clausulas(ByVal wn_col As Integer, ByVal wn_row As Integer)

        ' Choices are offered only for checked clauses.
        If dbgClausulas.Item("CHKCLAUSULA", wn_row).Value = True Then

            ' The clause code and the insurer code of slot wn_col - 2 are placed in wn_pclausula
            ' and wn_pseguradora before the dialog is shown.
            wn_pclausula = dsaux.Tables("clausulas").Rows(wn_row).Item("codigo")
            wn_pseguradora = Val(dbgSel.Item("CODSEGSEL", wn_col - 2).Value)

            ' wl_confirma is reset first, so only a confirmation set during this modal dialog
            ' makes the cell take wc_retclausula.
            wl_confirma = False
            frmPossibilidadeClausula.ShowDialog()

            If wl_confirma Then
                dbgClausulas.Item(wn_col, wn_row).Value = wc_retclausula
            End If

        End If

        Return (True)

    End Function

    ''' <summary>
    ''' wn_coluna is the 0-based dbgSel row; deductible slots sit one column to the right. It needs
    ''' cn already open.
    ''' </summary>
    Function padrao_franquia(ByVal wn_coluna As Byte)

        Dim wn_row As Integer
        Dim wn_col As Byte
        Dim wc_comando As New System.Data.OleDb.OleDbCommand
        Dim wc_franquia As Object = ""

        wn_col = wn_coluna + 1

        ' One command is built once and reused for every row; only the coverage code changes per
        ' pass, while the product stays fixed for the slot.
        wc_comando.CommandText = "select descrfranquia from prod_franquia where produto=@pproduto and codcobertura=@pcodcobertura"
        wc_comando.Connection = cn
        wc_comando.Parameters.Add("pproduto", OleDb.OleDbType.Integer)
        wc_comando.Parameters.Add("pcodcobertura", OleDb.OleDbType.Integer)

        wc_comando.Parameters.Item("pproduto").Value = CInt(Val(dbgSel.Item("CODPROSEL", wn_coluna).Value))

        For wn_row = 0 To dbgFranquias.Rows.Count - 1

            ' Deductible grid row n uses the code of dsaux "coberturas" row n, so both must stay
            ' in the same order.
            wc_comando.Parameters.Item("pcodcobertura").Value = dsaux.Tables("coberturas").Rows(wn_row).Item("codigo")
            wc_franquia = wc_comando.ExecuteScalar()

            ' A NULL description becomes an empty cell.
            If IsDBNull(wc_franquia) Then
                dbgFranquias.Item(wn_col, wn_row).Value = ""
            Else
                dbgFranquias.Item(wn_col, wn_row).Value = wc_franquia
            End If

        Next

        Return (True)

    End Function

    Private Sub dbgFranquias_CellEndEdit(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dbgFranquias.CellEndEdit

        Dim wn_ex As Exception

        ' With a single coverage row, finishing an edit moves the cursor to the next slot to the
        ' right, if that slot is visible.
        If dbgCoberturas.Rows.Count = 1 Then
            If dbgFranquias.Columns(e.ColumnIndex + 1).Visible = True Then
                Try
                    ' Any exception from moving the current cell is swallowed so the edit still
                    ' completes.
                    dbgFranquias.CurrentCell = dbgFranquias.Item(e.ColumnIndex + 1, e.RowIndex)
                Catch wn_ex
                    'nao faz nada
                End Try
            End If
        End If

    End Sub

    Private Sub dbgPL_CellEndEdit(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dbgPL.CellEndEdit

        Dim wn_valor As Double
        Dim wn_ex As Exception
        Dim dbgAux As System.Windows.Forms.DataGridView

        dbgAux = dbgPL

        ' PL slots occupy columns 1..6, one to the left of the coverage grid's slots.
        If e.ColumnIndex >= 1 And e.ColumnIndex <= 6 Then
            ' CDbl keeps the typed value, so 12345678.91 is shown as 12,345,678.91.
            wn_valor = CDbl(numero_grid(dbgAux.Item(e.ColumnIndex, e.RowIndex).Value, 999999999))
            dbgAux.Item(e.ColumnIndex, e.RowIndex).Value = Format(wn_valor, "###,###,##0.00")
        End If

        dbgAux = Nothing

        ' The auto-advance here depends on dbgBens having exactly one row, not on the coverage
        ' grid.
        If dbgBens.Rows.Count = 1 Then
            If dbgPL.Columns(e.ColumnIndex + 1).Visible = True Then
                Try
                    dbgPL.CurrentCell = dbgPL.Item(e.ColumnIndex + 1, e.RowIndex)
                Catch wn_ex
                    'nao faz nada
                End Try
            End If
        End If

    End Sub

    Private Sub dbgFormas_CellEndEdit(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dbgFormas.CellEndEdit

        Dim wn_valor As Double
        Dim dbgAux As System.Windows.Forms.DataGridView

        dbgAux = dbgFormas

        ' Payment-form slots are columns 2..7. Each edited value is normalised by numero_grid with
        ' the 999999999 argument and shown with two decimals.
        If e.ColumnIndex >= 2 And e.ColumnIndex <= 7 Then
            wn_valor = CDbl(numero_grid(dbgAux.Item(e.ColumnIndex, e.RowIndex).Value, 999999999))
            dbgAux.Item(e.ColumnIndex, e.RowIndex).Value = Format(wn_valor, "###,###,##0.00")
        End If

        dbgAux = Nothing

    End Sub

End Class
