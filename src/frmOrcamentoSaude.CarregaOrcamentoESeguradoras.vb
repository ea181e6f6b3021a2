' Rebuilds the whole form from the stored record identified by wn_codorc, and fills two search
' grids. carrega_orcamento runs in four stages. It first adds one dbgSel row per product/sequence
' found in orcpagto. It then copies the orcamento header into the controls and adds one row per
' orcitens entry to dbgBens, dbgCoberturasItem, dbgPL, dbgObsItem and dbgFormas. Finally it fills
' matrix cells, one query per product column and lookup row. The matrices rely on shared state:
' the connection cn, wn_codorc, and the dsaux lookup tables, whose row order must match the grid
' row order. carrega_seguradoras and carrega_clientes refill their grids from prefix LIKE
' searches, and double-clicking a client hands off to carrega_cliente_grid.
Imports System.Data.OleDb
Imports System.Text
Partial Public Class frmOrcamentoSaude
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The order of the stages matters. The dbgSel rows and the product index i taken from ds must
    ''' exist before the later loops write column i+2 (or i+1), and the item rows must exist before
    ''' the payment matrix indexes them by x. Any database error propagates out of the function.
    ''' </summary>
    Function carrega_orcamento()
        Dim ds As New DataSet
        Dim cmd As New OleDbCommand
        cmd.Connection = cn
        ' GROUP BY collapses the many payment rows of one product into one row. For example, seq 1
        ' with product 10 and three stored payment rows yields a single row. The row index of this
        ' result becomes the product index used for grid columns in all later loops.
        cmd.CommandText = "select seq,codproduto,tipoparcela from orcpagto where codorc=@pcodorc group by seq,codproduto,tipoparcela"
        ' OleDb binds parameters by position, not by name. Each command's Add order must therefore
        ' follow the order in which its placeholders appear in the SQL text.
        cmd.Parameters.Add("pcodorc", OleDbType.Integer)
        cmd.Parameters.Item("pcodorc").Value = wn_codorc
        ds.Clear()
        Dim dd1 As New OleDbDataAdapter(cmd)
        dd1.Fill(ds)

        Dim dsProduto As New DataSet
        Dim cmdProduto As New OleDbCommand
        cmdProduto.Connection = cn
        cmdProduto.CommandText = "select produto.tipoparcela,seguradoras.metodo,seguradoras.codigo as codseg,seguradoras.descricao as seg_descr,produto.codigo as codpro,produto.descricao as pro_descr,produto.valorca from seguradoras inner join produto on seguradoras.codigo=produto.seguradora where produto.codigo=@pcodprod"
        cmdProduto.Parameters.Add("pcodprod", OleDbType.Integer)
        Dim a As Integer
        ' Each pass appends one dbgSel row. The new row is always the last one, which is why every
        ' assignment below addresses it with Rows.Count - 1.
        For a = 0 To ds.Tables(0).Rows.Count - 1
            cmdProduto.Parameters.Item("pcodprod").Value = ds.Tables(0).Rows(a).Item("codproduto")
            dsProduto.Clear()
            Dim dd As New OleDbDataAdapter(cmdProduto)
            dd.Fill(dsProduto)

            dbgSel.Rows.Add()

            Dim Rw As DataRow
            ' Expects the join to return at least one row. If the product or its seguradora no
            ' longer exists, Rows(0) raises an exception and loading stops.
            Rw = dsProduto.Tables(0).Rows(0)
            dbgSel.Item("SEGURADORASEL", dbgSel.Rows.Count - 1).Value = Rw.Item("seg_descr")
            dbgSel.Item("PRODUTOSEL", dbgSel.Rows.Count - 1).Value = Rw.Item("pro_descr")
            dbgSel.Item("CODSEGSEL", dbgSel.Rows.Count - 1).Value = Rw.Item("codseg")
            dbgSel.Item("CODPROSEL", dbgSel.Rows.Count - 1).Value = Rw.Item("codpro")
            dbgSel.Item("TIPOPARCELA", dbgSel.Rows.Count - 1).Value = Rw.Item("TIPOPARCELA")
            ' TIPOPARCELA holds the product's current setting, while TIPOPARCELAUSADO holds the
            ' value saved with this record, so the two cells can differ.
            dbgSel.Item("TIPOPARCELAUSADO", dbgSel.Rows.Count - 1).Value = ds.Tables(0).Rows(a).Item("tipoparcela")
            dbgSel.Item("TIPOPARCELAS", dbgSel.Rows.Count - 1).Value = "PARCELAS MENSAIS"
            dbgSel.Item("METODO", dbgSel.Rows.Count - 1).Value = Rw.Item("METODO")
            dbgSel.Item("VALORCA", dbgSel.Rows.Count - 1).Value = Rw.Item("VALORCA")

            Dim cmdExisteParam As New OleDbCommand
            ' TOP 1 turns this into an existence test. Any tabsaude row for the product marks it
            ' as parameterised, storing the code "S"/"N" and showing "SIM"/"NÃO".
            cmdExisteParam.CommandText = "select top 1 chave from tabsaude where codproduto=@pproduto"
            cmdExisteParam.Parameters.Add("pproduto", OleDbType.Integer)
            cmdExisteParam.Parameters.Item("pproduto").Value = Rw.Item("codpro")
            cmdExisteParam.Connection = cn
            Dim r As OleDbDataReader
            r = cmdExisteParam.ExecuteReader()
            If r.Read Then
                dbgSel.Item("TEMPARAMETRO", dbgSel.Rows.Count - 1).Value = "S"
                dbgSel.Item("PARAMETRIZADO", dbgSel.Rows.Count - 1).Value = "SIM"
            Else
                dbgSel.Item("TEMPARAMETRO", dbgSel.Rows.Count - 1).Value = "N"
                dbgSel.Item("PARAMETRIZADO", dbgSel.Rows.Count - 1).Value = "NÃO"
            End If
            ' The reader must be closed before the next ExecuteReader on the same connection,
            ' because OleDb allows only one open reader per connection. The same close follows
            ' every reader below.
            r.Close()

            monta_colunas()

            ' Only from the second product onward, copia_padraocobertura receives the previous row
            ' index and the newly added row index.
            If dbgSel.Rows.Count > 1 Then
                copia_padraocobertura(dbgSel.Rows.Count - 2, dbgSel.Rows.Count - 1)
            End If

            Rw = Nothing
        Next

        Dim ds2 As New DataSet
        Dim tb2 As New DataTable
        tb2.TableName = "orcamento"
        ds2.Tables.Add(tb2)
        Dim cmd1 As New OleDbCommand
        Dim dd2 As New OleDbDataAdapter
        cmd1.Connection = cn
        cmd1.CommandText = "select * from orcamento where codorc=@pcodorc"
        cmd1.Parameters.Add("pcodorc", OleDbType.Integer)
        cmd1.Parameters.Item("pcodorc").Value = wn_codorc
        ds2.Tables("orcamento").Clear()
        dd2 = New OleDbDataAdapter(cmd1)
        dd2.Fill(ds2.Tables("orcamento"))
        Dim RwOrc As DataRow
        RwOrc = ds2.Tables("orcamento").Rows(0)
        ' recomendar stores a 1-based position in dbgSel, and 0 means no recommendation. For
        ' example, a value of 2 ticks RECOMENDAR on grid row 1.
        If RwOrc.Item("recomendar") <> 0 Then
            dbgSel.Item("RECOMENDAR", RwOrc.Item("recomendar") - 1).Value = True
        End If

        lblCodOrc.Text = "Orçamento: " & wn_codorc & " - " & formatdate(RwOrc.Item("dataorc"))
        wd_dataorcamento = RwOrc("dataorc")

        ' The index returned by posiciona_combo_dataset is assigned directly as SelectedIndex, so
        ' the combo order must match the order of the dsaux table.
        cmbProdutor.SelectedIndex = posiciona_combo_dataset(dsaux, "produtor", "codigo", RwOrc.Item("codprodutor"))
        cmbCanal.SelectedIndex = posiciona_combo_dataset(dsaux, "canal", "codigo", RwOrc.Item("codcanal"))
        cmbStatus.SelectedIndex = posiciona_combo_dataset(dsaux, "status", "codigo", RwOrc.Item("codstatus"))

        ' seguronovo serves both as the combo index and as a flag. Only the value 0 also loads the
        ' vencimento date.
        cmbTipo.SelectedIndex = RwOrc.Item("seguronovo")
        If RwOrc.Item("seguronovo") = 0 Then
            dteVencimento.DateTime = RwOrc.Item("vencimento")
        End If

        ' chktrato = 0 leaves the box unchecked and positions cmbTrato on the stored codtrato. Any
        ' other value checks the box and resets the combo to its first entry.
        If RwOrc.Item("chktrato") = 0 Then
            chkTrato.Checked = False
            cmbTrato.SelectedIndex = posiciona_combo_dataset(dsaux, "trato", "codigo", RwOrc.Item("codtrato"))
        Else
            chkTrato.Checked = True
            cmbTrato.SelectedIndex = 0
        End If

        ' Only "F" selects optPF. Any other value selects optPJ and also loads responsavel and
        ' depto.
        If RwOrc.Item("pessoa") = "F" Then
            optPF.Checked = True
        Else
            optPJ.Checked = True
            txtResponsavel.Text = RwOrc.Item("responsavel")
            txtDepartamento.Text = RwOrc.Item("depto")
        End If

        txtCliente.Text = Trim(RwOrc.Item("cliente"))
        txtFone.Text = Trim(RwOrc.Item("fone"))
        txtFAX.Text = Trim(RwOrc.Item("fax"))
        txtEmail.Text = Trim(RwOrc.Item("email"))
        txtObs.Text = Trim(RwOrc.Item("obs"))
        ' Only a stored 1 checks the box. Any other number leaves it unchecked.
        chkExibeFranquia.Checked = IIf(RwOrc.Item("exibefranquia") = 1, True, False)
        chkExibePL.Checked = IIf(RwOrc.Item("exibepremios") = 1, True, False)
        txtObservacao.Text = Trim(RwOrc.Item("obsfinal"))

        ' tipocobertura decides which coverage data is loaded later: 2 loads per-item text into
        ' dbgCoberturasItem, and 1 loads the dbgCoberturas matrix.
        If RwOrc.Item("tipocobertura") = 1 Then
            optCoberturaPadrao.Checked = True
        Else
            optCoberturaItem.Checked = True
        End If


        RwOrc = Nothing

        Dim tb As New DataTable
        tb.TableName = "itens"
        ds2.Tables.Add(tb)
        Dim cmd2 As New OleDbCommand
        cmd2.Connection = cn
        ' ORDER BY chave fixes the item order. Row x of this table lines up with row x of the item
        ' grids and is later used as the codformapag for the payment matrix.
        cmd2.CommandText = "select * from orcitens where codorc=@pcodorc order by chave"
        cmd2.Parameters.Add("pcodorc", OleDbType.Integer)
        cmd2.Parameters.Item("pcodorc").Value = wn_codorc
        ds2.Tables("itens").Clear()
        dd2 = New OleDbDataAdapter(cmd2)
        dd2.Fill(ds2.Tables("itens"))

        ' Both lookup commands are built once outside the loop, and only the pcoditem value
        ' changes per item.
        Dim cmdCoberturaItem As New OleDbCommand

        cmdCoberturaItem.Connection = cn
        cmdCoberturaItem.CommandText = "select cobertura from coberturasitem where coditem=@pcoditem"
        cmdCoberturaItem.Parameters.Add("pcoditem", OleDbType.Integer)

        Dim cmdObsItem As New OleDbCommand

        cmdObsItem.Connection = cn
        cmdObsItem.CommandText = "select obs from obsitem where coditem=@pcoditem"
        cmdObsItem.Parameters.Add("pcoditem", OleDbType.Integer)

        Dim a1 As Integer
        For a1 = 0 To ds2.Tables("itens").Rows.Count - 1
            Dim RwItens As DataRow
            RwItens = ds2.Tables("itens").Rows(a1)

            dbgBens.Rows.Add()
            dbgBens.Item("NOME", dbgBens.Rows.Count - 1).Value = RwItens.Item("DESCR")
            ' A null or non-date birth date is shown as an empty cell rather than being copied.
            If IsDate(RwItens.Item("NASCIMENTO")) Then
                dbgBens.Item("NASCIMENTO", dbgBens.Rows.Count - 1).Value = RwItens.Item("NASCIMENTO")
            Else
                dbgBens.Item("NASCIMENTO", dbgBens.Rows.Count - 1).Value = ""
            End If

            dbgBens.Item("IDADE", dbgBens.Rows.Count - 1).Value = RwItens.Item("IDADE")

            dbgCoberturasItem.Rows.Add()
            dbgCoberturasItem.Item("ITEMCOBERTURA", dbgCoberturasItem.Rows.Count - 1).Value = RwItens.Item("DESCR")
            ' This reads the header row kept in ds2 because RwOrc was already released. When
            ' tipocobertura is not 2, the cell stays empty.
            If ds2.Tables("orcamento").Rows(0).Item("TIPOCOBERTURA") = 2 Then
                cmdCoberturaItem.Parameters.Item("pcoditem").Value = RwItens.Item("chave")
                Dim rr As OleDbDataReader
                ' Only the first matching coberturasitem row is used. An item without one leaves
                ' DESCRITEMCOBERTURA blank.
                rr = cmdCoberturaItem.ExecuteReader()
                If rr.Read Then
                    dbgCoberturasItem.Item("DESCRITEMCOBERTURA", dbgCoberturasItem.Rows.Count - 1).Value = rr.GetString(0)
                End If

                rr.Close()
            End If

            dbgPL.Rows.Add()
            dbgPL.Item("ITEMPL", dbgPL.Rows.Count - 1).Value = RwItens.Item("DESCR")
            ' The pattern groups thousands and forces two decimals, so 1234.5 becomes "1,234.50".
            ' The actual separators follow the current culture.
            dbgPL.Item("COL1PL", dbgPL.Rows.Count - 1).Value = Format(RwItens.Item("PL1"), "###,###,##0.00")
            dbgPL.Item("COL2PL", dbgPL.Rows.Count - 1).Value = Format(RwItens.Item("PL2"), "###,###,##0.00")
            dbgPL.Item("COL3PL", dbgPL.Rows.Count - 1).Value = Format(RwItens.Item("PL3"), "###,###,##0.00")
            dbgPL.Item("COL4PL", dbgPL.Rows.Count - 1).Value = Format(RwItens.Item("PL4"), "###,###,##0.00")
            dbgPL.Item("COL5PL", dbgPL.Rows.Count - 1).Value = Format(RwItens.Item("PL5"), "###,###,##0.00")
            dbgPL.Item("COL6PL", dbgPL.Rows.Count - 1).Value = Format(RwItens.Item("PL6"), "###,###,##0.00")

            dbgObsItem.Rows.Add()
            dbgObsItem.Item("ITEMOBS", dbgObsItem.Rows.Count - 1).Value = RwItens.Item("DESCR")
            cmdObsItem.Parameters.Item("pcoditem").Value = RwItens.Item("chave")

            Dim rr2 As OleDbDataReader
            rr2 = cmdObsItem.ExecuteReader()
            ' As with coverage, only the first obsitem row is shown. A missing row leaves the cell
            ' empty.
            If rr2.Read Then
                dbgObsItem.Item("DESCRITEMOBS", dbgObsItem.Rows.Count - 1).Value = rr2.GetString(0)
            End If

            rr2.Close()

            'formas de pagamento
            dbgFormas.Rows.Add()
            dbgFormas.Item("NOMESEGURADO", dbgBens.Rows.Count - 1).Value = RwItens.Item("DESCR")
            dbgFormas.Item("IDADESEGURADO", dbgBens.Rows.Count - 1).Value = RwItens.Item("IDADE")
            '--------------------------------------

            RwItens = Nothing
        Next


        ' The first product column is initialised by padraocobertura_coluna1, and every later one
        ' is copied from index 0.
        Dim i As Integer
        For i = 0 To ds.Tables(0).Rows.Count - 1
            If i = 0 Then
                padraocobertura_coluna1()
            Else
                copia_padraocobertura(0, i)
            End If
        Next
        Dim x As Integer

        ' In this matrix, dbgCoberturas row x stands for dsaux "coberturas" row x, and product i
        ' is in column i+2. For example, the second product (i = 1) with a stored text for the
        ' fourth cobertura writes cell (3, 3).
        If ds2.Tables("orcamento").Rows(0).Item("TIPOCOBERTURA") = 1 Then
            Dim cmdcoberturasitem As New OleDbCommand
            cmdcoberturasitem.Connection = cn
            cmdcoberturasitem.CommandText = "select descr from orccoberturas where codorc=@pcodorc and seq=@pseq and codproduto=@pcodproduto and codcobertura=@pcodcobertura"
            cmdcoberturasitem.Parameters.Add("pcodorc", OleDbType.Integer)
            cmdcoberturasitem.Parameters.Add("pseq", OleDbType.Integer)
            cmdcoberturasitem.Parameters.Add("pcodproduto", OleDbType.Integer)
            cmdcoberturasitem.Parameters.Add("pcodcobertura", OleDbType.Integer)

            ' pcodorc is fixed for the whole load, while the other three values change per cell.
            cmdcoberturasitem.Parameters.Item("pcodorc").Value = wn_codorc


            For i = 0 To ds.Tables(0).Rows.Count - 1

                For x = 0 To dsaux.Tables("coberturas").Rows.Count - 1

                    cmdcoberturasitem.Parameters.Item("pseq").Value = ds.Tables(0).Rows(i).Item("seq")
                    cmdcoberturasitem.Parameters.Item("pcodproduto").Value = ds.Tables(0).Rows(i).Item("codproduto")
                    cmdcoberturasitem.Parameters.Item("pcodcobertura").Value = dsaux.Tables("coberturas").Rows(x).Item("codigo")

                    Dim r As OleDbDataReader
                    ' This issues one query per product and cobertura pair. Three products and
                    ' twenty coberturas mean sixty round trips.
                    r = cmdcoberturasitem.ExecuteReader()
                    If r.Read Then
                        ' CHKCOBERTURA is ticked if any product has text for that cobertura, and
                        ' it is never cleared here.
                        dbgCoberturas.Item("CHKCOBERTURA", x).Value = True
                        dbgCoberturas.Item(i + 2, x).Value = r.GetString(0)
                    End If

                    r.Close()

                Next
            Next
        End If


        'padrão de franquia
        Dim cmdcoberturasitem1 As New OleDbCommand
        cmdcoberturasitem1.Connection = cn
        cmdcoberturasitem1.CommandText = "select descr from orcfranqre where codorc=@pcodorc and seq=@pseq and codproduto=@pcodproduto and codcobertura=@pcodcobertura"
        cmdcoberturasitem1.Parameters.Add("pcodorc", OleDbType.Integer)
        cmdcoberturasitem1.Parameters.Add("pseq", OleDbType.Integer)
        cmdcoberturasitem1.Parameters.Add("pcodproduto", OleDbType.Integer)
        cmdcoberturasitem1.Parameters.Add("pcodcobertura", OleDbType.Integer)
        cmdcoberturasitem1.Parameters.Item("pcodorc").Value = wn_codorc

        For i = 0 To ds.Tables(0).Rows.Count - 1
            For x = 0 To dsaux.Tables("coberturas").Rows.Count - 1

                cmdcoberturasitem1.Parameters.Item("pseq").Value = ds.Tables(0).Rows(i).Item("seq")
                cmdcoberturasitem1.Parameters.Item("pcodproduto").Value = ds.Tables(0).Rows(i).Item("codproduto")
                cmdcoberturasitem1.Parameters.Item("pcodcobertura").Value = dsaux.Tables("coberturas").Rows(x).Item("codigo")

                Dim rr As OleDbDataReader
                rr = cmdcoberturasitem1.ExecuteReader()
                If rr.Read Then
                    ' Franquias use an offset of 1 instead of 2, so product 0 writes column 1.
                    dbgFranquias.Item(i + 1, x).Value = rr.GetString(0)
                End If

                rr.Close()
            Next
        Next


        'padrão de clausulas
        Dim cmdclausulas As New OleDbCommand
        cmdclausulas.Connection = cn
        cmdclausulas.CommandText = "select descr from orcclausulas where codorc=@pcodorc and seq=@pseq and codproduto=@pcodproduto and codclausula=@pcodclausula"
        cmdclausulas.Parameters.Add("pcodorc", OleDbType.Integer)
        cmdclausulas.Parameters.Add("pseq", OleDbType.Integer)
        cmdclausulas.Parameters.Add("pcodproduto", OleDbType.Integer)
        cmdclausulas.Parameters.Add("pcodclausula", OleDbType.Integer)
        cmdclausulas.Parameters.Item("pcodorc").Value = wn_codorc
        Dim v As Integer
        ' Every clause is unticked first. A clause that has no stored text for any product
        ' therefore stays unchecked after loading.
        For v = 0 To dbgClausulas.RowCount - 1
            dbgClausulas.Item("CHKCLAUSULA", v).Value = False
        Next

        For i = 0 To ds.Tables(0).Rows.Count - 1
            For x = 0 To dsaux.Tables("clausulas").Rows.Count - 1

                cmdclausulas.Parameters.Item("pseq").Value = ds.Tables(0).Rows(i).Item("seq")
                cmdclausulas.Parameters.Item("pcodproduto").Value = ds.Tables(0).Rows(i).Item("codproduto")
                cmdclausulas.Parameters.Item("pcodclausula").Value = dsaux.Tables("clausulas").Rows(x).Item("codigo")


                Dim r As OleDbDataReader
                r = cmdclausulas.ExecuteReader()
                If r.Read Then
                    dbgClausulas.Item("CHKCLAUSULA", x).Value = True
                    ' This uses the same layout as coberturas: dsaux "clausulas" row x maps to
                    ' grid row x, and product i maps to column i+2.
                    dbgClausulas.Item(i + 2, x).Value = r.GetString(0)
                End If

                r.Close()
            Next
        Next

        '-------

        'valores de pagamento
        Dim cmdoPAG As New OleDbCommand
        cmdoPAG.Connection = cn
        cmdoPAG.CommandText = "select valor from orcpagto where codorc=@pcodorc and seq=@pseq and codproduto=@pcodproduto and codformapag=@pcodformapag"
        cmdoPAG.Parameters.Add("pcodorc", OleDbType.Integer)
        cmdoPAG.Parameters.Add("pseq", OleDbType.Integer)
        cmdoPAG.Parameters.Add("pcodproduto", OleDbType.Integer)
        cmdoPAG.Parameters.Add("pcodformapag", OleDbType.Integer)
        cmdoPAG.Parameters.Item("pcodorc").Value = wn_codorc

        ' The payment matrix is indexed by item. The stored codformapag is compared with the
        ' item's chave, and the value lands in dbgFormas row x, column i+2.
        For i = 0 To ds.Tables(0).Rows.Count - 1
            For x = 0 To ds2.Tables("itens").Rows.Count - 1

                cmdoPAG.Parameters.Item("pseq").Value = ds.Tables(0).Rows(i).Item("seq")
                cmdoPAG.Parameters.Item("pcodproduto").Value = ds.Tables(0).Rows(i).Item("codproduto")
                cmdoPAG.Parameters.Item("pcodformapag").Value = ds2.Tables("itens").Rows(x).Item("chave")

                Dim r As OleDbDataReader
                r = cmdoPAG.ExecuteReader()
                If r.Read Then
                    ' GetValue is used instead of GetString because valor is numeric. It is then
                    ' shown with the same two-decimal pattern as the PL columns.
                    dbgFormas.Item(i + 2, x).Value = Format(r.GetValue(0), "###,###,##0.00")
                End If

                r.Close()
            Next
        Next
        '--------------

        'observações

        Dim cmdexisteObs As New OleDbCommand
        cmdexisteObs.Connection = cn
        ' The query only tests for existence: codorc is selected as a marker, and any returned row
        ' ticks the observation.
        cmdexisteObs.CommandText = "select codorc from orcobs where codorc=@pcodorc and codobs=@pcodobs"
        cmdexisteObs.Parameters.Add("pcodorc", OleDbType.Integer)
        cmdexisteObs.Parameters.Add("pcodobs", OleDbType.Integer)
        cmdexisteObs.Parameters.Item("pcodorc").Value = wn_codorc

        ' After the reset, dbgObs row x is assumed to stand for dsaux "obs" row x.
        For x = 0 To dbgObs.RowCount - 1
            dbgObs.Item("CHKOBS", x).Value = False
        Next
        For x = 0 To dsaux.Tables("obs").Rows.Count - 1
            cmdexisteObs.Parameters.Item("pcodobs").Value = dsaux.Tables("obs").Rows(x).Item("codobs")

            Dim r As OleDbDataReader
            r = cmdexisteObs.ExecuteReader()
            If r.Read Then
                dbgObs.Item("CHKOBS", x).Value = True
            End If
            r.Close()
        Next

        ' No path returns anything but True, and failures surface as exceptions instead.
        Return True
    End Function

    ''' <summary>
    ''' Refills dbg with products of active seguradoras (situacao 'A') in ramo stRamo.CODIGO,
    ''' ordered by produto.ordem. Here ds is the class-level DataSet and is cleared before filling.
    ''' </summary>
    Function carrega_seguradoras()
        Dim cmd As New OleDbCommand
        cmd.Connection = cn
        ' Appending '%' in SQL makes the typed text a prefix match. An empty text box therefore
        ' lists every product of the ramo.
        cmd.CommandText = "select produto.tipoparcela,produto.valorca,seguradoras.metodo,seguradoras.codigo as codseg,seguradoras.descricao as seg_descr,produto.codigo as codpro,produto.descricao as pro_descr from seguradoras inner join produto on seguradoras.codigo=produto.seguradora where produto.ramo=@pramo and seguradoras.situacao='A' and seguradoras.descricao like pDescricao + '%' order by produto.ordem"
        cmd.Parameters.Add("pramo", OleDbType.Integer)
        cmd.Parameters.Item("pramo").Value = stRamo.CODIGO
        cmd.Parameters.Add("pDescricao", OleDbType.Char)
        cmd.Parameters.Item("pDescricao").Value = Trim(txtSeguradora.Text)
        ds.Clear()
        Dim dd1 As New OleDbDataAdapter(cmd)
        dd1.Fill(ds)

        ' The grid is cleared first so that grid row i always matches result row i, which the loop
        ' below relies on.
        dbg.Rows.Clear()

        Dim i As Integer

        For i = 0 To ds.Tables(0).Rows.Count - 1
            dbg.Rows.Add()
            dbg.Item("CODSEG", i).Value = ds.Tables(0).Rows(i).Item("CODSEG")
            dbg.Item("SEGURADORA", i).Value = ds.Tables(0).Rows(i).Item("seg_descr")
            dbg.Item("CODPRO", i).Value = ds.Tables(0).Rows(i).Item("CODPRO")
            dbg.Item("PRODUTO", i).Value = ds.Tables(0).Rows(i).Item("pro_descr")
        Next

        Return True
    End Function

    ''' <summary>
    ''' Suggests client names from previous orcamento records that start with the typed text. GROUP
    ''' BY lists each distinct name once.
    ''' </summary>
    Function carrega_clientes()

        Dim cmd As New OleDbCommand
        cmd.Connection = cn
        cmd.CommandText = "select cliente from orcamento where cliente like pcliente + '%' group by cliente"
        cmd.Parameters.Add("pcliente", OleDbType.Char)
        cmd.Parameters.Item("pcliente").Value = Trim(txtCliente.Text)
        dsClientes.Clear()
        Dim dd As New OleDbDataAdapter(cmd)
        dd.Fill(dsClientes)

        dbgClientes.Rows.Clear()

        Dim i As Integer

        For i = 0 To dsClientes.Tables(0).Rows.Count - 1
            dbgClientes.Rows.Add()
            dbgClientes.Item("CLIENTE", i).Value = dsClientes.Tables(0).Rows(i).Item("CLIENTE")
        Next

        Return True
    End Function

    Private Sub dbgClientes_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles dbgClientes.DoubleClick
        ' A double-click with no current row, for example on an empty grid, does nothing.
        If dbgClientes.CurrentRow Is Nothing Then Exit Sub
        carrega_cliente_grid()
    End Sub

End Class
