' Reloads a saved quote, identified by wn_codorc, into every grid and control of the form.
' carrega_orcamento first reads the distinct products of the quote from orcpagto into ds. It adds
' one dbgSel row per product, then fills in premium values, header fields, per-item rows, and the
' coverage, deductible, clause, payment and observation grids. The row order of ds ties the grids
' together: product i becomes dbgSel row i and a fixed column offset in the later grids. Every
' query runs on the shared connection cn, and the catalog rows are matched by index against the
' dsaux tables.
Imports DevExpress.XtraGrid.Columns
Imports System.Windows.Forms
Imports System.Data.OleDb

Partial Public Class frmOrcamentoPessoas
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Always returns True when it finishes; any database or conversion error is raised to the
    ''' caller instead. Expects an empty dbgSel and dbgBens, because rows are only appended here.
    ''' </summary>
    Public Function carrega_orcamento()
        'carrega grupo de seguro
        Dim ds As New DataSet
        Dim cmd As New OleDbCommand
        Dim da As OleDbDataAdapter
        cmd.Connection = cn
        ' The group by collapses the payment rows of a quote, so each product and sequence yields
        ' one row. For example, three payment forms saved for product 10 at seq 0 come back as a
        ' single row, and that row is one product column.
        cmd.CommandText = "select seq,codproduto,tipoparcela from orcpagto where codorc=@pcodorc group by seq,codproduto,tipoparcela"
        cmd.Parameters.Add("pcodorc", OleDbType.Integer)
        ' OleDb binds parameters by the order they were added, not by name. Commands with several
        ' parameters below therefore add them in the same order as the placeholders in their SQL
        ' text.
        cmd.Parameters("pcodorc").Value = wn_codorc
        ds.Clear()
        da = New OleDbDataAdapter(cmd)
        da.Fill(ds)
        Dim dss As New DataSet
        Dim cmdx As New OleDbCommand
        cmdx.Connection = cn
        cmdx.CommandText = "select produto.tipoparcela,seguradoras.metodo,seguradoras.codigo as codseg,seguradoras.descricao as seg_descr,produto.codigo as codpro,produto.descricao as pro_descr,produto.valorca from seguradoras inner join produto on seguradoras.codigo=produto.seguradora where produto.codigo=@pcodprod"
        cmdx.Parameters.Add("pcodprod", OleDbType.Integer)
        Dim i As Integer
        ' Each loop pass appends one dbgSel row and fills it from the catalog data of that
        ' product.
        For i = 0 To ds.Tables(0).Rows.Count - 1
            cmdx.Parameters("pcodprod").Value = ds.Tables(0).Rows(i)("codproduto")
            ' dss is reused on every pass, so it is cleared before each fill; Tables(0) then holds
            ' only the current product.
            dss.Clear()
            da = New OleDbDataAdapter(cmdx)
            da.Fill(dss)
            dbgSel.Rows.Add()
            Dim dr As DataRow
            ' Takes the first joined row. The product must still exist in produto with a matching
            ' seguradoras row, or Rows(0) has no row to return.
            dr = dss.Tables(0).Rows(0)
            dbgSel.Item("SEGURADORASEL", dbgSel.Rows.Count - 1).Value = dr("seg_descr")
            dbgSel.Item("PRODUTOSEL", dbgSel.Rows.Count - 1).Value = dr("pro_descr")
            dbgSel.Item("CODSEGSEL", dbgSel.Rows.Count - 1).Value = dr("codseg")
            dbgSel.Item("CODPROSEL", dbgSel.Rows.Count - 1).Value = dr("codpro")
            ' TIPOPARCELA comes from the current product record, while TIPOPARCELAUSADO keeps the
            ' value saved with the quote, so the two can differ.
            dbgSel.Item("TIPOPARCELA", dbgSel.Rows.Count - 1).Value = dr("TIPOPARCELA")
            dbgSel.Item("TIPOPARCELAUSADO", dbgSel.Rows.Count - 1).Value = ds.Tables(0).Rows(i)("tipoparcela")
            ' Codes D, N and O map to display labels; any other code leaves TIPOPARCELAS empty.
            Select Case dr("TIPOPARCELA")
                Case "D"
                    dbgSel.Item("TIPOPARCELAS", dbgSel.Rows.Count - 1).Value = "PRIMEIRA DIFERENTE"
                Case "N"
                    dbgSel.Item("TIPOPARCELAS", dbgSel.Rows.Count - 1).Value = "PARCELAS IGUAIS"
                Case "O"
                    dbgSel.Item("TIPOPARCELAS", dbgSel.Rows.Count - 1).Value = "PRIMEIRA PODE VARIAR"
            End Select
            dbgSel.Item("METODO", dbgSel.Rows.Count - 1).Value = dr("METODO")
            dbgSel.Item("VALORCA", dbgSel.Rows.Count - 1).Value = dr("VALORCA")
            'verifica se produto tem prêmio parametrizado
            Dim cmd1 As New OleDbCommand
            ' Only checks whether any interest parameter row exists for the product; the code
            ' value itself is not used.
            cmd1.CommandText = "select top 1 codigo from prod_juros where produto=@pproduto"
            cmd1.Parameters.Add("pproduto", OleDbType.Integer)
            cmd1.Parameters("pproduto").Value = dr("codpro")
            cmd1.Connection = cn
            Dim rd As OleDbDataReader
            ' The reader holds the connection until it is closed, which is why rd.Close follows
            ' before the next command runs on cn.
            rd = cmd1.ExecuteReader
            If rd.Read = True Then
                dbgSel.Item("TEMPARAMETRO", dbgSel.Rows.Count - 1).Value = "S"
                dbgSel.Item("PARAMETRIZADO", dbgSel.Rows.Count - 1).Value = "SIM"
            Else
                dbgSel.Item("TEMPARAMETRO", dbgSel.Rows.Count - 1).Value = "N"
                dbgSel.Item("PARAMETRIZADO", dbgSel.Rows.Count - 1).Value = "NÃO"
            End If
            rd.Close()
            ' Runs after each product row is added, so it sees dbgSel with all rows added so far.
            monta_colunas()
            ' From the second product on, the coverage defaults of the previous row are copied to
            ' the new row. With three products this copies row 0 to row 1, then row 1 to row 2.
            If dbgSel.Rows.Count > 1 Then
                copia_padraocobertura(dbgSel.Rows.Count - 2, dbgSel.Rows.Count - 1)
            End If
            'campos calculo
            campos_calculo()
        Next
        'carrega valores de prêmios
        Dim wmd12 As New OleDbCommand
        wmd12.Connection = cn
        ' Each premios row carries a seq that is matched against the six calculation slots and
        ' also used as a dbgSel row index.
        wmd12.CommandText = "select seq,tipo,pl,ca from premios where codorc=@pcodorc order by seq"
        wmd12.Parameters.Add("pcodorc", OleDbType.Integer)
        wmd12.Parameters("pcodorc").Value = wn_codorc
        Dim rd12 As OleDbDataReader
        rd12 = wmd12.ExecuteReader
        While rd12.Read = True
            ' The seq is compared with the number typed in each slot's text box. For example, a
            ' row with seq 1 fills the slot whose text box reads "1". The à vista and PL option
            ' buttons are shared by all slots, so the last matching row decides which one stays
            ' checked.
            If rd12.GetValue(0) = Val(txtCalcSeg1.Text) Then
                calValSeg1.Value = rd12.GetValue(2)
                calCASeg1.Value = rd12.GetValue(3)
                If rd12.GetValue(1) = 1 Then
                    optCalcAvista.Checked = True
                Else
                    optCalcPl.Checked = True
                End If
            End If
            If rd12.GetValue(0) = Val(txtCalcSeg2.Text) Then
                calValSeg2.Value = rd12.GetValue(2)
                calCASeg2.Value = rd12.GetValue(3)
                If rd12.GetValue(1) = 1 Then
                    optCalcAvista.Checked = True
                Else
                    optCalcPl.Checked = True
                End If
            End If
            If rd12.GetValue(0) = Val(txtCalcSeg3.Text) Then
                calValSeg3.Value = rd12.GetValue(2)
                calCASeg3.Value = rd12.GetValue(3)
                If rd12.GetValue(1) = 1 Then
                    optCalcAvista.Checked = True
                Else
                    optCalcPl.Checked = True
                End If
            End If
            If rd12.GetValue(0) = Val(txtCalcSeg4.Text) Then
                calValSeg4.Value = rd12.GetValue(2)
                calCASeg4.Value = rd12.GetValue(3)
                If rd12.GetValue(1) = 1 Then
                    optCalcAvista.Checked = True
                Else
                    optCalcPl.Checked = True
                End If
            End If
            If rd12.GetValue(0) = Val(txtCalcSeg5.Text) Then
                calValSeg5.Value = rd12.GetValue(2)
                calCASeg5.Value = rd12.GetValue(3)
                If rd12.GetValue(1) = 1 Then
                    optCalcAvista.Checked = True
                Else
                    optCalcPl.Checked = True
                End If
            End If
            If rd12.GetValue(0) = Val(txtCalcSeg6.Text) Then
                calValSeg6.Value = rd12.GetValue(2)
                calCASeg6.Value = rd12.GetValue(3)
                If rd12.GetValue(1) = 1 Then
                    optCalcAvista.Checked = True
                Else
                    optCalcPl.Checked = True
                End If
            End If
            'carrega grid
            dbgSel.Item("VALORCALCULO", rd12.GetValue(0)).Value = rd12.GetValue(2)
            ' seq is used directly as the dbgSel row index. It must therefore count from 0 in the
            ' same order the products were added above, and a seq past the last row cannot be
            ' written.
            dbgSel.Item("VALORCA", rd12.GetValue(0)).Value = rd12.GetValue(3)
        End While
        rd12.Close()
        Dim dsorc As New DataSet
        Dim daorc As OleDbDataAdapter
        Dim dtorc As New DataTable
        ' The table is named so it can be filled and read back through dsorc.Tables("orcamento").
        dtorc.TableName = "orcamento"
        dsorc.Tables.Add(dtorc)
        Dim cmd2 As New OleDbCommand
        cmd2.Connection = cn
        cmd2.CommandText = "select * from orcamento where codorc=@pcodorc"
        cmd2.Parameters.Add("pcodorc", OleDbType.Integer)
        cmd2.Parameters("pcodorc").Value = wn_codorc
        dsorc.Tables("orcamento").Clear()
        daorc = New OleDbDataAdapter(cmd2)
        daorc.Fill(dsorc.Tables("orcamento"))
        Dim drorc As DataRow
        ' Takes the first row, so the quote must exist in orcamento.
        drorc = dsorc.Tables("orcamento").Rows(0)
        If drorc("recomendar") <> 0 Then
            ' recomendar is stored counting from 1, and 0 means no recommendation. A value of 2
            ' ticks RECOMENDAR on dbgSel row 1.
            dbgSel.Item("RECOMENDAR", drorc("recomendar") - 1).Value = True
        End If
        lblCodOrc.Text = "Orçamento: " & wn_codorc & " - " & formatdate(drorc("dataorc"))
        wd_dataorcamento = drorc("dataorc")
        ' posiciona_combo_dataset turns a stored code into the combo index of the matching row in
        ' the given dsaux table.
        cmbProdutor.SelectedIndex = posiciona_combo_dataset(dsaux, "produtor", "codigo", drorc("codprodutor"))
        cmbCanal.SelectedIndex = posiciona_combo_dataset(dsaux, "canal", "codigo", drorc("codcanal"))
        cmbStatus.SelectedIndex = posiciona_combo_dataset(dsaux, "status", "codigo", drorc("codstatus"))
        ' The stored seguronovo value is used directly as the combo index; only when it is 0 is
        ' the expiry date loaded.
        cmbTipo.SelectedIndex = drorc("seguronovo")
        If drorc("seguronovo") = 0 Then
            dteVencimento.DateTime = drorc("vencimento")
        End If
        ' chktrato 0 leaves the box unchecked and restores the saved codtrato selection; any other
        ' value checks the box and resets the combo to its first entry.
        If drorc("chktrato") = 0 Then
            chkTrato.Checked = False
            cmbTrato.SelectedIndex = posiciona_combo_dataset(dsaux, "trato", "codigo", drorc("codtrato"))
        Else
            chkTrato.Checked = True
            cmbTrato.SelectedIndex = 0
        End If
        ' "F" selects the individual option; any other value selects the company option, and only
        ' then are the responsible person and department loaded.
        If drorc("pessoa") = "F" Then
            optPF.Checked = True
        Else
            optPJ.Checked = True
            txtResponsavel.Text = drorc("responsavel")
            txtDepartamento.Text = drorc("depto")
        End If
        txtCliente.Text = Trim(drorc("cliente"))
        txtFone.Text = Trim(drorc("fone"))
        txtFAX.Text = Trim(drorc("fax"))
        txtEmail.Text = Trim(drorc("email"))
        txtObs.Text = Trim(drorc("obs"))
        ' Only the value 1 checks the box; every other value leaves it unchecked.
        chkExibeFranquia.Checked = IIf(drorc("exibefranquia") = 1, True, False)
        chkExibePL.Checked = IIf(drorc("exibepremios") = 1, True, False)
        txtObservacao.Text = Trim(drorc("obsfinal"))
        ' tipocobertura 1 means standard coverage and any other value means per item. The same
        ' field later decides which coverage table is read.
        If drorc("tipocobertura") = 1 Then
            optCoberturaPadrao.Checked = True
        Else
            optCoberturaItem.Checked = True
        End If

        'carrega dsorcamento com itens
        Dim dti As New DataTable
        dti.TableName = "itens"
        dsorc.Tables.Add(dti)
        Dim cmd3 As New OleDbCommand
        cmd3.Connection = cn
        ' Ordering by chave keeps the items in key order. The four item grids below each get one
        ' row per item in this same order, so their row indexes stay aligned.
        cmd3.CommandText = "select * from orcitens where codorc=@pcodorc order by chave"
        cmd3.Parameters.Add("pcodorc", OleDbType.Integer)
        cmd3.Parameters("pcodorc").Value = wn_codorc
        dsorc.Tables("itens").Clear()
        daorc = New OleDbDataAdapter(cmd3)
        daorc.Fill(dsorc.Tables("itens"))
        'carrega grid de coberturas por item
        Dim rdcobitem As OleDbDataReader
        Dim rdobsitem As OleDbDataReader
        Dim cmdcobitem As New OleDbCommand
        cmdcobitem.Connection = cn
        ' Both item commands are built once and only their parameter value changes for each item.
        cmdcobitem.CommandText = "select cobertura from coberturasitem where coditem=@pcoditem"
        cmdcobitem.Parameters.Add("pcoditem", OleDbType.Integer)
        Dim cmdobsitem As New OleDbCommand
        cmdobsitem.Connection = cn
        cmdobsitem.CommandText = "select obs from obsitem where coditem=@pcoditem"
        cmdobsitem.Parameters.Add("pcoditem", OleDbType.Integer)
        For i = 0 To dsorc.Tables("itens").Rows.Count - 1
            Dim dritem As DataRow
            dritem = dsorc.Tables("itens").Rows(i)
            dbgBens.Rows.Add()
            dbgBens.Item("NOME", dbgBens.Rows.Count - 1).Value = dritem("DESCR")
            ' A birth date that is not a valid date is shown as an empty cell.
            If IsDate(dritem("NASCIMENTO")) Then
                dbgBens.Item("NASCIMENTO", dbgBens.Rows.Count - 1).Value = dritem("NASCIMENTO")
            Else
                dbgBens.Item("NASCIMENTO", dbgBens.Rows.Count - 1).Value = ""
            End If
            dbgBens.Item("IDADE", dbgBens.Rows.Count - 1).Value = dritem("IDADE")
            dbgCoberturasItem.Rows.Add()
            dbgCoberturasItem.Item("ITEMCOBERTURA", dbgCoberturasItem.Rows.Count - 1).Value = dritem("DESCR")
            ' The per-item coverage text is only read when tipocobertura is 2. Value 1 reads
            ' orccoberturas further down instead, and any other value reads neither.
            If dsorc.Tables("orcamento").Rows(0).Item("TIPOCOBERTURA") = 2 Then
                cmdcobitem.Parameters("pcoditem").Value = dritem("chave")
                rdcobitem = cmdcobitem.ExecuteReader
                If rdcobitem.Read = True Then
                    dbgCoberturasItem.Item("DESCRITEMCOBERTURA", dbgCoberturasItem.Rows.Count - 1).Value = rdcobitem.GetString(0)
                End If
                rdcobitem.Close()
            End If
            'grid PL
            dbgPL.Rows.Add()
            dbgPL.Item("ITEMPL", dbgPL.Rows.Count - 1).Value = dritem("DESCR")
            ' The mask gives two decimals with thousands grouping; the separator characters follow
            ' the current culture. For example, 1234567.5 is shown as 1,234,567.50 under an
            ' English culture.
            dbgPL.Item("COL1PL", dbgPL.Rows.Count - 1).Value = Format(dritem("PL1"), "###,###,##0.00")
            dbgPL.Item("COL2PL", dbgPL.Rows.Count - 1).Value = Format(dritem("PL2"), "###,###,##0.00")
            dbgPL.Item("COL3PL", dbgPL.Rows.Count - 1).Value = Format(dritem("PL3"), "###,###,##0.00")
            dbgPL.Item("COL4PL", dbgPL.Rows.Count - 1).Value = Format(dritem("PL4"), "###,###,##0.00")
            dbgPL.Item("COL5PL", dbgPL.Rows.Count - 1).Value = Format(dritem("PL5"), "###,###,##0.00")
            dbgPL.Item("COL6PL", dbgPL.Rows.Count - 1).Value = Format(dritem("PL6"), "###,###,##0.00")
            'grid OBS
            dbgObsItem.Rows.Add()
            dbgObsItem.Item("ITEMOBS", dbgObsItem.Rows.Count - 1).Value = dritem("DESCR")
            ' Items without an obsitem row keep an empty DESCRITEMOBS cell.
            cmdobsitem.Parameters("pcoditem").Value = dritem("chave")
            rdobsitem = cmdobsitem.ExecuteReader
            If rdobsitem.Read = True Then
                dbgObsItem.Item("DESCRITEMOBS", dbgObsItem.Rows.Count - 1).Value = rdobsitem.GetString(0)
            End If
            rdobsitem.Close()
        Next
        ' Runs after every item row exists. Column 0 gets the default coverage, and that column is
        ' then copied to each other product. With three products this runs
        ' padraocobertura_coluna1, then copies 0 to 1 and 0 to 2.
        For i = 0 To ds.Tables(0).Rows.Count - 1
            If i = 0 Then
                padraocobertura_coluna1()
            Else
                copia_padraocobertura(0, i)
            End If
        Next

        'carrega grid de coberturas
        Dim cmdcob As New OleDbCommand
        Dim rdcob As OleDbDataReader
        ' Saved coverage text only overwrites the defaults under standard coverage. One query runs
        ' per product for each catalog coverage, so 3 products and 20 coverages make 60 queries.
        If dsorc.Tables("orcamento").Rows(0).Item("TIPOCOBERTURA") = 1 Then
            cmdcob.Connection = cn
            cmdcob.CommandText = "select descr from orccoberturas where codorc=@pcodorc and seq=@pseq and codproduto=@pcodproduto and codcobertura=@pcodcobertura"
            cmdcob.Parameters.Add("pcodorc", OleDbType.Integer)
            cmdcob.Parameters.Add("pseq", OleDbType.Integer)
            cmdcob.Parameters.Add("pcodproduto", OleDbType.Integer)
            cmdcob.Parameters.Add("pcodcobertura", OleDbType.Integer)
            cmdcob.Parameters("pcodorc").Value = wn_codorc
            Dim j As Integer
            For i = 0 To ds.Tables(0).Rows.Count - 1
                For j = 0 To dsaux.Tables("coberturas").Rows.Count - 1
                    cmdcob.Parameters("pseq").Value = ds.Tables(0).Rows(i)("seq")
                    cmdcob.Parameters("pcodproduto").Value = ds.Tables(0).Rows(i)("codproduto")
                    cmdcob.Parameters("pcodcobertura").Value = dsaux.Tables("coberturas").Rows(j)("codigo")
                    rdcob = cmdcob.ExecuteReader
                    If rdcob.Read = True Then
                        ' Row j of dbgCoberturas matches row j of the dsaux coverages table, and
                        ' product i is written to grid column i+2. A coverage stays ticked if any
                        ' product has it.
                        dbgCoberturas.Item("CHKCOBERTURA", j).Value = True
                        dbgCoberturas.Item(i + 2, j).Value = rdcob.GetString(0)
                    End If
                    rdcob.Close()
                Next
            Next
        End If

        'carrega grid de franquias
        Dim cmdfra As New OleDbCommand
        Dim rdfra As OleDbDataReader
        cmdfra.Connection = cn
        ' Deductibles are loaded whatever the coverage type, with the same product-by-coverage
        ' probing as above.
        cmdfra.CommandText = "select descr from orcfranqre where codorc=@pcodorc and seq=@pseq and codproduto=@pcodproduto and codcobertura=@pcodcobertura"
        cmdfra.Parameters.Add("pcodorc", OleDbType.Integer)
        cmdfra.Parameters.Add("pseq", OleDbType.Integer)
        cmdfra.Parameters.Add("pcodproduto", OleDbType.Integer)
        cmdfra.Parameters.Add("pcodcobertura", OleDbType.Integer)
        cmdfra.Parameters("pcodorc").Value = wn_codorc
        Dim l, m As Integer
        For l = 0 To ds.Tables(0).Rows.Count - 1
            For m = 0 To dsaux.Tables("coberturas").Rows.Count - 1
                cmdfra.Parameters("pseq").Value = ds.Tables(0).Rows(l)("seq")
                cmdfra.Parameters("pcodproduto").Value = ds.Tables(0).Rows(l)("codproduto")
                cmdfra.Parameters("pcodcobertura").Value = dsaux.Tables("coberturas").Rows(m)("codigo")
                rdfra = cmdfra.ExecuteReader
                If rdfra.Read = True Then
                    ' Here product l goes to column l+1, one column left of the offset used in the
                    ' coverage and clause grids.
                    dbgFranquias.Item(l + 1, m).Value = rdfra.GetString(0)
                End If
                rdfra.Close()
            Next
        Next

        'carrega grid de clausulas
        Dim cmdcla As New OleDbCommand
        Dim rdcla As OleDbDataReader
        cmdcla.Connection = cn
        cmdcla.CommandText = "select descr from orcclausulas where codorc=@pcodorc and seq=@pseq and codproduto=@pcodproduto and codclausula=@pcodclausula"
        cmdcla.Parameters.Add("pcodorc", OleDbType.Integer)
        cmdcla.Parameters.Add("pseq", OleDbType.Integer)
        cmdcla.Parameters.Add("pcodproduto", OleDbType.Integer)
        cmdcla.Parameters.Add("pcodclausula", OleDbType.Integer)
        cmdcla.Parameters("pcodorc").Value = wn_codorc
        Dim o, p As Integer
        ' All clause checks are cleared first, so only clauses saved for at least one product end
        ' up ticked.
        For o = 0 To dbgClausulas.RowCount - 1
            dbgClausulas.Item("CHKCLAUSULA", o).Value = False
        Next
        For o = 0 To ds.Tables(0).Rows.Count - 1
            For p = 0 To dsaux.Tables("clausulas").Rows.Count - 1
                cmdcla.Parameters("pseq").Value = ds.Tables(0).Rows(o)("seq")
                cmdcla.Parameters("pcodproduto").Value = ds.Tables(0).Rows(o)("codproduto")
                cmdcla.Parameters("pcodclausula").Value = dsaux.Tables("clausulas").Rows(p)("codigo")
                rdcla = cmdcla.ExecuteReader
                If rdcla.Read = True Then
                    dbgClausulas.Item("CHKCLAUSULA", p).Value = True
                    ' Row p matches row p of the dsaux clauses table, and product o is written to
                    ' column o+2.
                    dbgClausulas.Item(o + 2, p).Value = rdcla.GetString(0)
                End If
                rdcla.Close()
            Next
        Next
        'carrega grid de condicoes de pagamento
        Dim cmdpgto As New OleDbCommand
        Dim rdpgto As OleDbDataReader
        cmdpgto.Connection = cn
        cmdpgto.CommandText = "select valor,valordemais from orcpagto where codorc=@pcodorc and seq=@pseq and codproduto=@pcodproduto and codformapag=@pcodformapag"
        cmdpgto.Parameters.Add("pcodorc", OleDbType.Integer)
        cmdpgto.Parameters.Add("pseq", OleDbType.Integer)
        cmdpgto.Parameters.Add("pcodproduto", OleDbType.Integer)
        cmdpgto.Parameters.Add("pcodformapag", OleDbType.Integer)
        cmdpgto.Parameters("pcodorc").Value = wn_codorc
        Dim q, r As Integer
        ' Payment checks are cleared first so that only forms saved with the quote are ticked.
        For q = 0 To dbgFormas.RowCount - 1
            dbgFormas.Item("CHKFORMA", q).Value = False
        Next
        For q = 0 To ds.Tables(0).Rows.Count - 1
            For r = 0 To dsaux.Tables("formas").Rows.Count - 1
                cmdpgto.Parameters("pseq").Value = ds.Tables(0).Rows(q)("seq")
                cmdpgto.Parameters("pcodproduto").Value = ds.Tables(0).Rows(q)("codproduto")
                cmdpgto.Parameters("pcodformapag").Value = dsaux.Tables("formas").Rows(r)("codigo")
                rdpgto = cmdpgto.ExecuteReader
                If rdpgto.Read = True Then
                    dbgFormas.Item("CHKFORMA", r).Value = True
                    ' With equal installments ("N") only the main value is shown. Otherwise, a
                    ' single-installment form shows one value, and other forms show the first
                    ' installment and the remaining ones joined by " | ". For example, valor 500
                    ' and valordemais 250 show as 500.00 | 250.00.
                    If ds.Tables(0).Rows(q)("tipoparcela") = "N" Then
                        dbgFormas.Item(q + 2, r).Value = Format(rdpgto.GetValue(0), "###,###,##0.00")
                    Else
                        If dsaux.Tables("formas").Rows(r)("qtd") = 1 Then
                            dbgFormas.Item(q + 2, r).Value = Format(rdpgto.GetValue(0), "###,###,##0.00")
                        Else
                            dbgFormas.Item(q + 2, r).Value = Format(rdpgto.GetValue(0), "###,###,##0.00") & " | " & Format(rdpgto.GetValue(1), "###,###,##0.00")
                        End If
                    End If
                End If
                rdpgto.Close()
            Next
        Next

        'carrega observações
        Dim cmdobs As New OleDbCommand
        Dim rdobs As OleDbDataReader
        cmdobs.Connection = cn
        ' Only the presence of a row matters; the selected column is never read.
        cmdobs.CommandText = "select codorc from orcobs where codorc=@pcodorc and codobs=@pcodobs"
        cmdobs.Parameters.Add("pcodorc", OleDbType.Integer)
        cmdobs.Parameters.Add("pcodobs", OleDbType.Integer)
        cmdobs.Parameters("pcodorc").Value = wn_codorc
        Dim s, u As Integer
        For s = 0 To dbgObs.RowCount - 1
            dbgObs.Item("CHKOBS", s).Value = False
        Next
        ' Row u of dbgObs must match row u of the dsaux observations table, because the check is
        ' set by that shared index.
        For u = 0 To dsaux.Tables("obs").Rows.Count - 1
            cmdobs.Parameters("pcodobs").Value = dsaux.Tables("obs").Rows(u)("codobs")
            rdobs = cmdobs.ExecuteReader
            If rdobs.Read = True Then
                dbgObs.Item("CHKOBS", u).Value = True
            End If
            rdobs.Close()
        Next

        ' Signals completion to the caller; failures surface as exceptions, not as False.
        Return True
    End Function

End Class
