' Saves the quote edited on the form in one database transaction: the header row in orcamento is
' inserted or updated, then every dependent table for that quote is written from the grids. For an
' existing quote, each child table is first emptied by codorc and then fully rewritten, so the
' saved rows match the grids. For a new quote, the generated key is read back and a history row is
' added instead. Item rows are inserted first because their generated keys are copied into the
' payment grid, which the payment loop reads later. Any exception rolls the whole save back and
' reports the error.
Imports VB = Microsoft.VisualBasic
Imports System.Data.OleDb
Imports DevExpress.XtraGrid.Columns

Partial Public Class frmOrcamentoSaude
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Validates, builds every command up front, then runs them in a fixed order on one open
    ''' connection: header, then the key or the cleanup, then items, coverages, clauses,
    ''' observations and payments. On success it sets wl_confirma and wc_nomeclientealtera and
    ''' disposes the form.
    ''' </summary>
    Private Sub cmdSalvar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSalvar.Click
        Dim wn_coditem As Integer
        Dim ln_x As Integer
        ' ln_y is the index of a selected product row in dbgSel. It also picks the per-product
        ' column in the coverage, franchise, clause and payment grids.
        Dim ln_y As Byte
        Dim cmd, cmdcodigo, cmdItens, cmdItensCobertura As OleDbCommand
        Dim cmdCodItem As OleDbCommand
        Dim cmdItensCoberturaComp As OleDbCommand
        Dim transacao As OleDbTransaction
        Dim cmdVlr As OleDbCommand
        Dim cmdLimpar As OleDbCommand
        Dim cmdLimpartodos As OleDbCommand
        Dim cmdLimpaFranquia As OleDbCommand
        Dim cmdHistorico As OleDbCommand
        Dim cmdObs As OleDbCommand
        Dim cmdLimpaObs As OleDbCommand
        Dim cmdFranqFinal As OleDbCommand
        Dim cmdLimpaFranqFinal As OleDbCommand
        Dim cmdObsItem As OleDbCommand
        Dim cmdLimpaObsItem As OleDbCommand
        Dim wc_FranqFinal As String = ""
        Dim cmdLimpaPagtos As OleDbCommand
        Dim cmdClausula As OleDbCommand
        Dim cmdLimpaClausula As OleDbCommand

        'consiste dados
        If Not consiste_campos() Then
            ' When validation fails, no connection is opened and nothing is written.
            Return
        End If

        cmd = New OleDbCommand
        cmd.Connection = cn
        ' OleDbCommand binds parameters by position, not by name. These Add calls must therefore
        ' stay in the same order as the placeholders in the insert and update text below. pcodorc
        ' is added last because it belongs to the trailing where clause.
        cmd.Parameters.Add("pdataorc", OleDbType.Date)
        cmd.Parameters.Add("pcodramo", OleDbType.Integer)
        cmd.Parameters.Add("pcodprodutor", OleDbType.Integer)
        cmd.Parameters.Add("pcodcanal", OleDbType.Integer)
        cmd.Parameters.Add("pcodstatus", OleDbType.Integer)
        cmd.Parameters.Add("ppessoa", OleDbType.VarChar)
        cmd.Parameters.Add("pcliente", OleDbType.VarChar)
        cmd.Parameters.Add("presponsavel", OleDbType.VarChar)
        cmd.Parameters.Add("pdepto", OleDbType.VarChar)
        cmd.Parameters.Add("pchktrato", OleDbType.Integer)
        cmd.Parameters.Add("pcodtrato", OleDbType.VarChar)
        cmd.Parameters.Add("pfone", OleDbType.VarChar)
        cmd.Parameters.Add("pfax", OleDbType.VarChar)
        cmd.Parameters.Add("pemail", OleDbType.VarChar)
        cmd.Parameters.Add("pobs", OleDbType.VarChar)
        cmd.Parameters.Add("pexibefranquia", OleDbType.Integer)
        cmd.Parameters.Add("pexibepremios", OleDbType.Integer)
        cmd.Parameters.Add("pvencimento", OleDbType.VarChar)
        cmd.Parameters.Add("pseguronovo", OleDbType.Integer)
        cmd.Parameters.Add("pobsfinal", OleDbType.LongVarChar)
        cmd.Parameters.Add("ptipocobertura", OleDbType.Integer)
        cmd.Parameters.Add("precomendar", OleDbType.Integer)

        cmd.Parameters("pdataorc").Value = wd_dataorcamento
        cmd.Parameters("pcodramo").Value = stRamo.CODIGO
        ' SelectedIndex is used directly as a row number in the matching dsaux table, so the combo
        ' items and the table rows have to stay in the same order.
        cmd.Parameters("pcodprodutor").Value = dsaux.Tables("produtor").Rows(cmbProdutor.SelectedIndex).Item("codigo")
        cmd.Parameters("pcodcanal").Value = dsaux.Tables("canal").Rows(cmbCanal.SelectedIndex).Item("codigo")
        cmd.Parameters("pcodstatus").Value = dsaux.Tables("status").Rows(cmbStatus.SelectedIndex).Item("codigo")
        ' The person type is stored as a single letter: F when optPF is checked, J otherwise.
        cmd.Parameters("ppessoa").Value = IIf(optPF.Checked, "F", "J")
        cmd.Parameters("pcliente").Value = Trim(txtCliente.Text)
        cmd.Parameters("presponsavel").Value = Trim(txtResponsavel.Text)
        cmd.Parameters("pdepto").Value = Trim(txtDepartamento.Text)
        cmd.Parameters("pchktrato").Value = IIf(chkTrato.Checked = True, 1, 0)
        ' If is used here instead of IIf, so the trato combo is read only when chkTrato is
        ' unchecked; IIf would evaluate both branches and index the table even when the box is
        ' checked. When chkTrato is checked, the code stored is 0.
        cmd.Parameters("pcodtrato").Value = If(chkTrato.Checked = True, 0, dsaux.Tables("trato").Rows(cmbTrato.SelectedIndex).Item("codigo"))
        cmd.Parameters("pfone").Value = Trim(txtFone.Text)
        cmd.Parameters("pfax").Value = Trim(txtFAX.Text)
        cmd.Parameters("pemail").Value = Trim(txtEmail.Text)
        cmd.Parameters("pobs").Value = Trim(txtObs.Text)
        cmd.Parameters("pexibefranquia").Value = IIf(chkExibeFranquia.Checked = True, 1, 0)
        cmd.Parameters("pexibepremios").Value = IIf(chkExibePL.Checked = True, 1, 0)
        ' The due date is stored as formatted text only when the first cmbTipo entry is selected,
        ' and as an empty string otherwise. pseguronovo stores the raw index, so a pseguronovo of
        ' 0 goes with a filled vencimento.
        cmd.Parameters("pvencimento").Value = IIf(cmbTipo.SelectedIndex = 0, formatdate(dteVencimento.DateTime), "")
        cmd.Parameters("pseguronovo").Value = cmbTipo.SelectedIndex
        cmd.Parameters("pobsfinal").Value = Trim(txtObservacao.Text)
        ' tipocobertura is 1 when optCoberturaPadrao is checked and 2 otherwise. The same option
        ' decides further down whether standard coverages or per-item coverages are written.
        cmd.Parameters("ptipocobertura").Value = IIf(optCoberturaPadrao.Checked, 1, 2)
        ' recomendar holds the 1-based position of the first dbgSel row whose RECOMENDAR cell is
        ' checked, or 0 when none is. For example, if only the third product row is checked, the
        ' loop stops at ln_x = 2 and stores 3. Checked rows after the first are ignored.
        Dim wn_validasel As Byte = 0
        For ln_x = 0 To dbgSel.RowCount - 1
            If dbgSel("RECOMENDAR", ln_x).Value = True Then
                wn_validasel = CByte(ln_x + 1)
                Exit For
            End If
        Next
        cmd.Parameters("precomendar").Value = wn_validasel
        ' wl_existe selects the mode: False means a new quote to insert, True means an update of
        ' the quote keyed by wn_codorc.
        If wl_existe = False Then
            cmd.CommandText = "insert into orcamento (dataorc,codramo,codprodutor,codcanal,codstatus,pessoa,cliente,responsavel,depto,chktrato,codtrato,fone,fax,email,obs,exibefranquia,exibepremios,vencimento,seguronovo,obsfinal,tipocobertura,recomendar) values " & _
            "(@pdataorc,@pcodramo,@pcodprodutor,@pcodcanal,@pcodstatus,@ppessoa,@pcliente,@presponsavel,@pdepto,@pchktrato,@pcodtrato,@pfone,@pfax,@pemail,@pobs,@pexibefranquia,@pexibepremios,@pvencimento,@pseguronovo,@pobsfinal,@ptipocobertura,@precomendar)"
        Else
            cmd.CommandText = "update orcamento set dataorc=@pdataorc,codramo=@pcodramo,codprodutor=@pcodprodutor,codcanal=@pcodcanal,codstatus=@pcodstatus,pessoa=@ppessoa,cliente=@pcliente,responsavel=@presponsavel,depto=@pdepto,chktrato=@pchktrato,codtrato=@pcodtrato,fone=@pfone,fax=@pfax,email=@pemail,obs=@pobs,exibefranquia=@pexibefranquia,exibepremios=@pexibepremios,vencimento=@pvencimento,seguronovo=@pseguronovo,obsfinal=@pobsfinal,tipocobertura=@ptipocobertura,recomendar=@precomendar where codorc=@pcodorc"
            ' Added only for the update, after all other parameters, so its position matches the
            ' placeholder in the where clause.
            cmd.Parameters.Add("pcodorc", OleDbType.Integer)
            cmd.Parameters("pcodorc").Value = wn_codorc
        End If

        cmdcodigo = New OleDbCommand
        cmdcodigo.Connection = cn
        ' The new quote's key is the codorc the insert generated, read inside the same
        ' transaction right after the insert.
        cmdcodigo.CommandText = "select @@IDENTITY"

        ' The history row is written only for new quotes, dated today with the current time and
        ' tipo 1. Its pcodorc is filled after the new key is read.
        cmdHistorico = New OleDbCommand
        cmdHistorico.Connection = cn
        cmdHistorico.CommandText = "insert into historicoarq (codorc,data,hora,tipo) values (@pcodorc,@pdata,@phora,@ptipo)"
        cmdHistorico.Parameters.Add("pcodorc", OleDbType.Integer)
        cmdHistorico.Parameters.Add("pdata", OleDbType.Date)
        cmdHistorico.Parameters.Add("phora", OleDbType.VarChar)
        cmdHistorico.Parameters.Add("ptipo", OleDbType.Integer)
        cmdHistorico.Parameters("pdata").Value = Today
        cmdHistorico.Parameters("phora").Value = hora_atual()
        cmdHistorico.Parameters("ptipo").Value = 1

        ' These delete commands, one per dependent table, run only when updating an existing
        ' quote. Their key is copied from wn_codorc at this point, which already holds the stored
        ' quote key in that mode. Deletions and reinsertions share one transaction, so a failure
        ' restores the old child rows.
        cmdLimpartodos = New OleDbCommand
        cmdLimpartodos.Connection = cn
        cmdLimpartodos.CommandText = "delete from orcitens where codorc=@pcodorc"
        cmdLimpartodos.Parameters.Add("pcodorc", OleDbType.Integer)
        cmdLimpartodos.Parameters("pcodorc").Value = wn_codorc

        cmdLimpar = New OleDbCommand
        cmdLimpar.Connection = cn
        cmdLimpar.CommandText = "delete from orccoberturas where codorc=@pcodorc"
        cmdLimpar.Parameters.Add("pcodorc", OleDbType.Integer)
        cmdLimpar.Parameters("pcodorc").Value = wn_codorc

        cmdLimpaFranquia = New OleDbCommand
        cmdLimpaFranquia.Connection = cn
        cmdLimpaFranquia.CommandText = "delete from coberturasitem where codorc=@pcodorc"
        cmdLimpaFranquia.Parameters.Add("pcodorc", OleDbType.Integer)
        cmdLimpaFranquia.Parameters("pcodorc").Value = wn_codorc

        cmdLimpaPagtos = New OleDbCommand
        cmdLimpaPagtos.Connection = cn
        cmdLimpaPagtos.CommandText = "delete from orcpagto where codorc=@pcodorc"
        cmdLimpaPagtos.Parameters.Add("pcodorc", OleDbType.Integer)
        cmdLimpaPagtos.Parameters("pcodorc").Value = wn_codorc

        cmdLimpaClausula = New OleDbCommand
        cmdLimpaClausula.Connection = cn
        cmdLimpaClausula.CommandText = "delete from orcclausulas where codorc=@pcodorc"
        cmdLimpaClausula.Parameters.Add("pcodorc", OleDbType.Integer)
        cmdLimpaClausula.Parameters("pcodorc").Value = wn_codorc

        cmdLimpaFranqFinal = New OleDbCommand
        cmdLimpaFranqFinal.Connection = cn
        cmdLimpaFranqFinal.CommandText = "delete from orcfranqre where codorc=@pcodorc"
        cmdLimpaFranqFinal.Parameters.Add("pcodorc", OleDbType.Integer)
        cmdLimpaFranqFinal.Parameters("pcodorc").Value = wn_codorc

        cmdLimpaObs = New OleDbCommand
        cmdLimpaObs.Connection = cn
        cmdLimpaObs.CommandText = "delete from orcobs where codorc=@pcodorc"
        cmdLimpaObs.Parameters.Add("pcodorc", OleDbType.Integer)
        cmdLimpaObs.Parameters("pcodorc").Value = wn_codorc

        cmdLimpaObsItem = New OleDbCommand
        cmdLimpaObsItem.Connection = cn
        cmdLimpaObsItem.CommandText = "delete from obsitem where codorc=@pcodorc"
        cmdLimpaObsItem.Parameters.Add("pcodorc", OleDbType.Integer)
        cmdLimpaObsItem.Parameters("pcodorc").Value = wn_codorc

        ' One orcitens row is written per row of dbgBens. The six pl values come from the dbgPL
        ' row with the same index.
        cmdItens = New OleDbCommand
        cmdItens.Connection = cn
        cmdItens.CommandText = "insert into orcitens (codorc,descr,nascimento,idade,pl1,pl2,pl3,pl4,pl5,pl6) values (@pcodorc,@pdescr,@pnascimento,@pidade,@ppl1,@ppl2,@ppl3,@ppl4,@ppl5,@ppl6)"
        cmdItens.Parameters.Add("pcodorc", OleDbType.Integer)
        cmdItens.Parameters.Add("pdescr", OleDbType.VarChar)
        cmdItens.Parameters.Add("pnascimento", OleDbType.VarChar)
        cmdItens.Parameters.Add("pidade", OleDbType.Integer)
        cmdItens.Parameters.Add("ppl1", OleDbType.VarChar)
        cmdItens.Parameters.Add("ppl2", OleDbType.VarChar)
        cmdItens.Parameters.Add("ppl3", OleDbType.VarChar)
        cmdItens.Parameters.Add("ppl4", OleDbType.VarChar)
        cmdItens.Parameters.Add("ppl5", OleDbType.VarChar)
        cmdItens.Parameters.Add("ppl6", OleDbType.VarChar)

        cmdCodItem = New OleDbCommand
        cmdCodItem.Connection = cn
        ' The item key is read the same way, right after each item insert and before the next
        ' one.
        cmdCodItem.CommandText = "select @@IDENTITY"

        ' One orccoberturas row per selected product and checked coverage, written only in the
        ' standard coverage mode.
        cmdItensCobertura = New OleDbCommand
        cmdItensCobertura.Connection = cn
        cmdItensCobertura.CommandText = "insert into orccoberturas (codorc,codproduto,codcobertura,descr,seq) values (@pcodorc,@pcodproduto,@pcodcobertura,@pdescr,@pseq)"
        cmdItensCobertura.Parameters.Add("pcodorc", OleDbType.Integer)
        cmdItensCobertura.Parameters.Add("pcodproduto", OleDbType.Integer)
        cmdItensCobertura.Parameters.Add("pcodcobertura", OleDbType.Integer)
        cmdItensCobertura.Parameters.Add("pdescr", OleDbType.VarChar)
        cmdItensCobertura.Parameters.Add("pseq", OleDbType.Integer)

        ' Free-text coverage per item, linked to both the quote and the item's generated key.
        cmdItensCoberturaComp = New OleDbCommand
        cmdItensCoberturaComp.Connection = cn
        cmdItensCoberturaComp.CommandText = "insert into coberturasitem (codorc,coditem,cobertura) values (@pcodorc,@pcoditem,@pcobertura)"
        cmdItensCoberturaComp.Parameters.Add("pcodorc", OleDbType.Integer)
        cmdItensCoberturaComp.Parameters.Add("pcoditem", OleDbType.Integer)
        cmdItensCoberturaComp.Parameters.Add("pcobertura", OleDbType.VarChar)

        ' Franchise text per product and coverage, stored only where the franchise cell is not
        ' blank.
        cmdFranqFinal = New OleDbCommand
        cmdFranqFinal.Connection = cn
        cmdFranqFinal.CommandText = "insert into orcfranqre (codorc,codproduto,codcobertura,descr,seq) values " & _
            "(@pcodorc,@pcodproduto,@pcodcobertura,@pdescr,@pseq)"

        cmdFranqFinal.Parameters.Add("pcodorc", OleDbType.Integer)
        cmdFranqFinal.Parameters.Add("pcodproduto", OleDbType.Integer)
        cmdFranqFinal.Parameters.Add("pcodcobertura", OleDbType.Integer)
        cmdFranqFinal.Parameters.Add("pdescr", OleDbType.VarChar)
        cmdFranqFinal.Parameters.Add("pseq", OleDbType.Integer)

        ' One orcclausulas row per selected product and checked clause, written in both coverage
        ' modes.
        cmdClausula = New OleDbCommand
        cmdClausula.Connection = cn
        cmdClausula.CommandText = "insert into orcclausulas (codorc,codproduto,codclausula,descr,seq) values " & _
            "(@pcodorc,@pcodproduto,@pcodclausula,@pdescr,@pseq)"

        cmdClausula.Parameters.Add("pcodorc", OleDbType.Integer)
        cmdClausula.Parameters.Add("pcodproduto", OleDbType.Integer)
        cmdClausula.Parameters.Add("pcodclausula", OleDbType.Integer)
        cmdClausula.Parameters.Add("pdescr", OleDbType.VarChar)
        cmdClausula.Parameters.Add("pseq", OleDbType.Integer)

        ' One orcpagto row per selected product and per row of dbgFormas.
        cmdVlr = New OleDbCommand
        cmdVlr.Connection = cn
        cmdVlr.CommandText = "insert into orcpagto (codorc,codproduto,codformapag,valor,valordemais,tipoparcela,seq) values (@pcodorc,@pcodproduto,@pcodformapag,@pvalor,@pvalordemais,@ptipoparcela,@pseq)"
        cmdVlr.Parameters.Add("pcodorc", OleDbType.Integer)
        cmdVlr.Parameters.Add("pcodproduto", OleDbType.Integer)
        cmdVlr.Parameters.Add("pcodformapag", OleDbType.Integer)
        cmdVlr.Parameters.Add("pvalor", OleDbType.VarChar)
        cmdVlr.Parameters.Add("pvalordemais", OleDbType.VarChar)
        cmdVlr.Parameters.Add("ptipoparcela", OleDbType.VarChar)
        cmdVlr.Parameters.Add("pseq", OleDbType.Integer)


        cmdObs = New OleDbCommand
        cmdObs.Connection = cn
        cmdObs.CommandText = "insert into orcobs (codorc,codobs) values (@pcodorc,@pcodobs)"
        cmdObs.Parameters.Add("pcodorc", OleDbType.Integer)
        cmdObs.Parameters.Add("pcodobs", OleDbType.Integer)

        cmdObsItem = New OleDbCommand
        cmdObsItem.Connection = cn
        cmdObsItem.CommandText = "insert into obsitem (coditem,codorc,obs) values (@pcoditem,@pcodorc,@pobs)"
        ' Here coditem comes before codorc in the column list, and the Add calls follow that
        ' order, as positional binding requires.
        cmdObsItem.Parameters.Add("pcoditem", OleDbType.Integer)
        cmdObsItem.Parameters.Add("pcodorc", OleDbType.Integer)
        cmdObsItem.Parameters.Add("pobs", OleDbType.VarChar)


        ' The connection is opened only now, after all commands are built, and is closed on both
        ' the success path and the failure path.
        cn.Open()
        transacao = cn.BeginTransaction
        ' Every command has to be enlisted. OLE DB refuses to execute a command on a connection
        ' with a pending local transaction unless the command's Transaction is set to that
        ' transaction.
        cmd.Transaction = transacao
        cmdcodigo.Transaction = transacao
        cmdHistorico.Transaction = transacao
        cmdLimpartodos.Transaction = transacao
        cmdLimpar.Transaction = transacao
        cmdLimpaFranquia.Transaction = transacao
        cmdLimpaPagtos.Transaction = transacao
        cmdLimpaClausula.Transaction = transacao
        cmdLimpaFranqFinal.Transaction = transacao
        cmdLimpaObs.Transaction = transacao
        cmdLimpaObsItem.Transaction = transacao

        cmdItens.Transaction = transacao
        cmdCodItem.Transaction = transacao
        cmdItensCobertura.Transaction = transacao
        cmdItensCoberturaComp.Transaction = transacao
        cmdFranqFinal.Transaction = transacao
        cmdClausula.Transaction = transacao
        cmdVlr.Transaction = transacao
        cmdObs.Transaction = transacao
        cmdObsItem.Transaction = transacao
        Try
            cmd.ExecuteNonQuery()

            If wl_existe = False Then
                ' For a new quote, the generated key replaces wn_codorc. All child inserts below
                ' read wn_codorc when they run, so they point at the new header row.
                wn_codorc = cmdcodigo.ExecuteScalar
                cmdHistorico.Parameters("pcodorc").Value = wn_codorc
                cmdHistorico.ExecuteNonQuery()
            Else
                ' Existing children are removed first, so the loops below can insert the current
                ' grid contents without matching old rows. Rows removed from the grids therefore
                ' disappear from the database.
                cmdLimpartodos.ExecuteNonQuery()
                cmdLimpar.ExecuteNonQuery()
                cmdLimpaFranquia.ExecuteNonQuery()
                cmdLimpaPagtos.ExecuteNonQuery()
                cmdLimpaClausula.ExecuteNonQuery()
                cmdLimpaFranqFinal.ExecuteNonQuery()
                cmdLimpaObs.ExecuteNonQuery()
                cmdLimpaObsItem.ExecuteNonQuery()
            End If
            'itens
            For ln_x = 0 To dbgBens.RowCount - 1
                ' dbgBens, dbgPL, dbgCoberturasItem, dbgObsItem and dbgFormas are all read with
                ' the same row index. They must hold the same entries in the same order, with at
                ' least as many rows as dbgBens.
                With dbgBens
                    cmdItens.Parameters("pcodorc").Value = wn_codorc
                    cmdItens.Parameters("pdescr").Value = dbgBens("NOME", ln_x).Value
                    cmdItens.Parameters("pnascimento").Value = dbgBens("NASCIMENTO", ln_x).Value
                    ' Val returns 0 for a blank or non-numeric age instead of throwing.
                    cmdItens.Parameters("pidade").Value = Val(dbgBens("IDADE", ln_x).Value)
                End With
                With dbgPL
                    ' Plan columns that are hidden in dbgPL are saved as 0, whatever their cells
                    ' hold.
                    cmdItens.Parameters("ppl1").Value = IIf(.Columns("COL1PL").Visible = True, valor(.Item("COL1PL", ln_x).Value), 0)
                    cmdItens.Parameters("ppl2").Value = IIf(.Columns("COL2PL").Visible = True, valor(.Item("COL2PL", ln_x).Value), 0)
                    cmdItens.Parameters("ppl3").Value = IIf(.Columns("COL3PL").Visible = True, valor(.Item("COL3PL", ln_x).Value), 0)
                    cmdItens.Parameters("ppl4").Value = IIf(.Columns("COL4PL").Visible = True, valor(.Item("COL4PL", ln_x).Value), 0)
                    cmdItens.Parameters("ppl5").Value = IIf(.Columns("COL5PL").Visible = True, valor(.Item("COL5PL", ln_x).Value), 0)
                    cmdItens.Parameters("ppl6").Value = IIf(.Columns("COL6PL").Visible = True, valor(.Item("COL6PL", ln_x).Value), 0)
                End With
                cmdItens.ExecuteNonQuery()

                ' The new item key is written back into the CODITEMFORMAS cell of the same row,
                ' and the payment loop later reads that cell as codformapag.
                wn_coditem = cmdCodItem.ExecuteScalar
                dbgFormas("CODITEMFORMAS", ln_x).Value = wn_coditem

                ' Per-item coverage text is written only in the per-item coverage mode, and only
                ' when it is not blank after trimming.
                If optCoberturaItem.Checked Then
                    If Trim(dbgCoberturasItem("DESCRITEMCOBERTURA", ln_x).Value) <> "" Then
                        cmdItensCoberturaComp.Parameters("pcodorc").Value = wn_codorc
                        cmdItensCoberturaComp.Parameters("pcoditem").Value = wn_coditem
                        cmdItensCoberturaComp.Parameters("pcobertura").Value = Trim(dbgCoberturasItem("DESCRITEMCOBERTURA", ln_x).Value)
                        cmdItensCoberturaComp.ExecuteNonQuery()
                    End If
                End If


                ' Item observations are saved in either coverage mode, again skipping blank text.
                If Trim(dbgObsItem("DESCRITEMOBS", ln_x).Value) <> "" Then
                    cmdObsItem.Parameters("pcoditem").Value = wn_coditem
                    cmdObsItem.Parameters("pcodorc").Value = wn_codorc
                    cmdObsItem.Parameters("pobs").Value = Trim(dbgObsItem("DESCRITEMOBS", ln_x).Value)
                    cmdObsItem.ExecuteNonQuery()
                End If

            Next
            'as coberturas
            If optCoberturaPadrao.Checked = True Then
                ' For each selected product ln_y and each checked coverage row ln_x, one coverage
                ' row is inserted with seq ln_y. Product columns start at index 2 in dbgCoberturas
                ' and at index 1 in dbgFranquias. For example, the second product (ln_y = 1) takes
                ' its text from dbgCoberturas column 3 and its franchise from dbgFranquias column
                ' 2.
                For ln_y = 0 To dbgSel.RowCount - 1
                    For ln_x = 0 To dbgCoberturas.RowCount - 1
                        If dbgCoberturas("CHKCOBERTURA", ln_x).Value = True Then
                            cmdItensCobertura.Parameters("pcodorc").Value = wn_codorc
                            cmdItensCobertura.Parameters("pcodproduto").Value = Val(dbgSel("CODPROSEL", ln_y).Value)
                            ' The coverage code comes from the dsaux coberturas row at the grid
                            ' row index, so grid rows and table rows must stay aligned.
                            cmdItensCobertura.Parameters("pcodcobertura").Value = dsaux.Tables("coberturas").Rows(ln_x).Item("codigo")
                            ' An empty cell is stored as an empty string rather than as a null
                            ' value.
                            cmdItensCobertura.Parameters("pdescr").Value = IIf(dbgCoberturas((ln_y + 2), ln_x).Value = Nothing, "", dbgCoberturas((ln_y + 2), ln_x).Value)
                            cmdItensCobertura.Parameters("pseq").Value = ln_y
                            cmdItensCobertura.ExecuteNonQuery()
                            ' An empty franchise cell becomes an empty string, so the blank test
                            ' below skips it and no orcfranqre row is written.
                            If dbgFranquias((ln_y + 1), ln_x).Value = Nothing Then
                                wc_FranqFinal = ""
                            Else
                                wc_FranqFinal = dbgFranquias((ln_y + 1), ln_x).Value
                            End If
                            If Trim(wc_FranqFinal) <> "" Then
                                cmdFranqFinal.Parameters("pcodorc").Value = wn_codorc
                                cmdFranqFinal.Parameters("pcodproduto").Value = Val(dbgSel("CODPROSEL", ln_y).Value)
                                cmdFranqFinal.Parameters("pcodcobertura").Value = dsaux.Tables("coberturas").Rows(ln_x).Item("codigo")
                                cmdFranqFinal.Parameters("pdescr").Value = wc_FranqFinal
                                cmdFranqFinal.Parameters("pseq").Value = ln_y
                                cmdFranqFinal.ExecuteNonQuery()

                            End If

                        End If
                    Next
                Next
            End If
            ' Clauses follow the same layout as coverages: checked dbgClausulas rows times
            ' selected products, text from column ln_y + 2, code from the dsaux clausulas row with
            ' the same index, and seq ln_y.
            For ln_y = 0 To dbgSel.RowCount - 1
                For ln_x = 0 To dbgClausulas.RowCount - 1
                    If dbgClausulas("CHKCLAUSULA", ln_x).Value = True Then
                        cmdClausula.Parameters("pcodorc").Value = wn_codorc
                        cmdClausula.Parameters("pcodproduto").Value = Val(dbgSel("CODPROSEL", ln_y).Value)
                        cmdClausula.Parameters("pcodclausula").Value = dsaux.Tables("clausulas").Rows(ln_x).Item("codigo")
                        cmdClausula.Parameters("pdescr").Value = IIf(dbgClausulas((ln_y + 2), ln_x).Value = Nothing, "", dbgClausulas((ln_y + 2), ln_x).Value)
                        cmdClausula.Parameters("pseq").Value = ln_y
                        cmdClausula.ExecuteNonQuery()
                    End If

                Next

            Next
            'as obs
            For ln_x = 0 To dbgObs.RowCount - 1
                ' Only checked observation rows are saved. The code stored is the codobs of the
                ' dsaux obs row with the same index.
                If dbgObs("CHKOBS", ln_x).Value = True Then
                    cmdObs.Parameters("pcodorc").Value = wn_codorc
                    cmdObs.Parameters("pcodobs").Value = dsaux.Tables("obs").Rows(ln_x).Item("codobs")
                    cmdObs.ExecuteNonQuery()
                End If
            Next
            ' Payments are written for every product and every dbgFormas row, with no check
            ' filter. The value comes from column ln_y + 2, valordemais is always 0 and
            ' tipoparcela is always "N". codformapag is the item key copied into CODITEMFORMAS
            ' during the item loop, so this loop must stay after that one.
            For ln_y = 0 To dbgSel.RowCount - 1
                For ln_x = 0 To dbgFormas.RowCount - 1
                    cmdVlr.Parameters("pcodorc").Value = wn_codorc
                    cmdVlr.Parameters("pcodproduto").Value = Val(dbgSel("CODPROSEL", ln_y).Value)
                    cmdVlr.Parameters("pcodformapag").Value = dbgFormas("CODITEMFORMAS", ln_x).Value
                    cmdVlr.Parameters("pvalor").Value = valor(dbgFormas((ln_y + 2), ln_x).Value)
                    cmdVlr.Parameters("pvalordemais").Value = 0
                    cmdVlr.Parameters("ptipoparcela").Value = "N"
                    cmdVlr.Parameters("pseq").Value = ln_y
                    cmdVlr.ExecuteNonQuery()

                Next
            Next

            ' The commit happens only after every statement above has succeeded.
            transacao.Commit()
            cn.Close()
            ' wl_confirma and wc_nomeclientealtera are set only on a successful save, just before
            ' the form disposes itself.
            wl_confirma = True
            wc_nomeclientealtera = Trim(txtCliente.Text)
            Me.Dispose()

        Catch ex As Exception
            ' Rollback undoes the header and all child writes, including the deletes of an update.
            ' Grid cells already changed, such as CODITEMFORMAS, keep their new values.
            transacao.Rollback()
            If cn.State = ConnectionState.Open Then
                cn.Close()
            End If
            ' Inside a Catch block, Visual Basic fills the Err object from the caught exception,
            ' so Err.Description, Err.GetException and Err.Number all describe ex.
            mensagem_erro2(Err.Description, Err.GetException.ToString, Err.Number)
        End Try
    End Sub

End Class
