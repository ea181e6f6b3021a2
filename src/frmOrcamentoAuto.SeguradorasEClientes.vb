' Drives the insurer-selection and client parts of the auto quote form. Typing in txtSeguradora or
' txtCliente re-queries the shared OleDb connection cn and refills dbg or dbgClientes. Picking a
' row copies it into dbgSel (at most six insurers) or into the client fields. Each dbgSel row owns
' a column in the per-insurer grids, offset by one, so adding, removing, moving or price-sorting
' insurers keeps those columns in step through troca_coluna, limpa_coluna and monta_colunas,
' followed by campos_calculo. Tab changes, option buttons and KeyPress handlers control layout,
' focus and the Enter-key order between fields.
Imports System.Data
Imports System.Data.OleDb
Imports System.Threading.Thread

Partial Public Class frmOrcamentoAuto
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Lists active, non-health insurers whose description starts with the typed text, one row per
    ''' product of the current branch stRamo.CODIGO, ordered by the insurer's ordem column. dbg is
    ''' rebuilt row by row in the same order as ds.Tables(0), and inclui_seguradora relies on that
    ''' order when it reads ds by dbg's current row index. Always returns True.
    ''' </summary>
    Function carrega_seguradoras()

        Dim cmdseg As New OleDbCommand

        cmdseg.Connection = cn
        cmdseg.CommandText = "select produto.tipoparcela,produto.valorca,seguradoras.metodo,seguradoras.codigo as codseg,seguradoras.descricao as seg_descr,produto.codigo as codpro,produto.descricao as pro_descr from seguradoras inner join produto on seguradoras.codigo=produto.seguradora where produto.ramo=@pramo and seguradoras.situacao='A' and seguradoras.saude='N' and seguradoras.descricao like pDescricao + '%' order by seguradoras.ordem"

        ' OleDb binds parameters by position, so pramo must be added before pDescricao to match
        ' the order in which they appear in the SQL text.
        cmdseg.Parameters.Add("pramo", OleDbType.Integer)
        cmdseg.Parameters("pramo").Value = stRamo.CODIGO

        cmdseg.Parameters.Add("pDescricao", OleDbType.Char)
        ' The trimmed text followed by '%' gives a prefix match, so an empty box matches every
        ' insurer of the branch.
        cmdseg.Parameters("pDescricao").Value = Trim(txtSeguradora.Text)

        ' Clearing ds first stops rows from the previous search from piling up, since Fill appends
        ' into the existing table.
        ds.Clear()

        Dim adS As New OleDb.OleDbDataAdapter(cmdseg)
        adS.Fill(ds)

        dbg.Rows.Clear()

        Dim i As Integer

        For i = 0 To ds.Tables(0).Rows.Count - 1
            dbg.Rows.Add()
            dbg("CODSEG", i).Value = ds.Tables(0).Rows(i)("CODSEG")
            dbg("SEGURADORA", i).Value = ds.Tables(0).Rows(i)("seg_descr")
            dbg("CODPRO", i).Value = ds.Tables(0).Rows(i)("CODPRO")
            dbg("PRODUTO", i).Value = ds.Tables(0).Rows(i)("pro_descr")

        Next

        Return (True)

    End Function

    ''' <summary>
    ''' Fills dbgClientes with the distinct client names, grouped from earlier orcamento rows, that
    ''' start with the typed text. It runs on every change of txtCliente.
    ''' </summary>
    Function carrega_clientes()

        Dim cmdseg As New OleDbCommand

        cmdseg.Connection = cn
        cmdseg.CommandText = "select cliente from orcamento where cliente like pcliente + '%' group by cliente"

        cmdseg.Parameters.Add("pcliente", OleDbType.Char)
        cmdseg.Parameters("pcliente").Value = Trim(txtCliente.Text)

        dsClientes.Clear()

        Dim adS As New OleDb.OleDbDataAdapter(cmdseg)
        adS.Fill(dsClientes)

        dbgClientes.Rows.Clear()

        Dim i As Integer

        For i = 0 To dsClientes.Tables(0).Rows.Count - 1
            dbgClientes.Rows.Add()
            dbgClientes("CLIENTE", i).Value = dsClientes.Tables(0).Rows(i)("CLIENTE")
        Next


        Return (True)

    End Function

    Private Sub dbgClientes_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles dbgClientes.DoubleClick

        carrega_cliente_grid()

    End Sub

    ''' <summary>
    ''' Copies the contact data of the selected client from one matching orcamento row into the
    ''' client fields. Returns False when there is no current row, otherwise True. Setting
    ''' txtCliente.Text here fires txtCliente_TextChanged, which re-queries the list using the
    ''' chosen name.
    ''' </summary>
    Function carrega_cliente_grid()

        If dbgClientes.CurrentRow Is Nothing Then
            Return (False)
        End If

        With dbgClientes

            Dim cmdseg As New OleDbCommand
            Dim ds_cliente As New DataSet

            ds_cliente.Clear()

            cmdseg.Connection = cn

            cmdseg.CommandText = "select top 1 cliente,responsavel,depto,fone,fax,email,chktrato,codtrato,pessoa from orcamento where cliente = pcliente"

            cmdseg.Parameters.Add("pcliente", OleDbType.Char)
            ' The name is read from the grid's current row, so the exact-match query with top 1
            ' returns one of the quotes saved for that client.
            cmdseg.Parameters("pcliente").Value = dbgClientes("CLIENTE", dbgClientes.CurrentRow.Index).Value

            Dim adS As New OleDb.OleDbDataAdapter(cmdseg)
            adS.Fill(ds_cliente)

            cn.Close()

            Dim dr As DataRow

            dr = ds_cliente.Tables(0).Rows(0)

            txtCliente.Text = dr("cliente")
            txtResponsavel.Text = dr("responsavel")
            txtDepartamento.Text = dr("depto")
            txtFone.Text = dr("fone")
            txtFAX.Text = dr("fax")
            txtEmail.Text = dr("email")

            ' Any pessoa value other than "F" is treated as a company and selects optPJ.
            If dr("pessoa") = "F" Then
                optPF.Checked = True
            Else
                optPJ.Checked = True
            End If

            ' When chktrato is 1, the checkbox is set and the cmbTrato selection is left
            ' unchanged, because chkTrato_CheckedChanged disables the combo. Otherwise the combo
            ' is positioned on the entry of dsAux table trato whose codigo equals codtrato.
            If dr("chktrato") = 1 Then
                chkTrato.Checked = True
            Else
                chkTrato.Checked = False
                cmbTrato.SelectedIndex = posiciona_combo_dataset(dsAux, "trato", "codigo", dr("codtrato"))
            End If

            dr = Nothing

        End With

        Return (True)

    End Function

    ''' <summary>
    ''' Only quote type index 0 uses a due date; the same index decides in cmbTipo_KeyPress whether
    ''' Enter goes to dteVencimento or skips to txtCliente.
    ''' </summary>
    Private Sub cmbTipo_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbTipo.SelectedIndexChanged

        If cmbTipo.SelectedIndex = 0 Then
            dteVencimento.Enabled = True
        Else
            dteVencimento.Enabled = False
        End If

    End Sub

    Private Sub chkTrato_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkTrato.CheckedChanged

        If chkTrato.Checked = True Then
            cmbTrato.Enabled = False
        Else
            cmbTrato.Enabled = True
        End If

    End Sub



    ''' <summary>
    ''' For an individual client, the responsible and department fields are hidden, fraPessoa
    ''' shrinks to 55 px and fraFone moves up to y=157. Otherwise the frame grows to 134 px and
    ''' fraFone drops to 232, leaving room for those fields.
    ''' </summary>
    Private Sub optPF_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optPF.CheckedChanged

        If optPF.Checked = True Then
            fraPessoa.Size = New System.Drawing.Point(fraPessoa.Width, 55)
            fraFone.Location = New System.Drawing.Point(fraFone.Location.X, 157)
            lblResponsavel.Visible = False
            txtResponsavel.Visible = False
            txtDepartamento.Visible = False
            lblCliente.Text = "Nome de Cliente"
        Else
            fraPessoa.Size = New System.Drawing.Point(fraPessoa.Width, 134)
            fraFone.Location = New System.Drawing.Point(fraFone.Location.X, 232)
            lblResponsavel.Visible = True
            txtResponsavel.Visible = True
            txtDepartamento.Visible = True
            lblCliente.Text = "Empresa"
        End If


    End Sub

    Private Sub tabOrcamento_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tabOrcamento.SelectedIndexChanged

        ' No tab past the first can be opened until dbgSel has an insurer. Resetting SelectedIndex
        ' to 0 raises this event again, where the guard no longer applies and no Case matches.
        If dbgSel.Rows.Count = 0 And tabOrcamento.SelectedIndex <> 0 Then
            tabOrcamento.SelectedIndex = 0
            mensagem("Selecione pelo menos uma Seguradora para o orçamento.")
        End If

        Select Case tabOrcamento.SelectedIndex

            Case 1
                cmbTipo.Focus()

            Case 2
                txtAnoFab.Focus()

            Case 3
                ' Focus lands on column 2 of the first row of the coverage grid, as it does for
                ' the clause grid below.
                dbgCoberturas.CurrentCell = dbgCoberturas.Item(2, 0)
                dbgCoberturas.Focus()

            Case 4
                dbgClausulas.CurrentCell = dbgClausulas.Item(2, 0)
                dbgClausulas.Focus()

            Case 5

                ' The franchise, PL and item-note grids can be empty, so their first cell (column
                ' 1) is set only when rows exist.
                If dbgFranquias.Rows.Count <> 0 Then
                    dbgFranquias.CurrentCell = dbgFranquias.Item(1, 0)
                End If

                dbgFranquias.Focus()

            Case 6

                If dbgPL.Rows.Count <> 0 Then

                    dbgPL.CurrentCell = dbgPL.Item(1, 0)
                End If


                dbgPL.Focus()

            ' Recomputes, per insurer, the total of its dbgPL column and writes it to the matching
            ' calValSegN control and to dbgSel's VALORCALCULO. It stops early when there are no PL
            ' rows, when the first PL value is empty, when calValSeg1 is hidden or when wl_existe
            ' is set.
            Case 7

                Dim i As Integer
                ' j indexes dbgSel rows and so must stay within the Byte range; dbgSel holds at
                ' most six rows.
                Dim j As Byte

                Dim vlr_pl As Single

                If calValSeg1.Visible = True Then
                    calValSeg1.Focus()
                End If

                If dbgPL.RowCount = 0 Then
                    Exit Select
                End If

                If dbgPL.Item(1, 0).Value = "" Then
                    Exit Select
                End If

                If calValSeg1.Visible = False Then
                    Exit Select
                End If

                If wl_existe Then
                    Exit Select
                End If

                For j = 0 To dbgSel.RowCount - 1 'percorre os 6 primeiros produtos 

                    ' Only insurers with an interest parameter and parcel type other than "D" get
                    ' a fresh sum of their dbgPL column and have it shown.
                    If dbgSel("TEMPARAMETRO", j).Value = "S" And dbgSel("TIPOPARCELAUSADO", j).Value <> "D" Then
                        'se tiver parâmetro 

                        vlr_pl = 0
                        optCalcPl.Checked = True

                        For i = 0 To dbgPL.RowCount - 1

                            ' Insurer j's values sit in dbgPL column j+1. For example, with PL
                            ' rows of 100 and 50 in column 2, insurer 1 gets vlr_pl = 150.
                            vlr_pl = vlr_pl + valor(dbgPL.Item(j + 1, i).Value)

                        Next

                        'Coloca os valores de retorno do calculo de PL do seguro
                        Select Case j

                            ' Each txtCalcSegN holds the dbgSel row index tied to calValSegN. For
                            ' example, if txtCalcSeg2 contains 1, the second insurer's total goes
                            ' to calValSeg2. Select Case takes the first matching box, and a j
                            ' that matches no box is not written back.
                            Case Val(txtCalcSeg1.Text)
                                calValSeg1.Value = vlr_pl
                                dbgSel("VALORCALCULO", j).Value = calValSeg1.Value


                            Case Val(txtCalcSeg2.Text)
                                calValSeg2.Value = vlr_pl
                                dbgSel("VALORCALCULO", j).Value = calValSeg2.Value

                            Case Val(txtCalcSeg3.Text)
                                calValSeg3.Value = vlr_pl
                                dbgSel("VALORCALCULO", j).Value = calValSeg3.Value

                            Case Val(txtCalcSeg4.Text)
                                calValSeg4.Value = vlr_pl
                                dbgSel("VALORCALCULO", j).Value = calValSeg4.Value

                            Case Val(txtCalcSeg5.Text)
                                calValSeg5.Value = vlr_pl
                                dbgSel("VALORCALCULO", j).Value = calValSeg5.Value

                            Case Val(txtCalcSeg6.Text)
                                calValSeg6.Value = vlr_pl
                                dbgSel("VALORCALCULO", j).Value = calValSeg6.Value

                        End Select

                    End If

                Next

            Case 8

                If dbgObsItem.Rows.Count <> 0 Then
                    dbgObsItem.CurrentCell = dbgObsItem.Item(1, 0)
                End If

                dbgObsItem.Focus()

            Case 9
                txtObservacao.Focus()

        End Select

    End Sub

    Private Sub optCoberturaPadrao_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optCoberturaPadrao.CheckedChanged

        If optCoberturaPadrao.Checked = True Then
            fraCoberturas.Visible = True
            fraCoberturasItem.Visible = False
        Else

            fraCoberturasItem.Visible = True
            fraCoberturas.Visible = False
        End If

    End Sub


    ''' <summary>
    ''' Removes the selected insurer. Its per-insurer column (dbgSel index + 1) is cleared, and if
    ''' it was not the last insurer, troca_coluna is called with pairs (i+2, i+1) from its position
    ''' onward. For example, removing row 1 of 4 clears column 2, then calls (3,2), (4,3), (5,4).
    ''' The row is then removed, the columns rebuilt, the default notes reapplied and the
    ''' calculation fields refreshed.
    ''' </summary>
    Private Sub cmdExcluir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdExcluir.Click

        If dbgSel.Rows.Count = 0 Then
            Exit Sub
        End If

        limpa_coluna(dbgSel.CurrentRow.Index + 1)

        If dbgSel.CurrentRow.Index <> (dbgSel.RowCount - 1) Then  'Se não for a última seguradora :)

            For i As Byte = dbgSel.CurrentRow.Index To dbgSel.Rows.Count - 1
                troca_coluna(i + 2, i + 1)
            Next i

        End If

        dbgSel.Rows.Remove(dbgSel.CurrentRow)
        monta_colunas()

        ' padrao_obs runs with cn explicitly opened and closed around it, the same way as in
        ' inclui_seguradora.
        cn.Open()

        padrao_obs()

        cn.Close()

        campos_calculo()

    End Sub


    ''' <summary>
    ''' move_para_baixo_dbg stores the row's former index in wn_reg_move, so wn_reg_move + 1 puts
    ''' the cursor back on the moved row. campos_calculo then refreshes after the reordering.
    ''' </summary>
    Private Sub cmdBaixo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdBaixo.Click

        If move_para_baixo_dbg(dbgSel) Then
            dbgSel.CurrentCell = dbgSel.Item(1, wn_reg_move + 1)
            campos_calculo()
        End If


    End Sub

    Private Sub cmdCima_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdCima.Click

        If move_para_cima_dbg(dbgSel) Then
            ' wn_reg_move - 1 is the row's new position after moving up.
            dbgSel.CurrentCell = dbgSel.Item(1, wn_reg_move - 1)
            campos_calculo()
        End If


    End Sub
    ''' <summary>
    ''' Sorts dbgSel by price with a bubble sort. Insurer j's price is taken from dbgFormas column
    ''' j+2, in the row of the first payment plan in dsaux table formas whose qtd is 1 (row 0 if
    ''' there is none). Each out-of-order pair is fixed by moving the upper insurer down, which also
    ''' swaps its columns. For example, prices 300, 100, 200 become 100, 200, 300 after the first
    ''' pass. Any exception stops the sort and shows a message. Always returns True.
    ''' </summary>
    Function ordena_valor()

        Dim wl_qtd1, wn_j As Integer

        wl_qtd1 = 0

        For wn_j = 0 To dsaux.Tables("formas").Rows.Count - 1

            Dim dr As DataRow
            dr = dsaux.Tables("formas").Rows(wn_j)

            If dr("qtd") = 1 Then
                wl_qtd1 = wn_j
                Exit For
            End If

            dr = Nothing

        Next

        Try

            For x = 0 To dbgSel.Rows.Count - 1

                For j = 0 To dbgSel.Rows.Count - 1

                    ' The last row is skipped because its neighbour column j+3 would belong to no
                    ' insurer.
                    If j < dbgSel.Rows.Count - 1 Then

                        If valor(dbgFormas.Item(j + 2, wl_qtd1).Value) > valor(dbgFormas.Item(j + 3, wl_qtd1).Value) Then

                            ' move_para_baixo_dbg works on the current row, so the cursor is set
                            ' to row j first.
                            dbgSel.CurrentCell = dbgSel.Item(1, j)

                            If move_para_baixo_dbg(dbgSel) Then
                                dbgSel.CurrentCell = dbgSel.Item(1, wn_reg_move + 1)
                                campos_calculo()
                            End If


                        End If
                    End If

                Next

            Next

        Catch ex As Exception
            mensagem("Não foi possível fazer a ordenação por preço. Antes de fazer a ordenação, informe as seguradoras e os respectiovos preços.")
        End Try

        Return (True)

    End Function

    Private Sub cmdMenorPreco_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdMenorPreco.Click

        If dbgSel.Rows.Count = 0 Then
            mensagem("Informe as seguradoras e os valores antes de ordenar.")
            Exit Sub
        End If

        ordena_valor()

    End Sub

    ''' <summary>
    ''' Swaps every cell of the current row with the row above, then calls troca_coluna(index + 1,
    ''' index) so the insurer's columns in the other grids follow. The current row index itself does
    ''' not change, so wn_reg_move keeps the moved row's old position for the caller. Values pass
    ''' through String arrays, so cells come back as text.
    ''' </summary>
    Function move_para_cima_dbg(ByVal dbgAux As DataGridView) As Boolean
        '***********************************************************
        'Função ....: move_para_cima_dbg

        'Objetivo ..: Move para cima

        'Parâmetros : datgridview

        'Retorno ...: True ou false , se moveu ou não
        '***********************************************************
        Dim str_reg() As String
        Dim str_reg1() As String

        ' ReDim sets an upper bound of ColumnCount, which is one more slot than the copy loops
        ' use.
        ReDim str_reg(dbgAux.ColumnCount)
        ReDim str_reg1(dbgAux.ColumnCount)

        If dbgAux.Rows.Count = 0 Then
            Return (False)
        End If

        If dbgAux.CurrentRow.Index > 0 Then

            Dim recno_d1 As Integer
            recno_d1 = dbgAux.CurrentRow.Index

            For x = 0 To dbgAux.ColumnCount - 1
                str_reg(x) = dbgAux.Item(x, dbgAux.CurrentRow.Index).Value
                str_reg1(x) = dbgAux.Item(x, dbgAux.CurrentRow.Index - 1).Value
            Next

            For x = 0 To dbgAux.ColumnCount - 1
                dbgAux.Item(x, dbgAux.CurrentRow.Index).Value = str_reg1(x)
                dbgAux.Item(x, dbgAux.CurrentRow.Index - 1).Value = str_reg(x)
            Next

            wn_reg_move = recno_d1

            troca_coluna(dbgAux.CurrentRow.Index + 1, dbgAux.CurrentRow.Index)

            Return (True)

        Else
            Return (False)
        End If


    End Function

    ''' <summary>
    ''' Mirrors move_para_cima_dbg for the row below. The cells are swapped, wn_reg_move keeps the
    ''' old index and troca_coluna(index + 2, index + 1) moves the columns. Returns False on an
    ''' empty grid or on the last row.
    ''' </summary>
    Function move_para_baixo_dbg(ByVal dbgAux As DataGridView) As Boolean
        '***********************************************************
        'Função ....: move_para_baixo_dbg

        'Objetivo ..: Move para baixo

        'Parâmetros : datgridview

        'Retorno ...: True ou false , se moveu ou não
        '***********************************************************
        Dim str_reg() As String
        Dim str_reg1() As String

        ReDim str_reg(dbgAux.ColumnCount)
        ReDim str_reg1(dbgAux.ColumnCount)

        If dbgAux.Rows.Count = 0 Then
            Return (False)
        End If

        If dbgAux.CurrentRow.Index < dbgAux.Rows.Count - 1 Then

            'posiciona registro a ser mudado...
            Dim recno_d1 As Integer
            recno_d1 = dbgAux.CurrentRow.Index

            For x = 0 To dbgAux.ColumnCount - 1
                str_reg(x) = dbgAux.Item(x, dbgAux.CurrentRow.Index).Value
                str_reg1(x) = dbgAux.Item(x, dbgAux.CurrentRow.Index + 1).Value
            Next

            For x = 0 To dbgAux.ColumnCount - 1
                dbgAux.Item(x, dbgAux.CurrentRow.Index).Value = str_reg1(x)
                dbgAux.Item(x, dbgAux.CurrentRow.Index + 1).Value = str_reg(x)
            Next

            wn_reg_move = recno_d1

            troca_coluna(dbgAux.CurrentRow.Index + 2, dbgAux.CurrentRow.Index + 1)

            Return (True)

        Else
            Return (False)
        End If

    End Function

    Private Sub cmdSair_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdSair.Click

        ' When the user confirms, Me.Dispose closes the form without saving anything.
        If MsgBox("Pode sair sem salvar ?", MsgBoxStyle.YesNo, "Sair") = MsgBoxResult.Yes Then
            Me.Dispose()
        End If

    End Sub

    ''' <summary>
    ''' Copies the dbg row under the cursor into a new dbgSel row, reading ds.Tables(0) by dbg's row
    ''' index; this works because carrega_seguradoras fills both in the same order. Refused at six
    ''' insurers or when the search returned nothing. Returns True after adding.
    ''' </summary>
    Function inclui_seguradora()

        'não pode selecionar mais que 6 seguradoras
        If dbgSel.Rows.Count = 6 Then
            mensagem("Máximo de 6 (seis) Seguradoras para o orçamento.")
            Return (False)
        End If

        If ds.Tables(0).Rows.Count = 0 Then
            Return (False)
        End If

        dbgSel.Rows.Add()
        dbgSel("SEGURADORASEL", dbgSel.Rows.Count - 1).Value = ds.Tables(0).Rows(dbg.CurrentRow.Index)("seg_descr")
        dbgSel("PRODUTOSEL", dbgSel.Rows.Count - 1).Value = ds.Tables(0).Rows(dbg.CurrentRow.Index)("pro_descr")
        dbgSel("CODSEGSEL", dbgSel.Rows.Count - 1).Value = ds.Tables(0).Rows(dbg.CurrentRow.Index)("codseg")
        dbgSel("CODPROSEL", dbgSel.Rows.Count - 1).Value = ds.Tables(0).Rows(dbg.CurrentRow.Index)("codpro")
        dbgSel("TIPOPARCELA", dbgSel.Rows.Count - 1).Value = ds.Tables(0).Rows(dbg.CurrentRow.Index)("TIPOPARCELA")


        ' The parcel type maps to a used type and a label: D stays D, while N and O both become N
        ' with different labels. Any other value leaves both columns empty. The PL step on tab
        ' index 7 skips insurers whose used type is D.
        Select Case ds.Tables(0).Rows(dbg.CurrentRow.Index)("TIPOPARCELA")

            Case "D"

                dbgSel("TIPOPARCELAUSADO", dbgSel.Rows.Count - 1).Value = "D"
                dbgSel("TIPOPARCELAS", dbgSel.Rows.Count - 1).Value = "PRIMEIRA DIFERENTE"

            Case "N"

                dbgSel("TIPOPARCELAUSADO", dbgSel.Rows.Count - 1).Value = "N"
                dbgSel("TIPOPARCELAS", dbgSel.Rows.Count - 1).Value = "PARCELAS IGUAIS"

            Case "O"

                dbgSel("TIPOPARCELAUSADO", dbgSel.Rows.Count - 1).Value = "N"
                dbgSel("TIPOPARCELAS", dbgSel.Rows.Count - 1).Value = "PRIMEIRA PODE VARIAR"

        End Select

        dbgSel("VALORCA", dbgSel.Rows.Count - 1).Value = ds.Tables(0).Rows(dbg.CurrentRow.Index)("VALORCA")
        dbgSel("METODO", dbgSel.Rows.Count - 1).Value = ds.Tables(0).Rows(dbg.CurrentRow.Index)("METODO")

        Dim cmd As New OleDbCommand

        cmd.CommandText = "select top 1 codigo from prod_juros where produto=@pproduto"

        cmd.Parameters.Add("pproduto", OleDbType.Integer)
        cmd.Parameters("pproduto").Value = ds.Tables(0).Rows(dbg.CurrentRow.Index)("codpro")

        cmd.Connection = cn

        cn.Open()
        ' An insurer counts as parametrized when its product has any row in prod_juros.
        ' TEMPARAMETRO "S" is one of the conditions for the PL total on tab index 7.
        If cmd.ExecuteReader.Read = True Then
            dbgSel("TEMPARAMETRO", dbgSel.Rows.Count - 1).Value = "S"
            dbgSel("PARAMETRIZADO", dbgSel.Rows.Count - 1).Value = "SIM"
        Else
            dbgSel("TEMPARAMETRO", dbgSel.Rows.Count - 1).Value = "N"
            dbgSel("PARAMETRIZADO", dbgSel.Rows.Count - 1).Value = "NÃO"
        End If
        cn.Close()

        ' Clearing the search box fires txtSeguradora_TextChanged, which reloads ds and dbg, so
        ' every read of the selected ds row has to happen before this line.
        txtSeguradora.Clear()

        monta_colunas()

        ' The first insurer gets the default coverage column; each later one copies the coverage
        ' of the insurer added just before it.
        If dbgSel.RowCount = 1 Then
            padraocobertura_coluna1()
        Else
            copia_padraocobertura(dbgSel.Rows.Count - 2, dbgSel.Rows.Count - 1)
        End If


        ' padrao_clausula and padrao_cobertura receive the new dbgSel row index while cn is held
        ' open.
        cn.Open()

        padrao_clausula(dbgSel.Rows.Count - 1)
        padrao_cobertura(dbgSel.Rows.Count - 1)
        padrao_obs()

        cn.Close()

        campos_calculo()

        Return (True)

    End Function

    Private Sub dbg_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles dbg.DoubleClick
        inclui_seguradora()
    End Sub

    Private Sub cmdIncluiSeguradora_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdIncluiSeguradora.Click
        inclui_seguradora()
    End Sub

    ''' <summary>
    ''' Enter adds the highlighted insurer, and setting Handled stops the key from being typed into
    ''' the box.
    ''' </summary>
    Private Sub txtSeguradora_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSeguradora.KeyPress
        If e.KeyChar = Convert.ToChar(Keys.Return) Then

            e.Handled = True

            If dbg.Rows.Count = 0 Then
                Exit Sub
            End If

            inclui_seguradora()

        End If

    End Sub

    ''' <summary>
    ''' Up and Down in the search box move dbg's selection, so the user can choose without leaving
    ''' the box. Nothing happens with fewer than two rows, and the selection does not wrap at either
    ''' end of the list.
    ''' </summary>
    Private Sub txtSeguradora_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSeguradora.KeyUp

        If dbg.Rows.Count <= 1 Then
            Exit Sub
        End If

        If e.KeyCode = Keys.Down Then
            If dbg.CurrentRow.Index <> dbg.Rows.Count - 1 Then
                dbg.CurrentCell = dbg.Item(0, dbg.CurrentRow.Index + 1)
            End If

        End If

        If e.KeyCode = Keys.Up Then
            If dbg.CurrentRow.Index <> 0 Then
                dbg.CurrentCell = dbg.Item(0, dbg.CurrentRow.Index - 1)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Every keystroke re-runs the database query.
    ''' </summary>
    Private Sub txtSeguradora_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSeguradora.TextChanged
        carrega_seguradoras()
    End Sub

    ''' <summary>
    ''' Requires at least three non-blank characters in txtVeiculo, then opens frmVeiculosSelecionar
    ''' modally. The result is the shared flag wl_confirma, which is reset to False first, so a
    ''' dialog that closes without setting it reports no selection.
    ''' </summary>
    Function busca_veiculo() As Boolean

        If Trim(txtVeiculo.Text) = "" Then
            mensagem("Digite parte do nome do modelo de veículo para fazer a busca.")
            txtVeiculo.Focus()
            Return (False)
        End If


        If Len(Trim(txtVeiculo.Text)) < 3 Then
            mensagem("Digite pelo menos 3 caracteres para fazer a busca do veículo.")
            txtVeiculo.Focus()
            Return (False)
        End If

        wl_confirma = False
        wc_tipoveiculoselecionar = "I"        'Passa como parâmetro que é uma inclusão

        frmVeiculosSelecionar.ShowDialog()

        Return (wl_confirma)

    End Function

    Private Sub cmdBuscaVeiculo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdBuscaVeiculo.Click

        If busca_veiculo() Then
            txtPortas.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Enter-key order: cmbProdutor, cmbCanal, cmbStatus, cmbTipo, then dteVencimento only for
    ''' quote type 0, then txtCliente.
    ''' </summary>
    Private Sub cmbProdutor_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbProdutor.KeyPress
        muda_enter(e, cmbCanal)
    End Sub

    Private Sub cmbCanal_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbCanal.KeyPress
        muda_enter(e, cmbStatus)
    End Sub

    Private Sub cmbStatus_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbStatus.KeyPress
        muda_enter(e, cmbTipo)
    End Sub

    Private Sub cmbTipo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbTipo.KeyPress

        If cmbTipo.SelectedIndex = 0 Then
            muda_enter(e, dteVencimento)
        Else
            muda_enter(e, txtCliente)
        End If

    End Sub

    Private Sub dteVencimento_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles dteVencimento.KeyPress
        muda_enter(e, txtCliente)
    End Sub


    Private Sub cmbtrato_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbTrato.KeyPress
        muda_enter(e, txtCliente)
    End Sub

    Private Sub txtCliente_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCliente.TextChanged
        carrega_clientes()
    End Sub

    Private Sub txtCliente_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCliente.KeyPress

        ' Individual clients skip the responsible and department fields, which
        ' optPF_CheckedChanged hides.
        If optPF.Checked Then
            muda_enter(e, txtFone)
        Else
            muda_enter(e, txtResponsavel)
        End If

    End Sub

    Private Sub txtResponsavel_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtResponsavel.KeyPress
        muda_enter(e, txtDepartamento)
    End Sub

    Private Sub txtDepartamento_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtDepartamento.KeyPress
        muda_enter(e, txtFone)
    End Sub

    Private Sub txtFone_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtFone.KeyPress
        muda_enter(e, txtFAX)
    End Sub

    Private Sub txtfax_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtFAX.KeyPress
        muda_enter(e, txtEmail)
    End Sub

    Private Sub txtEmail_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtEmail.KeyPress
        muda_enter(e, txtObs)
    End Sub

    Private Sub mskPlaca_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles mskPlaca.LostFocus
        ' The plate is converted to upper case once the field loses focus.
        mskPlaca.Text = UCase(mskPlaca.Text)
    End Sub

    Private Sub txtItem_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtItem.KeyPress
        ' so_numeros decides whether the key is discarded; muda_enter then handles Enter.
        e.Handled = so_numeros(e, txtItem)
        muda_enter(e, txtAnoFab)
    End Sub

    Private Sub txtItem_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtItem.LostFocus
        ' When the field loses focus, the item text is passed through strzero with width 5.
        txtItem.Text = strzero(txtItem.Text, 5)
    End Sub

    Private Sub txtAnofab_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtAnoFab.KeyPress
        e.Handled = so_numeros(e, txtAnoFab)
        muda_enter(e, txtAnoMod)
    End Sub

    Private Sub txtAnoMod_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtAnoMod.KeyPress
        e.Handled = so_numeros(e, txtAnoMod)
        muda_enter(e, chkZero)
    End Sub

    Private Sub chkZero_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles chkZero.KeyPress
        muda_enter(e, txtVeiculo)
    End Sub

    ''' <summary>
    ''' Enter runs the vehicle search instead of moving on, and focus goes to txtPortas only after a
    ''' confirmed choice.
    ''' </summary>
    Private Sub txtVeiculo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtVeiculo.KeyPress

        If e.KeyChar = Convert.ToChar(Keys.Return) Then

            e.Handled = True

            If busca_veiculo() Then
                txtPortas.Focus()
            End If

        End If

    End Sub

    Private Sub txtPortas_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPortas.KeyPress
        e.Handled = so_numeros(e, txtPortas)
        muda_enter(e, cmbCombustivel)
    End Sub

    Private Sub cmbCombustivel_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbCombustivel.KeyPress
        muda_enter(e, calFIPE)

    End Sub



End Class         ' Fim Partial Class
