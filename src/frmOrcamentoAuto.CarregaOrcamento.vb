' Reloads a saved quote identified by wn_codorc from the database into the form, using the shared
' connection cn and the lookup dataset dsaux. It first fills the premium fields and option buttons
' from premios. It then builds one dbgSel row per distinct product/sequence pair found in
' orcpagto, enriched with insurer and product data. Next it restores the header fields and vehicle
' items. Finally it restores coverage, clause, payment-form and observation grids. Order matters:
' the product rows in dta fix both the dbgSel row order and the grid column offset (i + 2) used by
' the later coverage, clause and payment passes, so those passes must run after dta is filled.
Partial Public Class frmOrcamentoAuto
    Inherits Form

    ''' <summary>
    ''' Returns True when it reaches the end; any failing query or missing row outside the premium
    ''' Try block raises to the caller. Rows are appended to dbgSel, dbgBens and the other item
    ''' grids rather than replacing existing ones. It expects dsaux to already hold the bonus,
    ''' combustivel, coberturas, clausulas, formas, obs, produtor, canal, status and trato tables.
    ''' </summary>
    Public Function carrega_orcamento()

    ' Holds the distinct product rows of the quote; its row order decides both the dbgSel row
    ' index and the column i + 2 written in the later grids.
    Dim dta As New DataSet
    Dim i As Integer
    Dim j As Integer

    Dim cmd As OleDb.OleDbCommand

    Dim cmdobs As OleDb.OleDbCommand
    Dim drobs As OleDb.OleDbDataReader

    Dim cmdcob As OleDb.OleDbCommand
    Dim cmdf As OleDb.OleDbCommand
    Dim drf As OleDb.OleDbDataReader
    Dim cmdobsd As OleDb.OleDbCommand

    Dim cmdpre As New OleDb.OleDbCommand
    Dim drpre As OleDb.OleDbDataReader


    ' OLE DB binds parameters by position, not by name, so in every command here the Add order
    ' must match the order of the placeholders in the SQL text.
    cmdpre.Parameters.Add("pcodorc", OleDb.OleDbType.Integer)
    cmdpre.Parameters("pcodorc").Value = wn_codorc

    cmdpre.Connection = cn
    cmdpre.CommandText = "select seq,tipo,pl,ca from premios where codorc=@pcodorc order by seq"

    drpre = cmdpre.ExecuteReader

    ' Each premium row is tested against all six txtCalcSeg boxes, so one seq can fill several
    ' boxes. The payment option buttons are shared, so the last matching row decides them.
    ' Example: seq 1 with tipo 1, then seq 2 with tipo 2, and boxes "1" and "2" leave optCalcPl
    ' checked.
    While drpre.Read


      ' Val of an empty box gives 0, so an empty box only matches a row whose seq is 0.
      If drpre.GetValue(0) = Val(txtCalcSeg1.Text) Then
        calValSeg1.Value = CDec(drpre.GetValue(2))
        calCASeg1.Value = CDec(drpre.GetValue(3))
        If drpre.GetValue(1) = 1 Then
          optCalcAvista.Checked = True
        Else
          optCalcPl.Checked = True
        End If
      End If

      If drpre.GetValue(0) = Val(txtCalcSeg2.Text) Then
        calValSeg2.Value = CDec(drpre.GetValue(2))
        calCASeg2.Value = CDec(drpre.GetValue(3))
        If drpre.GetValue(1) = 1 Then
          optCalcAvista.Checked = True
        Else
          optCalcPl.Checked = True
        End If
      End If

      If drpre.GetValue(0) = Val(txtCalcSeg3.Text) Then
        calValSeg3.Value = CDec(drpre.GetValue(2))
        calCASeg3.Value = CDec(drpre.GetValue(3))
        If drpre.GetValue(1) = 1 Then
          optCalcAvista.Checked = True
        Else
          optCalcPl.Checked = True
        End If
      End If

      If drpre.GetValue(0) = Val(txtCalcSeg4.Text) Then
        calValSeg4.Value = CDec(drpre.GetValue(2))
        calCASeg4.Value = CDec(drpre.GetValue(3))
        If drpre.GetValue(1) = 1 Then
          optCalcAvista.Checked = True
        Else
          optCalcPl.Checked = True
        End If
      End If

      If drpre.GetValue(0) = Val(txtCalcSeg5.Text) Then
        calValSeg5.Value = CDec(drpre.GetValue(2))
        calCASeg5.Value = CDec(drpre.GetValue(3))
        If drpre.GetValue(1) = 1 Then
          optCalcAvista.Checked = True
        Else
          optCalcPl.Checked = True
        End If
      End If

      If drpre.GetValue(0) = Val(txtCalcSeg6.Text) Then
        calValSeg6.Value = CDec(drpre.GetValue(2))
        calCASeg6.Value = CDec(drpre.GetValue(3))
        If drpre.GetValue(1) = 1 Then
          optCalcAvista.Checked = True
        Else
          optCalcPl.Checked = True
        End If
      End If

      ' Uses seq itself as the dbgSel row index. When that row does not exist yet, the exception
      ' is swallowed and the value is simply not shown.
      Try
        dbgSel("VALORCALCULO", CInt(drpre.GetValue(0))).Value = drpre.GetValue(2)
        dbgSel("VALORCA", CInt(drpre.GetValue(0))).Value = drpre.GetValue(3)
      Catch ex As Exception

      End Try

    End While

    drpre.Close()

    cmd = New OleDb.OleDbCommand
    cmd.Connection = cn
    ' The GROUP BY collapses the per-payment-form rows of orcpagto into one row per sequence and
    ' product.
    cmd.CommandText = "select seq,codproduto,tipoparcela,obsfranquia from orcpagto where codorc=@pcodorc group by seq,codproduto,tipoparcela,obsfranquia"

    cmd.Parameters.Add("pcodorc", OleDb.OleDbType.Integer)
    cmd.Parameters("pcodorc").Value = wn_codorc

    dta.Clear()

    Dim da As New OleDb.OleDbDataAdapter(cmd)
    da.Fill(dta)

      Dim dt1 As New DataSet


      Dim cmd1 As New OleDb.OleDbCommand
      cmd1.Connection = cn
      ' Brings the product's own installment type, which is shown as TIPOPARCELA, while the type
      ' saved with the quote goes to TIPOPARCELAUSADO.
      cmd1.CommandText = "select produto.tipoparcela,seguradoras.metodo,seguradoras.codigo as codseg,seguradoras.descricao as seg_descr,produto.codigo as codpro,produto.descricao as pro_descr,produto.valorca from seguradoras inner join produto on seguradoras.codigo=produto.seguradora where produto.codigo=@pcodprod"

      cmd1.Parameters.Add("pcodprod", OleDb.OleDbType.Integer)

      Dim dr1 As OleDb.OleDbDataReader


      ' No ORDER BY was used, so dbgSel rows follow whatever order the grouped query returned.
      For j = 0 To dta.Tables(0).Rows.Count - 1

        cmd1.Parameters("pcodprod").Value = dta.Tables(0).Rows(j)("codproduto")

        ' Clearing first leaves only the current product in dt1, so Rows(0) below is that product;
        ' a product code with no matching product/insurer pair makes Rows(0) throw.
        dt1.Clear()
        Dim da1 As New OleDb.OleDbDataAdapter(cmd1)
        da1.Fill(dt1)

        dbgSel.Rows.Add()

        With dt1.Tables(0).Rows(0)
          dbgSel("SEGURADORASEL", dbgSel.Rows.Count - 1).Value = .Item("seg_descr")
          dbgSel("PRODUTOSEL", dbgSel.Rows.Count - 1).Value = .Item("pro_descr")
          dbgSel("CODSEGSEL", dbgSel.Rows.Count - 1).Value = .Item("codseg")
          dbgSel("CODPROSEL", dbgSel.Rows.Count - 1).Value = .Item("codpro")
          dbgSel("TIPOPARCELA", dbgSel.Rows.Count - 1).Value = .Item("TIPOPARCELA")
          dbgSel("TIPOPARCELAUSADO", dbgSel.Rows.Count - 1).Value = dta.Tables(0).Rows(j)("tipoparcela")
          ' Codes other than D, N and O leave the TIPOPARCELAS caption unset.
          Select Case .Item("TIPOPARCELA")
            Case "D"
              dbgSel("TIPOPARCELAS", dbgSel.Rows.Count - 1).Value = "PRIMEIRA DIFERENTE"
            Case "N"
              dbgSel("TIPOPARCELAS", dbgSel.Rows.Count - 1).Value = "PARCELAS IGUAIS"
            Case "O"
              dbgSel("TIPOPARCELAS", dbgSel.Rows.Count - 1).Value = "PRIMEIRA PODE VARIAR"
          End Select
          dbgSel("METODO", dbgSel.Rows.Count - 1).Value = .Item("METODO")
          dbgSel("VALORCA", dbgSel.Rows.Count - 1).Value = .Item("VALORCA")
          If IsDBNull(dta.Tables(0).Rows(j)("obsfranquia")) Then
            dbgSel("obsfranquia", dbgSel.Rows.Count - 1).Value = ""
          Else
            dbgSel("obsfranquia", dbgSel.Rows.Count - 1).Value = dta.Tables(0).Rows(j)("obsfranquia")
          End If

          Dim cmdpar As New OleDb.OleDbCommand
          ' Only the existence of a prod_juros row for the product matters; the code read is never
          ' used.
          cmdpar.CommandText = "select top 1 codigo from prod_juros where produto=@pproduto"
          cmdpar.Parameters.Add("pproduto", OleDb.OleDbType.Integer)
          cmdpar.Parameters("pproduto").Value = .Item("codpro")
          cmdpar.Connection = cn
          Dim drpar As OleDb.OleDbDataReader


          drpar = cmdpar.ExecuteReader

          If drpar.Read Then
            dbgSel("TEMPARAMETRO", dbgSel.Rows.Count - 1).Value = "S"
            dbgSel("PARAMETRIZADO", dbgSel.Rows.Count - 1).Value = "SIM"
          Else
            dbgSel("TEMPARAMETRO", dbgSel.Rows.Count - 1).Value = "N"
            dbgSel("PARAMETRIZADO", dbgSel.Rows.Count - 1).Value = "NÃO"
          End If
          drpar.Close()

          ' Called once per product, after the new row is fully filled.
          monta_colunas()

        End With

        ' From the second product on, the previous row is passed as source and the new one as
        ' target; for example, the third product gives copia_padraocobertura(1, 2).
        If dbgSel.Rows.Count > 1 Then
          copia_padraocobertura(dbgSel.Rows.Count - 2, dbgSel.Rows.Count - 1)
        End If

      ' Runs once per product inside the loop, after that product's row is complete.
      campos_calculo()

      Next

    ' ***************abaixo ajusta dados do orçamento salvo

    Dim dt As New DataSet
    ' dt collects the header table "orcamento" and, later, the "itens" table, so both are
    ' reachable by name.
    Dim dtr As New DataTable
    dtr.TableName = "orcamento"
    dt.Tables.Add(dtr)

      cmd = New OleDb.OleDbCommand
      cmd.Connection = cn
      cmd.CommandText = "select * from orcamento where codorc=@pcodorc"

      cmd.Parameters.Add("pcodorc", OleDb.OleDbType.Integer)
      cmd.Parameters("pcodorc").Value = wn_codorc

      dt.Tables("orcamento").Clear()

      da = New OleDb.OleDbDataAdapter(cmd)
      da.Fill(dt.Tables("orcamento"))

    ' Assumes the quote header exists; with no row, Rows(0) throws and nothing below runs.
    With dt.Tables("orcamento").Rows(0)

      ' recomendar stores a 1-based dbgSel row, with 0 meaning none; a stored 2 marks row index 1.
      If .Item("recomendar") <> 0 Then
        dbgSel("RECOMENDAR", .Item("recomendar") - 1).Value = True
      End If

      lblCodOrc.Text = "Orçamento: " & wn_codorc & " - " & formatdate(CDate(.Item("dataorc")))
      wd_dataorcamento = CDate(.Item("dataorc"))


      cmbProdutor.SelectedIndex = posiciona_combo_dataset(dsaux, "produtor", "codigo", .Item("codprodutor"))
      cmbCanal.SelectedIndex = posiciona_combo_dataset(dsaux, "canal", "codigo", .Item("codcanal"))
      cmbStatus.SelectedIndex = posiciona_combo_dataset(dsaux, "status", "codigo", .Item("codstatus"))
      cmbTipo.SelectedIndex = .Item("seguronovo")
      ' The due date is loaded only when seguronovo is false; otherwise dteVencimento keeps its
      ' current value.
      If .Item("seguronovo") = False Then dteVencimento.DateTime = CDate(.Item("vencimento"))

      ' When chktrato is false, the saved treatment code is selected. When it is true, the combo
      ' falls back to its first entry.
      If .Item("chktrato") = False Then
          chkTrato.Checked = False
          cmbTrato.SelectedIndex = posiciona_combo_dataset(dsaux, "trato", "codigo", .Item("codtrato"))
        Else
          chkTrato.Checked = True
          cmbTrato.SelectedIndex = 0
        End If

      ' Any value other than "F" is treated as a legal entity, and only then are responsavel and
      ' depto read.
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

        ' Only a stored 1 checks these boxes; any other value unchecks them.
        chkExibeFranquia.Checked = IIf(.Item("exibefranquia") = 1, True, False)
        chkExibePL.Checked = IIf(.Item("exibepremios") = 1, True, False)

        txtObservacao.Text = Trim(.Item("obsfinal"))

        If .Item("tipocobertura") = 1 Then
          optCoberturaPadrao.Checked = True
        Else
          optCoberturaItem.Checked = True
        End If


      End With

  ' ---------Abaixo trata itens do veículo
      Dim lnr As Integer
      ' Tracks the highest numeric ITEM value, so the next item number can be offered after the
      ' loop.
      lnr = 0

    Dim dti As New DataTable
    dti.TableName = "itens"

    dt.Tables.Add(dti)

    cmd = New OleDb.OleDbCommand
    cmd.Connection = cn
    cmd.CommandText = "select * from orcitens where codorc=@pcodorc order by chave"

    cmd.Parameters.Add("pcodorc", OleDb.OleDbType.Integer)
    cmd.Parameters("pcodorc").Value = wn_codorc

    dt.Tables("itens").Clear()

    da = New OleDb.OleDbDataAdapter(cmd)
    da.Fill(dt.Tables("itens"))

    ' Both item lookup commands are built once and reused per item by changing only pcoditem.
    cmdcob = New OleDb.OleDbCommand
    cmdcob.Connection = cn
    cmdcob.CommandText = "select cobertura from coberturasitem where coditem=@pcoditem"
    cmdcob.Parameters.Add("pcoditem", OleDb.OleDbType.Integer)

    cmdobsd = New OleDb.OleDbCommand
    cmdobsd.Connection = cn
    cmdobsd.CommandText = "select obs from obsitem where coditem=@pcoditem"
    cmdobsd.Parameters.Add("pcoditem", OleDb.OleDbType.Integer)

    ' Each item appends exactly one row to dbgBens, dbgCoberturasItem, dbgFranquias, dbgPL and
    ' dbgObsItem, so these grids grow in step.
    For i = 0 To dt.Tables("itens").Rows.Count - 1

      With dt.Tables("itens").Rows(i)

        dbgBens.Rows.Add()

        dbgBens("ITEM", dbgBens.Rows.Count - 1).Value = .Item("ITEM")
        dbgBens("ANOFAB", dbgBens.Rows.Count - 1).Value = .Item("ANOFAB")
        dbgBens("ANOMOD", dbgBens.Rows.Count - 1).Value = .Item("ANOMOD")
        dbgBens("ZERO", dbgBens.Rows.Count - 1).Value = IIf(.Item("CHKZERO") = 1, True, False)
        dbgBens("DESCRICAO", dbgBens.Rows.Count - 1).Value = .Item("DESCR")
        dbgBens("PORTAS", dbgBens.Rows.Count - 1).Value = .Item("PORTAS")
        dbgBens("VALORFIPE", dbgBens.Rows.Count - 1).Value = Format(.Item("VLFIPE"), "#,###,##0.00")
        dbgBens("PLACA", dbgBens.Rows.Count - 1).Value = IIf(.Item("PLACA") <> "", .Item("PLACA"), "")

        dbgBens("CODBONUS", dbgBens.Rows.Count - 1).Value = .Item("CODBONUS")
        dbgBens("CODCOMB", dbgBens.Rows.Count - 1).Value = .Item("CODCOMB")

        ' Linear search of the bonus table by code; when no code matches, the BONUS cell stays
        ' unset. The fuel search below works the same way.
        For il As Integer = 0 To dsaux.Tables("bonus").Rows.Count - 1
          If dsaux.Tables("bonus").Rows(il)("codigo") = .Item("CODBONUS") Then
            dbgBens("BONUS", dbgBens.Rows.Count - 1).Value = dsaux.Tables("bonus").Rows(il)("descricao")
            Exit For
          End If
        Next

        For il As Integer = 0 To dsaux.Tables("combustivel").Rows.Count - 1
          If dsaux.Tables("combustivel").Rows(il)("codigo") = .Item("CODCOMB") Then
            dbgBens("COMBUSTIVEL", dbgBens.Rows.Count - 1).Value = dsaux.Tables("combustivel").Rows(il)("descricao")
            Exit For
          End If
        Next

        ' ------ último chave


        If Val(.Item("ITEM")) > lnr Then
          lnr = Val(.Item("ITEM"))
        End If


        ' ------ coberturas do item


        dbgCoberturasItem.Rows.Add()

        dbgCoberturasItem("ITEMCOBERTURA", dbgCoberturasItem.Rows.Count - 1).Value = .Item("ITEM") & " - " & .Item("DESCR")
        ' Per-item coverage text is read only when the quote uses per-item coverage (type 2); only
        ' the first matching row is shown.
        If dt.Tables("orcamento").Rows(0).Item("TIPOCOBERTURA") = 2 Then
          cmdcob.Parameters("pcoditem").Value = .Item("chave")
          drf = cmdcob.ExecuteReader
          If drf.Read Then
            dbgCoberturasItem("DESCRITEMCOBERTURA", dbgCoberturasItem.Rows.Count - 1).Value = drf.GetString(0)
          End If
          drf.Close()
        End If
        ' -------- fim coberturas do item

        ' ------ insere item dentro da franquia
        dbgFranquias.Rows.Add()

        dbgFranquias("ITEMFRANQ", dbgFranquias.Rows.Count - 1).Value = .Item("ITEM") & " - " & .Item("DESCR")
        ' The six deductible columns follow the six product slots. Each value is formatted with
        ' thousands grouping and two decimals in the current culture, so 1234.5 becomes 1,234.50
        ' with comma grouping.
        dbgFranquias("COL1FRANQ", dbgFranquias.Rows.Count - 1).Value = Format(.Item("FRANQ1"), "###,###,##0.00")
        dbgFranquias("COL2FRANQ", dbgFranquias.Rows.Count - 1).Value = Format(.Item("FRANQ2"), "###,###,##0.00")
        dbgFranquias("COL3FRANQ", dbgFranquias.Rows.Count - 1).Value = Format(.Item("FRANQ3"), "###,###,##0.00")
        dbgFranquias("COL4FRANQ", dbgFranquias.Rows.Count - 1).Value = Format(.Item("FRANQ4"), "###,###,##0.00")
        dbgFranquias("COL5FRANQ", dbgFranquias.Rows.Count - 1).Value = Format(.Item("FRANQ5"), "###,###,##0.00")
        dbgFranquias("COL6FRANQ", dbgFranquias.Rows.Count - 1).Value = Format(.Item("FRANQ6"), "###,###,##0.00")
        ' *****************fim item franquia

        ' ---------- item Prêmio Líquido
        dbgPL.Rows.Add()

        dbgPL("ITEMPL", dbgPL.Rows.Count - 1).Value = .Item("ITEM") & " - " & .Item("DESCR")
        dbgPL("COL1PL", dbgPL.Rows.Count - 1).Value = Format(.Item("PL1"), "###,###,##0.00")
        dbgPL("COL2PL", dbgPL.Rows.Count - 1).Value = Format(.Item("PL2"), "###,###,##0.00")
        dbgPL("COL3PL", dbgPL.Rows.Count - 1).Value = Format(.Item("PL3"), "###,###,##0.00")
        dbgPL("COL4PL", dbgPL.Rows.Count - 1).Value = Format(.Item("PL4"), "###,###,##0.00")
        dbgPL("COL5PL", dbgPL.Rows.Count - 1).Value = Format(.Item("PL5"), "###,###,##0.00")
        dbgPL("COL6PL", dbgPL.Rows.Count - 1).Value = Format(.Item("PL6"), "###,###,##0.00")
        ' *****************fim item Prêmio Líquido

        ' ---------- Insere Observações do Item 
        dbgObsItem.Rows.Add()

        dbgObsItem("ITEMOBS", dbgObsItem.Rows.Count - 1).Value = .Item("ITEM") & " - " & .Item("DESCR")
        ' Observations are read for every item, whatever the coverage type, and only the first
        ' obsitem row is used.
        cmdobsd.Parameters("pcoditem").Value = .Item("chave")
        drf = cmdobsd.ExecuteReader
        If drf.Read Then
          dbgObsItem("DESCRITEMOBS", dbgObsItem.Rows.Count - 1).Value = drf.GetString(0)
        End If
        drf.Close()

      End With

    Next

    ' With lnr at 3, this calls strzeron(4, 5) to propose the next item number.
    txtItem.Text = strzeron(lnr + 1, 5)


    ' A second pass over the product rows: the first column gets the standard coverage setup, and
    ' each later one copies from column 0. With three products this runs padraocobertura_coluna1,
    ' then copy(0,1), then copy(0,2).
    For i2 As Integer = 0 To dta.Tables(0).Rows.Count - 1

      If i2 = 0 Then
        padraocobertura_coluna1()
      Else
        copia_padraocobertura(0, i2)
      End If

    Next

    ' Standard coverage (type 1) restores saved texts per product and coverage. dbgCoberturas rows
    ' are matched to dsaux coverage rows by position, and product i writes into column i + 2.
    If dt.Tables("orcamento").Rows(0).Item("TIPOCOBERTURA") = 1 Then

      Dim cmdcd As New OleDb.OleDbCommand
      cmdcd.Connection = cn
      cmdcd.CommandText = "select descr from orccoberturas where codorc=@pcodorc and seq=@pseq and codproduto=@pcodproduto and codcobertura=@pcodcobertura"

      cmdcd.Parameters.Add("pcodorc", OleDb.OleDbType.Integer)
      cmdcd.Parameters.Add("pseq", OleDb.OleDbType.Integer)
      cmdcd.Parameters.Add("pcodproduto", OleDb.OleDbType.Integer)
      cmdcd.Parameters.Add("pcodcobertura", OleDb.OleDbType.Integer)

      cmdcd.Parameters("pcodorc").Value = wn_codorc


      For i = 0 To dta.Tables(0).Rows.Count - 1
        For i1 As Integer = 0 To dsaux.Tables("coberturas").Rows.Count - 1

          cmdcd.Parameters("pseq").Value = dta.Tables(0).Rows(i)("seq")
          cmdcd.Parameters("pcodproduto").Value = dta.Tables(0).Rows(i)("codproduto")
          cmdcd.Parameters("pcodcobertura").Value = dsaux.Tables("coberturas").Rows(i1)("codigo")

          drf = cmdcd.ExecuteReader
          If drf.Read Then
            ' The checkbox belongs to the coverage row, not the product, so it ends checked if any
            ' product saved that coverage; for product i=1 and coverage i1=2 the text goes to cell
            ' (3, 2).
            dbgCoberturas("CHKCOBERTURA", i1).Value = True
            dbgCoberturas(i + 2, i1).Value = drf.GetString(0)
          End If
          drf.Close()

        Next

      Next

    End If
    ' insere cláusulas salvas
    Dim cmdcla2 As New OleDb.OleDbCommand
    cmdcla2.Connection = cn
    cmdcla2.CommandText = "select descr from orcclausulas where codorc=@pcodorc and seq=@pseq and codproduto=@pcodproduto and codclausula=@pcodclausula"

    cmdcla2.Parameters.Add("pcodorc", OleDb.OleDbType.Integer)
    cmdcla2.Parameters.Add("pseq", OleDb.OleDbType.Integer)
    cmdcla2.Parameters.Add("pcodproduto", OleDb.OleDbType.Integer)
    cmdcla2.Parameters.Add("pcodclausula", OleDb.OleDbType.Integer)

    cmdcla2.Parameters("pcodorc").Value = wn_codorc

    ' Clearing every checkbox first means only clauses found in orcclausulas end up checked.
    For i = 0 To dbgClausulas.RowCount - 1
      dbgClausulas("CHKCLAUSULA", i).Value = False
    Next

    For i = 0 To dta.Tables(0).Rows.Count - 1

      ' Clause grid rows are matched to dsaux clause rows by position, and product i again maps to
      ' column i + 2.
      For i1 As Integer = 0 To dsaux.Tables("clausulas").Rows.Count - 1

        cmdcla2.Parameters("pseq").Value = dta.Tables(0).Rows(i)("seq")
        cmdcla2.Parameters("pcodproduto").Value = dta.Tables(0).Rows(i)("codproduto")
        cmdcla2.Parameters("pcodclausula").Value = dsaux.Tables("clausulas").Rows(i1)("codigo")

        drf = cmdcla2.ExecuteReader
        If drf.Read Then
          dbgClausulas(i + 2, i1).Value = drf.GetString(0)
          dbgClausulas("CHKCLAUSULA", i1).Value = True
        End If
        drf.Close()

      Next

    Next
    ' trata formas de pagamento

    cmdf = New OleDb.OleDbCommand
    cmdf.Connection = cn
    cmdf.CommandText = "select valor,valordemais from orcpagto where codorc=@pcodorc and seq=@pseq and codproduto=@pcodproduto and codformapag=@pcodformapag"

    cmdf.Parameters.Add("pcodorc", OleDb.OleDbType.Integer)
    cmdf.Parameters.Add("pseq", OleDb.OleDbType.Integer)
    cmdf.Parameters.Add("pcodproduto", OleDb.OleDbType.Integer)
    cmdf.Parameters.Add("pcodformapag", OleDb.OleDbType.Integer)

    cmdf.Parameters("pcodorc").Value = wn_codorc

    ' Cleared first for the same reason as the clauses: only payment forms saved for some product
    ' stay checked.
    For i = 0 To dbgFormas.RowCount - 1
      dbgFormas("CHKFORMA", i).Value = False
    Next

    For i = 0 To dta.Tables(0).Rows.Count - 1

      For i1 As Integer = 0 To dsaux.Tables("formas").Rows.Count - 1

        cmdf.Parameters("pseq").Value = dta.Tables(0).Rows(i)("seq")
        cmdf.Parameters("pcodproduto").Value = dta.Tables(0).Rows(i)("codproduto")
        cmdf.Parameters("pcodformapag").Value = dsaux.Tables("formas").Rows(i1)("codigo")

        drf = cmdf.ExecuteReader
        If drf.Read Then
          dbgFormas("CHKFORMA", i1).Value = True
          ' Uses the installment type saved with the quote (from dta), not the product's own.
          ' Equal installments show only valor. Otherwise single-payment forms show valor, and
          ' multi-payment forms show "valor | valordemais", for example 500.00 | 450.00.
          If dta.Tables(0).Rows(i)("tipoparcela") = "N" Then
            dbgFormas(i + 2, i1).Value = Format(drf.GetValue(0), "###,###,##0.00")
          Else
            If dsaux.Tables("formas").Rows(i1)("qtd") = 1 Then
              dbgFormas(i + 2, i1).Value = Format(drf.GetValue(0), "###,###,##0.00")
            Else
              dbgFormas(i + 2, i1).Value = Format(drf.GetValue(0), "###,###,##0.00") & " | " & Format(drf.GetValue(1), "###,###,##0.00")
            End If
          End If
        End If
        drf.Close()
      Next
    Next

    cmdobs = New OleDb.OleDbCommand
    cmdobs.Connection = cn
    cmdobs.CommandText = "select codorc from orcobs where codorc=@pcodorc and codobs=@pcodobs"

    cmdobs.Parameters.Add("pcodorc", OleDb.OleDbType.Integer)
    cmdobs.Parameters.Add("pcodobs", OleDb.OleDbType.Integer)

    cmdobs.Parameters("pcodorc").Value = wn_codorc

    ' Observation checkboxes are cleared, then checked by position against dsaux obs rows; only
    ' the existence of an orcobs row matters.
    For i = 0 To dbgObs.RowCount - 1
      dbgObs("CHKOBS", i).Value = False
    Next

    For i = 0 To dsaux.Tables("obs").Rows.Count - 1

      cmdobs.Parameters("pcodobs").Value = dsaux.Tables("obs").Rows(i)("codobs")

      drobs = cmdobs.ExecuteReader
      If drobs.Read Then
        dbgObs("CHKOBS", i).Value = True
      End If
      drobs.Close()

    Next

    ' Reached only when every step above completed without raising.
    Return True


    End Function

End Class
