' Reloads the saved quote whose code is in wn_codorc, through connection cn, into the form's grids
' and controls. The distinct products recorded in orcpagto become one dbgSel row each, and that
' row order then drives every later per-product loop. Premiums, the quote header, the items,
' coverages, deductibles, clauses, payment forms and observations are then read in turn. The grids
' dbgCoberturas, dbgFranquias, dbgClausulas, dbgFormas and dbgObs are addressed by row j of the
' matching dsaux table, so those tables and grid rows must be in the same order. The dbgSel rows
' and the coverage columns have to be built before premiums and coverage texts are written into
' them.
Option Strict Off
Option Explicit On
Imports System.Data.OleDb
Partial Public Class frmOrcamentoRE
    Inherits System.Windows.Forms.Form


    '************************* FUNCOES ************************************************************
    Public Function carrega_orcamento()
        ' Holds one row per product in the quote; it is kept to the end because its row index i is
        ' the product index used for grid columns in every later loop.
        Dim dsSel As New DataSet
        Dim cmd As OleDbCommand
        Dim dt As DataTable
        Dim da As OleDbDataAdapter
        Dim registro As OleDbDataReader
        Dim i, j As Integer

        cmd = New OleDbCommand
        cmd.Connection = cn
        'todos produtos do orcamento
        cmd.CommandText = "select seq,codproduto,tipoparcela from orcpagto where codorc=@pcodorc group by seq,codproduto,tipoparcela"
        ' OleDb binds parameters by the order they are added, not by name, so each Add must follow
        ' the order of the placeholders in the SQL.
        cmd.Parameters.Add("pcodorc", OleDbType.Integer)
        cmd.Parameters("pcodorc").Value = wn_codorc

        dsSel.Clear()
        da = New OleDbDataAdapter(cmd)
        da.Fill(dsSel)

        Dim dsProduto As New DataSet
        cmd = New OleDbCommand
        cmd.Connection = cn
        cmd.CommandText = "select produto.tipoparcela,seguradoras.metodo,seguradoras.codigo as codseg,seguradoras.descricao as seg_descr,produto.codigo as codpro,produto.descricao as pro_descr,produto.valorca from seguradoras inner join produto on seguradoras.codigo=produto.seguradora where produto.codigo=@pcodprod"
        cmd.Parameters.Add("pcodprod", OleDbType.Integer)
        For i = 0 To dsSel.Tables(0).Rows.Count - 1
            cmd.Parameters("pcodprod").Value = dsSel.Tables(0).Rows(i).Item("codproduto")
            ' Clearing before each Fill is needed so that Rows(0) below is the current product and
            ' not one left over from the previous pass.
            dsProduto.Clear()
            da = New OleDbDataAdapter(cmd)
            da.Fill(dsProduto)

            dbgSel.Rows.Add()
            ' Only the first row is read, so each codproduto must exist in produto and be joined
            ' to a row in seguradoras.
            With dsProduto.Tables(0).Rows(0)
                dbgSel("SEGURADORASEL", dbgSel.Rows.Count - 1).Value = .Item("seg_descr")
                dbgSel("PRODUTOSEL", dbgSel.Rows.Count - 1).Value = .Item("pro_descr")
                dbgSel("CODSEGSEL", dbgSel.Rows.Count - 1).Value = .Item("codseg")
                dbgSel("CODPROSEL", dbgSel.Rows.Count - 1).Value = .Item("codpro")
                dbgSel("TIPOPARCELA", dbgSel.Rows.Count - 1).Value = .Item("TIPOPARCELA")
                ' TIPOPARCELA is the product's installment type, while TIPOPARCELAUSADO keeps the
                ' type stored with the quote, so the two can differ.
                dbgSel("TIPOPARCELAUSADO", dbgSel.Rows.Count - 1).Value = dsSel.Tables(0).Rows(i).Item("tipoparcela")
                ' Codes other than D, N and O leave the TIPOPARCELAS text cell empty.
                Select Case .Item("TIPOPARCELA")
                    Case "D" : dbgSel("TIPOPARCELAS", dbgSel.Rows.Count - 1).Value = "PRIMEIRA DIFERENTE"
                    Case "N" : dbgSel("TIPOPARCELAS", dbgSel.Rows.Count - 1).Value = "PARCELAS IGUAIS"
                    Case "O" : dbgSel("TIPOPARCELAS", dbgSel.Rows.Count - 1).Value = "PRIMEIRA PODE VARIAR"
                End Select
                dbgSel("METODO", dbgSel.Rows.Count - 1).Value = .Item("METODO")
                dbgSel("VALORCA", dbgSel.Rows.Count - 1).Value = .Item("VALORCA")

                Dim cmd2 As New OleDbCommand
                cmd2.CommandText = "select top 1 codigo from prod_juros where produto=@pproduto"
                cmd2.Parameters.Add("pproduto", OleDbType.Integer)
                cmd2.Parameters("pproduto").Value = .Item("codpro")
                cmd2.Connection = cn
                ' Only the presence of a row matters; a product with any prod_juros row is marked
                ' as having parameters.
                registro = cmd2.ExecuteReader
                If registro.Read Then
                    dbgSel("TEMPARAMETRO", dbgSel.Rows.Count - 1).Value = "S"
                    dbgSel("PARAMETRIZADO", dbgSel.Rows.Count - 1).Value = "SIM"
                Else
                    dbgSel("TEMPARAMETRO", dbgSel.Rows.Count - 1).Value = "N"
                    dbgSel("PARAMETRIZADO", dbgSel.Rows.Count - 1).Value = "NÃO"
                End If
                ' The reader must be closed before the next command runs on the same connection.
                registro.Close()

                ' This is called once per product, after its row is filled; when there is an
                ' earlier row, its coverage defaults are then copied onto the new last row before
                ' campos_calculo runs.
                monta_colunas()

                If dbgSel.Rows.Count > 1 Then
                    copia_padraocobertura(dbgSel.Rows.Count - 2, dbgSel.Rows.Count - 1)
                End If

                campos_calculo()
            End With
        Next

        'os premio do orcamento
        cmd = New OleDbCommand
        cmd.Connection = cn
        cmd.CommandText = "select seq,tipo,pl,ca from premios where codorc=@pcodorc order by seq"
        cmd.Parameters.Add("pcodorc", OleDbType.Integer)
        cmd.Parameters("pcodorc").Value = wn_codorc
        registro = cmd.ExecuteReader
        While registro.Read
            ' Each premium row is compared with the six seq text boxes by numeric value; a match
            ' fills that slot's value and CA. All slots share one cash/installment option pair, so
            ' the last matching row sets it (tipo 1 gives à vista, anything else gives PL).
            If registro.GetValue(0) = Val(txtCalcSeg1.Text) Then
                calValSeg1.Value = registro.GetValue(2)
                calCASeg1.Value = registro.GetValue(3)
                If registro.GetValue(1) = 1 Then
                    optCalcAvista.Checked = True
                Else
                    optCalcPl.Checked = True
                End If
            End If
            If registro.GetValue(0) = Val(txtCalcSeg2.Text) Then
                calValSeg2.Value = registro.GetValue(2)
                calCASeg2.Value = registro.GetValue(3)
                If registro.GetValue(1) = 1 Then
                    optCalcAvista.Checked = True
                Else
                    optCalcPl.Checked = True
                End If
            End If
            If registro.GetValue(0) = Val(txtCalcSeg3.Text) Then
                calValSeg3.Value = registro.GetValue(2)
                calCASeg3.Value = registro.GetValue(3)
                If registro.GetValue(1) = 1 Then
                    optCalcAvista.Checked = True
                Else
                    optCalcPl.Checked = True
                End If
            End If
            If registro.GetValue(0) = Val(txtCalcSeg4.Text) Then
                calValSeg4.Value = registro.GetValue(2)
                calCASeg4.Value = registro.GetValue(3)
                If registro.GetValue(1) = 1 Then
                    optCalcAvista.Checked = True
                Else
                    optCalcPl.Checked = True
                End If
            End If
            If registro.GetValue(0) = Val(txtCalcSeg5.Text) Then
                calValSeg5.Value = registro.GetValue(2)
                calCASeg5.Value = registro.GetValue(3)
                If registro.GetValue(1) = 1 Then
                    optCalcAvista.Checked = True
                Else
                    optCalcPl.Checked = True
                End If
            End If
            If registro.GetValue(0) = Val(txtCalcSeg6.Text) Then
                calValSeg6.Value = registro.GetValue(2)
                calCASeg6.Value = registro.GetValue(3)
                If registro.GetValue(1) = 1 Then
                    optCalcAvista.Checked = True
                Else
                    optCalcPl.Checked = True
                End If
            End If

            ' The premium's seq is used directly as the dbgSel row index, so seq 0 writes to the
            ' first product row.
            dbgSel("VALORCALCULO", registro.GetValue(0)).Value = registro.GetValue(2)
            dbgSel("VALORCA", registro.GetValue(0)).Value = registro.GetValue(3)
        End While
        registro.Close()

        ' dsOrc collects the header table and, later, the items table, both filled by name.
        Dim dsOrc As New DataSet
        Dim dt2 As DataTable
        dt2 = New DataTable
        dt2.TableName = "orcamento"
        dsOrc.Tables.Add(dt2)

        cmd = New OleDbCommand
        cmd.Connection = cn
        cmd.CommandText = "select * from orcamento where codorc=@pcodorc"
        cmd.Parameters.Add("pcodorc", OleDbType.Integer)
        cmd.Parameters("pcodorc").Value = wn_codorc
        dsOrc.Tables("orcamento").Clear()
        da = New OleDbDataAdapter(cmd)
        da.Fill(dsOrc.Tables("orcamento"))

        ' The quote header is expected to exist; Rows(0) is its only row.
        With dsOrc.Tables("orcamento").Rows(0)
            If .Item("recomendar") <> 0 Then
                ' recomendar is stored 1-based, with 0 meaning no recommendation; for example a
                ' stored 2 ticks RECOMENDAR on dbgSel row 1.
                dbgSel("RECOMENDAR", .Item("recomendar") - 1).Value = True
            End If
            lblCodOrc.Text = "Orçamento: " & wn_codorc & " - " & formatdate(.Item("dataorc"))
            wd_dataorcamento = .Item("dataorc")
            ' Combo positions are looked up by code in the dsaux lookup tables rather than taken
            ' as stored indexes.
            cmbProdutor.SelectedIndex = posiciona_combo_dataset(dsaux, "produtor", "codigo", .Item("codprodutor"))
            cmbCanal.SelectedIndex = posiciona_combo_dataset(dsaux, "canal", "codigo", .Item("codcanal"))
            cmbStatus.SelectedIndex = posiciona_combo_dataset(dsaux, "status", "codigo", .Item("codstatus"))
            ' seguronovo is used directly as the combo index; the due date is only loaded when it
            ' is 0.
            cmbTipo.SelectedIndex = .Item("seguronovo")
            If .Item("seguronovo") = 0 Then dteVencimento.DateTime = .Item("vencimento")
            'COLOCA TRATO OU CLIENTE
            If .Item("chktrato") = 0 Then
                chkTrato.Checked = False
                cmbTrato.SelectedIndex = posiciona_combo_dataset(dsaux, "trato", "codigo", .Item("codtrato"))
            Else
                chkTrato.Checked = True
                cmbTrato.SelectedIndex = 0
            End If
            ' PESSOA F/J
            If .Item("pessoa") = "F" Then
                optPF.Checked = True
            Else
                optPJ.Checked = True
                txtResponsavel.Text = .Item("responsavel")
                txtDepartamento.Text = .Item("depto")
            End If
            txtCliente.Text = Trim(.Item("cliente"))
            txtFone.Text = Trim(.Item("fone"))
            txtFAX.Text = Trim(.Item("fax"))
            txtEmail.Text = Trim(.Item("email"))
            txtObs.Text = Trim(.Item("obs"))
            chkExibeFranquia.Checked = IIf(.Item("exibefranquia") = 1, True, False)
            chkExibePL.Checked = IIf(.Item("exibepremios") = 1, True, False)
            txtObservacao.Text = Trim(.Item("obsfinal"))
            If .Item("tipocobertura") = 1 Then
                optCoberturaPadrao.Checked = True
            Else
                optCoberturaItem.Checked = True
            End If
        End With


        ' t tracks the highest numeric item number seen so that the next free item number can be
        ' proposed.
        Dim t = 0

        dt = New DataTable
        dt.TableName = "itens"
        dsOrc.Tables.Add(dt)

        cmd = New OleDbCommand
        cmd.Connection = cn
        cmd.CommandText = "select * from orcitens where codorc=@pcodorc order by chave"
        cmd.Parameters.Add("pcodorc", OleDbType.Integer)
        cmd.Parameters("pcodorc").Value = wn_codorc
        dsOrc.Tables("itens").Clear()
        da = New OleDbDataAdapter(cmd)
        da.Fill(dsOrc.Tables("itens"))

        ' Both item lookup commands are built once and only have their parameter changed on each
        ' item.
        Dim cmdCob As New OleDbCommand
        cmdCob.Connection = cn
        cmdCob.CommandText = "select cobertura from coberturasitem where coditem=@pcoditem"
        cmdCob.Parameters.Add("pcoditem", OleDbType.Integer)

        Dim cmdObs As New OleDbCommand
        cmdObs.Connection = cn
        cmdObs.CommandText = "select obs from obsitem where coditem=@pcoditem"
        cmdObs.Parameters.Add("pcoditem", OleDbType.Integer)

        Dim rstItem As DataRow
        For i = 0 To dsOrc.Tables("itens").Rows.Count - 1
            rstItem = dsOrc.Tables("itens").Rows(i)
            dbgBens.Rows.Add()
            dbgBens("ITEM", dbgBens.Rows.Count - 1).Value = rstItem.Item("ITEM")
            dbgBens("DESCRICAO", dbgBens.Rows.Count - 1).Value = rstItem.Item("DESCR")

            ' Val gives 0 for non-numeric text, so such an item never raises t.
            If Val(rstItem.Item("ITEM")) > t Then t = Val(rstItem.Item("ITEM"))

            dbgCoberturasItem.Rows.Add()
            dbgCoberturasItem("ITEMCOBERTURA", dbgCoberturasItem.Rows.Count - 1).Value = rstItem.Item("ITEM") & " - " & rstItem.Item("DESCR")
            ' Per-item coverage text is read only when the quote uses per-item coverage (type 2),
            ' and only the first matching row is shown.
            If dsOrc.Tables("orcamento").Rows(0).Item("TIPOCOBERTURA") = 2 Then
                cmdCob.Parameters("pcoditem").Value = rstItem.Item("chave")
                registro = cmdCob.ExecuteReader
                If registro.Read Then
                    dbgCoberturasItem("DESCRITEMCOBERTURA", dbgCoberturasItem.Rows.Count - 1).Value = registro.GetString(0)
                End If
                registro.Close()
            End If

            dbgPL.Rows.Add()
            dbgPL("ITEMPL", dbgPL.Rows.Count - 1).Value = rstItem.Item("ITEM") & " - " & rstItem.Item("DESCR")
            ' The pattern gives thousands separators and two decimals, for example 1234.5 as
            ' 1,234.50, with separators following the current culture.
            dbgPL("COL1PL", dbgPL.Rows.Count - 1).Value = Format(rstItem.Item("PL1"), "###,###,##0.00")
            dbgPL("COL2PL", dbgPL.Rows.Count - 1).Value = Format(rstItem.Item("PL2"), "###,###,##0.00")
            dbgPL("COL3PL", dbgPL.Rows.Count - 1).Value = Format(rstItem.Item("PL3"), "###,###,##0.00")
            dbgPL("COL4PL", dbgPL.Rows.Count - 1).Value = Format(rstItem.Item("PL4"), "###,###,##0.00")
            dbgPL("COL5PL", dbgPL.Rows.Count - 1).Value = Format(rstItem.Item("PL5"), "###,###,##0.00")
            dbgPL("COL6PL", dbgPL.Rows.Count - 1).Value = Format(rstItem.Item("PL6"), "###,###,##0.00")

            dbgObsItem.Rows.Add()
            dbgObsItem("ITEMOBS", dbgObsItem.Rows.Count - 1).Value = rstItem.Item("ITEM") & " - " & rstItem.Item("DESCR")
            ' Each item adds one row to dbgBens, dbgCoberturasItem, dbgPL and dbgObsItem, so row n
            ' of these grids is the same item.
            cmdObs.Parameters("pcoditem").Value = rstItem.Item("chave")
            registro = cmdObs.ExecuteReader
            If registro.Read Then
                dbgObsItem("DESCRITEMOBS", dbgObsItem.Rows.Count - 1).Value = registro.GetString(0)
            End If
            registro.Close()
        Next i

        ' The proposed next item is one above the highest found, given to strzeron with 5; for
        ' items 1, 2 and 7 this passes 8.
        txtItem.Text = strzeron(t + 1, 5)

        ' The first product column builds the default coverage, and each further column copies it
        ' from column 0.
        For i = 0 To dsSel.Tables(0).Rows.Count - 1
            If i = 0 Then
                padraocobertura_coluna1()
            Else
                copia_padraocobertura(0, i)
            End If
        Next i

        ' Stored coverage texts are only loaded for the standard coverage type (1), after the
        ' default columns above have been filled.
        If dsOrc.Tables("orcamento").Rows(0).Item("TIPOCOBERTURA") = 1 Then

            cmd = New OleDbCommand
            cmd.Connection = cn
            cmd.CommandText = "select descr from orccoberturas where codorc=@pcodorc and seq=@pseq and codproduto=@pcodproduto and codcobertura=@pcodcobertura"
            cmd.Parameters.Add("pcodorc", OleDbType.Integer)
            cmd.Parameters.Add("pseq", OleDbType.Integer)
            cmd.Parameters.Add("pcodproduto", OleDbType.Integer)
            cmd.Parameters.Add("pcodcobertura", OleDbType.Integer)
            cmd.Parameters("pcodorc").Value = wn_codorc

            ' Each product and coverage pair is queried separately; a hit ticks the coverage row
            ' and writes its text.
            For i = 0 To dsSel.Tables(0).Rows.Count - 1
                For j = 0 To dsaux.Tables("coberturas").Rows.Count - 1
                    cmd.Parameters("pseq").Value = dsSel.Tables(0).Rows(i).Item("seq")
                    cmd.Parameters("pcodproduto").Value = dsSel.Tables(0).Rows(i).Item("codproduto")
                    cmd.Parameters("pcodcobertura").Value = dsaux.Tables("coberturas").Rows(j).Item("codigo")
                    registro = cmd.ExecuteReader
                    If registro.Read Then
                        dbgCoberturas("CHKCOBERTURA", j).Value = True
                        ' Product columns start at offset 2, so the product at dsSel row 0 lands
                        ' in grid column 2 and row j matches dsaux coverage row j.
                        dbgCoberturas(i + 2, j).Value = registro.GetString(0)
                    End If
                    registro.Close()
                Next j
            Next i
        End If

        ' Deductibles are loaded whatever the coverage type.
        cmd = New OleDbCommand
        cmd.Connection = cn
        cmd.CommandText = "select descr from orcfranqre where codorc=@pcodorc and seq=@pseq and codproduto=@pcodproduto and codcobertura=@pcodcobertura"
        cmd.Parameters.Add("pcodorc", OleDbType.Integer)
        cmd.Parameters.Add("pseq", OleDbType.Integer)
        cmd.Parameters.Add("pcodproduto", OleDbType.Integer)
        cmd.Parameters.Add("pcodcobertura", OleDbType.Integer)
        cmd.Parameters("pcodorc").Value = wn_codorc

        For i = 0 To dsSel.Tables(0).Rows.Count - 1
            For j = 0 To dsaux.Tables("coberturas").Rows.Count - 1
                cmd.Parameters("pseq").Value = dsSel.Tables(0).Rows(i).Item("seq")
                cmd.Parameters("pcodproduto").Value = dsSel.Tables(0).Rows(i).Item("codproduto")
                cmd.Parameters("pcodcobertura").Value = dsaux.Tables("coberturas").Rows(j).Item("codigo")
                registro = cmd.ExecuteReader
                If registro.Read Then
                    ' Deductible columns start at offset 1, one less than the coverage grid.
                    dbgFranquias(i + 1, j).Value = registro.GetString(0)
                End If
                registro.Close()
            Next j
        Next i

        cmd = New OleDbCommand
        cmd.Connection = cn
        cmd.CommandText = "select descr from orcclausulas where codorc=@pcodorc and seq=@pseq and codproduto=@pcodproduto and codclausula=@pcodclausula"
        cmd.Parameters.Add("pcodorc", OleDbType.Integer)
        cmd.Parameters.Add("pseq", OleDbType.Integer)
        cmd.Parameters.Add("pcodproduto", OleDbType.Integer)
        cmd.Parameters.Add("pcodclausula", OleDbType.Integer)
        cmd.Parameters("pcodorc").Value = wn_codorc

        ' All clause boxes are cleared first so that clauses absent from the quote stay unticked
        ' after the loop.
        For j = 0 To dbgClausulas.RowCount - 1
            dbgClausulas("CHKCLAUSULA", j).Value = False
        Next j

        For i = 0 To dsSel.Tables(0).Rows.Count - 1
            For j = 0 To dsaux.Tables("clausulas").Rows.Count - 1
                cmd.Parameters("pseq").Value = dsSel.Tables(0).Rows(i).Item("seq")
                cmd.Parameters("pcodproduto").Value = dsSel.Tables(0).Rows(i).Item("codproduto")
                cmd.Parameters("pcodclausula").Value = dsaux.Tables("clausulas").Rows(j).Item("codigo")
                registro = cmd.ExecuteReader
                If registro.Read Then
                    dbgClausulas("CHKCLAUSULA", j).Value = True
                    ' As with coverages, product i writes to column i + 2 of the clause row j.
                    dbgClausulas(i + 2, j).Value = registro.GetString(0)
                End If
                registro.Close()
            Next j
        Next i

        cmd = New OleDbCommand
        cmd.Connection = cn
        cmd.CommandText = "select valor,valordemais from orcpagto where codorc=@pcodorc and seq=@pseq and codproduto=@pcodproduto and codformapag=@pcodformapag"
        cmd.Parameters.Add("pcodorc", OleDbType.Integer)
        cmd.Parameters.Add("pseq", OleDbType.Integer)
        cmd.Parameters.Add("pcodproduto", OleDbType.Integer)
        cmd.Parameters.Add("pcodformapag", OleDbType.Integer)
        cmd.Parameters("pcodorc").Value = wn_codorc

        ' Payment boxes are cleared first, for the same reason as the clauses.
        For j = 0 To dbgFormas.RowCount - 1
            dbgFormas("CHKFORMA", j).Value = False
        Next j

        For i = 0 To dsSel.Tables(0).Rows.Count - 1
            For j = 0 To dsaux.Tables("formas").Rows.Count - 1
                cmd.Parameters("pseq").Value = dsSel.Tables(0).Rows(i).Item("seq")
                cmd.Parameters("pcodproduto").Value = dsSel.Tables(0).Rows(i).Item("codproduto")
                cmd.Parameters("pcodformapag").Value = dsaux.Tables("formas").Rows(j).Item("codigo")
                registro = cmd.ExecuteReader
                If registro.Read Then
                    dbgFormas("CHKFORMA", j).Value = True
                    ' For equal installments (N) only the amount is shown. For other types, a form
                    ' with a single installment also shows one amount, while the rest show "first
                    ' | others", for example 100 and 80 as 100.00 | 80.00.
                    If dsSel.Tables(0).Rows(i).Item("tipoparcela") = "N" Then
                        dbgFormas(i + 2, j).Value = Format(registro.GetValue(0), "###,###,##0.00")
                    Else
                        ' qtd is read from the dsaux payment forms table, whose row j must match
                        ' dbgFormas row j.
                        If dsaux.Tables("formas").Rows(j).Item("qtd") = 1 Then
                            dbgFormas(i + 2, j).Value = Format(registro.GetValue(0), "###,###,##0.00")
                        Else
                            dbgFormas(i + 2, j).Value = Format(registro.GetValue(0), "###,###,##0.00") & " | " & Format(registro.GetValue(1), "###,###,##0.00")
                        End If
                    End If
                End If
                registro.Close()
            Next j
        Next i

        cmd = New OleDbCommand
        cmd.Connection = cn
        cmd.CommandText = "select codorc from orcobs where codorc=@pcodorc and codobs=@pcodobs"
        cmd.Parameters.Add("pcodorc", OleDbType.Integer)
        cmd.Parameters.Add("pcodobs", OleDbType.Integer)
        cmd.Parameters("pcodorc").Value = wn_codorc

        ' Observations are cleared first and then ticked only where the quote has a matching
        ' orcobs row.
        For i = 0 To dbgObs.RowCount - 1
            dbgObs("CHKOBS", i).Value = False
        Next i

        ' Observations belong to the quote as a whole, so there is no product or seq loop here.
        For j = 0 To dsaux.Tables("obs").Rows.Count - 1
            cmd.Parameters("pcodobs").Value = dsaux.Tables("obs").Rows(j).Item("codobs")
            registro = cmd.ExecuteReader
            If registro.Read Then
                dbgObs("CHKOBS", j).Value = True
            End If
            registro.Close()
        Next j
        ' No path returns False; any failure above surfaces as an exception to the caller.
        Return True
    End Function
    '********************************************************************************************
End Class
