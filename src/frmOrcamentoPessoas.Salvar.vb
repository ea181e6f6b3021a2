' Saves a quote edited on this form by writing its main row to orcamento and its detail rows to
' several child tables, all inside one OLE DB transaction on the shared connection cn. The click
' handler validates first, then builds every command and its parameters, opens cn, enlists all
' commands in the transaction and runs them in a fixed order. That order is: insert or update of
' the main row; then either a history row (new quote) or deletion of every existing child row
' (edit); then re-insertion of items, coverages, franchises, clauses, payment forms, premiums and
' observations from the grids. Form state wl_existe and wn_codorc decide insert versus update and
' key every child row. On success the form sets wl_confirma, keeps the client name and disposes
' itself; on any failure inside the Try, everything is rolled back.
Imports System.Data.OleDb

Partial Public Class frmOrcamentoPessoas
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds all commands before the connection is opened, so nothing touches the database until
    ''' the whole parameter set has been assembled; the writes either all commit or all roll back.
    ''' </summary>
    Private Sub cmdSalvar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSalvar.Click
        ' Holds the franchise text of one cell while coverages are saved; a blank value means no
        ' orcfranqre row is written.
        Dim wc_frase As String = ""
        ' When validation fails the handler returns before any command is built or cn is opened,
        ' so nothing is saved.
        If consiste_campos() = False Then
            Exit Sub
        End If

        Dim pcf As New OleDbCommand
        Dim sc_codcoberturaitem As New OleDbCommand
        Dim snovoorc As New OleDbCommand
        Dim ppr As New OleDbCommand
        Dim pfr As New OleDbCommand
        Dim pcl As New OleDbCommand
        Dim ps As New OleDbCommand
        Dim pcc As New OleDbCommand
        Dim pli As New OleDbCommand
        Dim pda As New OleDbCommand
        Dim pob1 As New OleDbCommand
        Dim pob2 As New OleDbCommand
        Dim pcm As New OleDbCommand

        ' OLE DB binds parameters by position, not by name, so the Add calls below must follow the
        ' same order as the @ placeholders in the insert and update statements.
        pcm.Connection = cn
        pcm.Parameters.Add("pdataorc", OleDbType.Date)
        pcm.Parameters.Add("pcodramo", OleDbType.Integer)
        pcm.Parameters.Add("pcodprodutor", OleDbType.Integer)
        pcm.Parameters.Add("pcodcanal", OleDbType.Integer)
        pcm.Parameters.Add("pcodstatus", OleDbType.Integer)
        pcm.Parameters.Add("ppessoa", OleDbType.VarChar)
        pcm.Parameters.Add("pcliente", OleDbType.VarChar)
        pcm.Parameters.Add("presponsavel", OleDbType.VarChar)
        pcm.Parameters.Add("pdepto", OleDbType.VarChar)

        pcm.Parameters.Add("pchktrato", OleDbType.Integer)
        pcm.Parameters.Add("pcodtrato", OleDbType.VarChar)

        pcm.Parameters.Add("pfone", OleDbType.VarChar)
        pcm.Parameters.Add("pfax", OleDbType.VarChar)
        pcm.Parameters.Add("pemail", OleDbType.VarChar)
        pcm.Parameters.Add("pobs", OleDbType.VarChar)
        pcm.Parameters.Add("pexibefranquia", OleDbType.Integer)
        pcm.Parameters.Add("pexibepremios", OleDbType.Integer)
        pcm.Parameters.Add("pvencimento", OleDbType.VarChar)
        pcm.Parameters.Add("pseguronovo", OleDbType.Integer)
        pcm.Parameters.Add("pobsfinal", OleDbType.LongVarChar)
        pcm.Parameters.Add("ptipocobertura", OleDbType.Integer)
        pcm.Parameters.Add("precomendar", OleDbType.Integer)

        pcm.Parameters("pdataorc").Value = wd_dataorcamento
        pcm.Parameters("pcodramo").Value = stRamo.CODIGO

        ' The combo's SelectedIndex is used directly as a row index into the matching dsaux table,
        ' so each combo must list its items in the same order as that table's rows.
        pcm.Parameters("pcodprodutor").Value = dsaux.Tables("produtor").Rows(cmbProdutor.SelectedIndex)("codigo")
        pcm.Parameters("pcodcanal").Value = dsaux.Tables("canal").Rows(cmbCanal.SelectedIndex)("codigo")
        pcm.Parameters("pcodstatus").Value = dsaux.Tables("status").Rows(cmbStatus.SelectedIndex)("codigo")

        pcm.Parameters("ppessoa").Value = IIf(optPF.Checked = True, "F", "J")
        pcm.Parameters("pcliente").Value = Trim(txtCliente.Text)
        pcm.Parameters("presponsavel").Value = Trim(txtResponsavel.Text)
        pcm.Parameters("pdepto").Value = Trim(txtDepartamento.Text)

        ' chktrato is stored as 1 or 0 for the checkbox state.
        pcm.Parameters("pchktrato").Value = IIf(chkTrato.Checked = True, 1, 0)
        ' If, unlike IIf, evaluates only the chosen branch, so the trato table is never indexed
        ' when the box is checked and code 0 is stored instead.
        pcm.Parameters("pcodtrato").Value = If(chkTrato.Checked = True, 0, dsaux.Tables("trato").Rows(cmbTrato.SelectedIndex)("codigo"))


        pcm.Parameters("pfone").Value = Trim(txtFone.Text)
        pcm.Parameters("pfax").Value = Trim(txtFAX.Text)
        pcm.Parameters("pemail").Value = Trim(txtEmail.Text)
        pcm.Parameters("pobs").Value = Trim(txtObs.Text)
        pcm.Parameters("pexibefranquia").Value = IIf(chkExibeFranquia.Checked = True, 1, 0)
        pcm.Parameters("pexibepremios").Value = IIf(chkExibePL.Checked = True, 1, 0)
        ' Only cmbTipo index 0 stores a formatted due date; every other type stores an empty
        ' string. IIf still calls formatdate in both cases.
        pcm.Parameters("pvencimento").Value = IIf(cmbTipo.SelectedIndex = 0, formatdate(dteVencimento.DateTime), "")
        ' seguronovo stores the combo's index itself, not a code from a table.
        pcm.Parameters("pseguronovo").Value = cmbTipo.SelectedIndex
        pcm.Parameters("pobsfinal").Value = Trim(txtObservacao.Text)
        ' 1 marks standard coverage; any other choice stores 2, which is the item-coverage mode
        ' tested again while items are saved.
        pcm.Parameters("ptipocobertura").Value = IIf(optCoberturaPadrao.Checked = True, 1, 2)


        Dim ii As Integer
        ' Byte holds 0 to 255: 0 means no plan is recommended, otherwise the 1-based grid row of
        ' the plan.
        Dim wn_aux As Byte = 0
        For ii = 0 To dbgSel.RowCount - 1
            ' Only the first checked row counts. For example, if rows 2 and 4 (indexes 1 and 3)
            ' are checked, the loop exits at index 1 and stores 2.
            If dbgSel.Item("RECOMENDAR", ii).Value = True Then
                wn_aux = ii + 1
                Exit For
            End If
        Next
        pcm.Parameters("precomendar").Value = wn_aux


        ' wl_existe False means the quote has no key yet, so a new row is inserted and its key is
        ' read back later.
        If wl_existe = False Then
            pcm.CommandText = "insert into orcamento (dataorc,codramo,codprodutor,codcanal,codstatus,pessoa,cliente,responsavel,depto,chktrato,codtrato,fone,fax,email,obs,exibefranquia,exibepremios,vencimento,seguronovo,obsfinal,tipocobertura,recomendar) values (@pdataorc,@pcodramo,@pcodprodutor,@pcodcanal,@pcodstatus,@ppessoa,@pcliente,@presponsavel,@pdepto,@pchktrato,@pcodtrato,@pfone,@pfax,@pemail,@pobs,@pexibefranquia,@pexibepremios,@pvencimento,@pseguronovo,@pobsfinal,@ptipocobertura,@precomendar)"
        Else
            pcm.CommandText = "update orcamento set dataorc=@pdataorc,codramo=@pcodramo,codprodutor=@pcodprodutor,codcanal=@pcodcanal,codstatus=@pcodstatus,pessoa=@ppessoa,cliente=@pcliente,responsavel=@presponsavel,depto=@pdepto,chktrato=@pchktrato,codtrato=@pcodtrato,fone=@pfone,fax=@pfax,email=@pemail,obs=@pobs,exibefranquia=@pexibefranquia,exibepremios=@pexibepremios,vencimento=@pvencimento,seguronovo=@pseguronovo,obsfinal=@pobsfinal,tipocobertura=@ptipocobertura,recomendar=@precomendar where codorc=@pcodorc"
            ' pcodorc is added after the 22 other parameters because its placeholder is the last
            ' one in the update text, in the WHERE clause.
            pcm.Parameters.Add("pcodorc", OleDbType.Integer)
            pcm.Parameters("pcodorc").Value = wn_codorc
        End If

        snovoorc.Connection = cn
        ' @@IDENTITY returns the last identity value generated on this connection. It is run right
        ' after the insert, before any other insert can replace it.
        snovoorc.CommandText = "select @@IDENTITY"

        pda.Connection = cn
        ' A history row is written only for new quotes. Type 1 is the only value this method
        ' stores.
        pda.CommandText = "insert into historicoarq (codorc,data,hora,tipo) values (@pcodorc,@pdata,@phora,@ptipo)"

        pda.Parameters.Add("pcodorc", OleDbType.Integer)
        pda.Parameters.Add("pdata", OleDbType.Date)
        pda.Parameters.Add("phora", OleDbType.VarChar)
        pda.Parameters.Add("ptipo", OleDbType.Integer)

        pda.Parameters("pdata").Value = Today
        ' The time is stored as a string from hora_atual, in a column separate from the date.
        pda.Parameters("phora").Value = hora_atual()
        pda.Parameters("ptipo").Value = 1

        Dim pip As New OleDbCommand
        pip.Connection = cn
        ' This and the following delete commands capture wn_codorc now. That works because they
        ' run only when editing, where wn_codorc already holds the existing key and does not
        ' change.
        pip.CommandText = "delete from orcitens where codorc=@pcodorc"
        pip.Parameters.Add("pcodorc", OleDbType.Integer)
        pip.Parameters("pcodorc").Value = wn_codorc

        Dim pdc As New OleDbCommand
        pdc.Connection = cn
        pdc.CommandText = "delete from orccoberturas where codorc=@pcodorc"
        pdc.Parameters.Add("pcodorc", OleDbType.Integer)
        pdc.Parameters("pcodorc").Value = wn_codorc

        Dim dci As New OleDbCommand
        dci.Connection = cn
        dci.CommandText = "delete from coberturasitem where codorc=@pcodorc"
        dci.Parameters.Add("pcodorc", OleDbType.Integer)
        dci.Parameters("pcodorc").Value = wn_codorc

        Dim pag As New OleDbCommand
        pag.Connection = cn
        pag.CommandText = "delete from orcpagto where codorc=@pcodorc"
        pag.Parameters.Add("pcodorc", OleDbType.Integer)
        pag.Parameters("pcodorc").Value = wn_codorc

        Dim dcl As New OleDbCommand
        dcl.Connection = cn
        dcl.CommandText = "delete from orcclausulas where codorc=@pcodorc"
        dcl.Parameters.Add("pcodorc", OleDbType.Integer)
        dcl.Parameters("pcodorc").Value = wn_codorc

        Dim dfr As New OleDbCommand
        dfr.Connection = cn
        dfr.CommandText = "delete from orcfranqre where codorc=@pcodorc"
        dfr.Parameters.Add("pcodorc", OleDbType.Integer)
        dfr.Parameters("pcodorc").Value = wn_codorc

        Dim dob As New OleDbCommand
        dob.Connection = cn
        dob.CommandText = "delete from orcobs where codorc=@pcodorc"
        dob.Parameters.Add("pcodorc", OleDbType.Integer)
        dob.Parameters("pcodorc").Value = wn_codorc


        Dim dim2 As New OleDbCommand
        dim2.Connection = cn
        dim2.CommandText = "delete from obsitem where codorc=@pcodorc"
        dim2.Parameters.Add("pcodorc", OleDbType.Integer)
        dim2.Parameters("pcodorc").Value = wn_codorc


        Dim dpr As New OleDbCommand
        dpr.Connection = cn
        dpr.Parameters.Add("pcodorc", OleDbType.Integer)
        dpr.Parameters("pcodorc").Value = wn_codorc
        ' Setting CommandText after the parameters makes no difference; binding happens at
        ' execution.
        dpr.CommandText = "delete from premios where codorc=@pcodorc"


        'ITENS
        pli.Connection = cn
        ' One orcitens row is inserted per row of dbgBens. Its six pl columns come from the
        ' matching row of dbgPL.
        pli.CommandText = "insert into orcitens (codorc,descr,nascimento,idade,pl1,pl2,pl3,pl4,pl5,pl6) values (@pcodorc,@pdescr,@pnascimento,@pidade,@ppl1,@ppl2,@ppl3,@ppl4,@ppl5,@ppl6)"

        pli.Parameters.Add("pcodorc", OleDbType.Integer)
        pli.Parameters.Add("pdescr", OleDbType.VarChar)
        ' Birth date is stored as text exactly as it appears in the grid cell.
        pli.Parameters.Add("pnascimento", OleDbType.VarChar)
        pli.Parameters.Add("pidade", OleDbType.Integer)
        pli.Parameters.Add("ppl1", OleDbType.VarChar)
        pli.Parameters.Add("ppl2", OleDbType.VarChar)
        pli.Parameters.Add("ppl3", OleDbType.VarChar)
        pli.Parameters.Add("ppl4", OleDbType.VarChar)
        pli.Parameters.Add("ppl5", OleDbType.VarChar)
        pli.Parameters.Add("ppl6", OleDbType.VarChar)

        sc_codcoberturaitem.Connection = cn
        ' Reuses @@IDENTITY to read the key of each orcitens row just inserted.
        sc_codcoberturaitem.CommandText = "select @@IDENTITY"
        Dim wn_codcoberturaitem As Integer


        pcc.Connection = cn
        ' seq in this and the following tables is the plan's row index in dbgSel, which ties each
        ' row to one selected plan.
        pcc.CommandText = "insert into orccoberturas (codorc,codproduto,codcobertura,descr,seq) values (@pcodorc,@pcodproduto,@pcodcobertura,@pdescr,@pseq)"
        pcc.Parameters.Add("pcodorc", OleDbType.Integer)
        pcc.Parameters.Add("pcodproduto", OleDbType.Integer)
        pcc.Parameters.Add("pcodcobertura", OleDbType.Integer)
        pcc.Parameters.Add("pdescr", OleDbType.VarChar)
        pcc.Parameters.Add("pseq", OleDbType.Integer)

        pcf.Connection = cn
        pcf.CommandText = "insert into coberturasitem (codorc,coditem,cobertura) values (@pcodorc,@pcoditem,@pcobertura)"
        pcf.Parameters.Add("pcodorc", OleDbType.Integer)
        pcf.Parameters.Add("pcoditem", OleDbType.Integer)
        pcf.Parameters.Add("pcobertura", OleDbType.VarChar)

        pfr.Connection = cn
        pfr.CommandText = "insert into orcfranqre (codorc,codproduto,codcobertura,descr,seq) values (@pcodorc,@pcodproduto,@pcodcobertura,@pdescr,@pseq)"
        pfr.Parameters.Add("pcodorc", OleDbType.Integer)
        pfr.Parameters.Add("pcodproduto", OleDbType.Integer)
        pfr.Parameters.Add("pcodcobertura", OleDbType.Integer)
        pfr.Parameters.Add("pdescr", OleDbType.VarChar)
        pfr.Parameters.Add("pseq", OleDbType.Integer)

        pcl.Connection = cn
        pcl.CommandText = "insert into orcclausulas (codorc,codproduto,codclausula,descr,seq) values (@pcodorc,@pcodproduto,@pcodclausula,@pdescr,@pseq)"
        pcl.Parameters.Add("pcodorc", OleDbType.Integer)
        pcl.Parameters.Add("pcodproduto", OleDbType.Integer)
        pcl.Parameters.Add("pcodclausula", OleDbType.Integer)
        pcl.Parameters.Add("pdescr", OleDbType.VarChar)
        pcl.Parameters.Add("pseq", OleDbType.Integer)

        ps.Connection = cn
        ps.CommandText = "insert into orcpagto (codorc,codproduto,codformapag,valor,valordemais,tipoparcela,seq) values (@pcodorc,@pcodproduto,@pcodformapag,@pvalor,@pvalordemais,@ptipoparcela,@pseq)"
        ps.Parameters.Add("pcodorc", OleDbType.Integer)
        ps.Parameters.Add("pcodproduto", OleDbType.Integer)
        ps.Parameters.Add("pcodformapag", OleDbType.Integer)
        ' Payment amounts are bound as text, using the converted result of valor.
        ps.Parameters.Add("pvalor", OleDbType.VarChar)
        ps.Parameters.Add("pvalordemais", OleDbType.VarChar)
        ps.Parameters.Add("ptipoparcela", OleDbType.VarChar)
        ps.Parameters.Add("pseq", OleDbType.Integer)

        Dim k As Integer

        ppr.Connection = cn
        ppr.CommandText = "insert into premios (codorc,seq,tipo,pl,ca) values (@pcodorc,@pseq,@ptipo,@ppl,@pca)"
        ppr.Parameters.Add("pcodorc", OleDbType.Integer)
        ppr.Parameters.Add("pseq", OleDbType.Integer)
        ppr.Parameters.Add("ptipo", OleDbType.Integer) '1 - AVISTA 2 -N/C
        ppr.Parameters.Add("ppl", OleDbType.VarChar)
        ppr.Parameters.Add("pca", OleDbType.VarChar)

        pob1.Connection = cn
        pob1.CommandText = "insert into orcobs (codorc,codobs) values (@pcodorc,@pcodobs)"

        pob1.Parameters.Add("pcodorc", OleDbType.Integer)
        pob1.Parameters.Add("pcodobs", OleDbType.Integer)

        pob2.Connection = cn
        pob2.CommandText = "insert into obsitem (coditem,codorc,obs) values (@pcoditem,@pcodorc,@pobs)"

        pob2.Parameters.Add("pcoditem", OleDbType.Integer)
        pob2.Parameters.Add("pcodorc", OleDbType.Integer)
        pob2.Parameters.Add("pobs", OleDbType.VarChar)

        ' cn is opened here and closed again both on commit and in the error handler, so it is
        ' expected to be closed whenever this handler starts.
        cn.Open()
        ' Any exception from Open or BeginTransaction occurs before the Try below and so does not
        ' reach its handler.
        Dim pt As OleDbTransaction = cn.BeginTransaction

        ' While a local transaction is pending, OLE DB rejects any command on that connection
        ' whose Transaction property is not set, so every command must be enlisted here.
        pcm.Transaction = pt
        snovoorc.Transaction = pt
        pda.Transaction = pt
        pip.Transaction = pt
        pdc.Transaction = pt
        dci.Transaction = pt
        pag.Transaction = pt
        dcl.Transaction = pt
        dfr.Transaction = pt
        dob.Transaction = pt
        dim2.Transaction = pt
        dpr.Transaction = pt

        pli.Transaction = pt
        sc_codcoberturaitem.Transaction = pt
        pcc.Transaction = pt
        pcf.Transaction = pt
        pfr.Transaction = pt
        pcl.Transaction = pt
        ps.Transaction = pt
        ppr.Transaction = pt
        pob1.Transaction = pt
        pob2.Transaction = pt

        Try

            ' Runs either the insert or the update chosen above, depending on wl_existe.
            pcm.ExecuteNonQuery()
            If wl_existe = False Then
                ' The new quote's key is the codorc the insert above generated, read inside the
                ' same transaction. Every child row below depends on this value.
                wn_codorc = snovoorc.ExecuteScalar
                ' Only a new quote gets its history row, now that its key is known.
                pda.Parameters("pcodorc").Value = wn_codorc
                pda.ExecuteNonQuery()
            Else ' DELETA PARA GRAVAR SE FOR UMA ALTERAÇÃO
                ' When editing, all child rows of the quote are deleted. The code below re-inserts
                ' them from the grids, so the saved set always matches what the form shows.
                pip.ExecuteNonQuery()
                pdc.ExecuteNonQuery()
                dci.ExecuteNonQuery()
                pag.ExecuteNonQuery()
                dcl.ExecuteNonQuery()
                dfr.ExecuteNonQuery()
                dob.ExecuteNonQuery()
                dim2.ExecuteNonQuery()
                dpr.ExecuteNonQuery()
            End If


            'GRAVA ITENS
            For ii = 0 To dbgBens.RowCount - 1

                With dbgBens
                    pli.Parameters("pcodorc").Value = wn_codorc
                    pli.Parameters("pdescr").Value = .Item("NOME", ii).Value
                    pli.Parameters("pnascimento").Value = .Item("NASCIMENTO", ii).Value
                    ' Val reads leading digits and returns 0 for non-numeric text. For example,
                    ' "35 anos" gives 35 and an empty cell gives 0.
                    pli.Parameters("pidade").Value = Val(.Item("IDADE", ii).Value)
                End With

                With dbgPL
                    ' A hidden plan column stores 0. Because IIf evaluates both branches, valor
                    ' still runs on the hidden cell and its result is discarded.
                    pli.Parameters("ppl1").Value = IIf(.Columns("COL1PL").Visible = True, valor(.Item("COL1PL", ii).Value), 0)
                    pli.Parameters("ppl2").Value = IIf(.Columns("COL2PL").Visible = True, valor(.Item("COL2PL", ii).Value), 0)
                    pli.Parameters("ppl3").Value = IIf(.Columns("COL3PL").Visible = True, valor(.Item("COL3PL", ii).Value), 0)
                    pli.Parameters("ppl4").Value = IIf(.Columns("COL4PL").Visible = True, valor(.Item("COL4PL", ii).Value), 0)
                    pli.Parameters("ppl5").Value = IIf(.Columns("COL5PL").Visible = True, valor(.Item("COL5PL", ii).Value), 0)
                    pli.Parameters("ppl6").Value = IIf(.Columns("COL6PL").Visible = True, valor(.Item("COL6PL", ii).Value), 0)
                End With


                pli.ExecuteNonQuery()
                ' Read right after each orcitens insert, the generated chave is this insured
                ' person's key. The coverage item and observation item for the same row are linked
                ' through it.
                wn_codcoberturaitem = sc_codcoberturaitem.ExecuteScalar()

                'GRAVA COBERTURA ITEM
                If optCoberturaItem.Checked = True Then
                    If Trim(dbgCoberturasItem.Item("DESCRITEMCOBERTURA", ii).Value) <> "" Then
                        pcf.Parameters("pcodorc").Value = wn_codorc
                        pcf.Parameters("pcoditem").Value = wn_codcoberturaitem
                        pcf.Parameters("pcobertura").Value = Trim(dbgCoberturasItem.Item("DESCRITEMCOBERTURA", ii).Value)
                        pcf.ExecuteNonQuery()
                    End If
                End If

                'GRAVA OBSERVACAO ITEM

                If Trim(dbgObsItem.Item("DESCRITEMOBS", ii).Value) <> "" Then
                    pob2.Parameters("pcoditem").Value = wn_codcoberturaitem
                    pob2.Parameters("pcodorc").Value = wn_codorc
                    pob2.Parameters("pobs").Value = Trim(dbgObsItem.Item("DESCRITEMOBS", ii).Value)
                    pob2.ExecuteNonQuery()
                End If


            Next

            'GRAVA COBERTURAS ANTES DO TESTE DO OPCOBERTURAPADRAO PARA NÃO APAGAR AS COBERTURAS ITEM
            Dim jj As Integer

            'GRAVA COBERTURAS PADRAO
            If optCoberturaPadrao.Checked = True Then

                'SOMENTE PLANOS SELECIONADOS

                For k = 0 To dbgSel.RowCount - 1

                    'TEM QUE SABER EM QUAL COLUNA ESTA O PLANO POIS PODE-SE SELECIONAR OS PLANOS EM QUALQUER COLUNA
                    For jj = 0 To dbgCoberturas.RowCount - 1

                        ' Coverage grid rows line up with the rows of dsaux table coberturas, so
                        ' row jj supplies both the checkbox and the coverage code.
                        If dbgCoberturas.Item("CHKCOBERTURA", jj).Value = True Then

                            pcc.Parameters("pcodorc").Value = wn_codorc
                            pcc.Parameters("pcodproduto").Value = Val(dbgSel.Item("CODPROSEL", k).Value)
                            pcc.Parameters("pcodcobertura").Value = dsaux.Tables("coberturas").Rows(jj)("codigo")
                            ' Plan k's text sits in column k+2, after the grid's two leading
                            ' columns. For example, the second selected plan (k = 1) reads column
                            ' 3. An empty cell is saved as an empty string.
                            pcc.Parameters("pdescr").Value = IIf(dbgCoberturas.Item(k + 2, jj).Value = Nothing, "", dbgCoberturas.Item(k + 2, jj).Value)
                            pcc.Parameters("pseq").Value = k
                            pcc.ExecuteNonQuery()


                            ' The franchise grid has one leading column, so plan k reads column
                            ' k+1. A franchise is saved only for checked coverages and only when
                            ' its text is not blank.
                            If dbgFranquias.Item(k + 1, jj).Value = Nothing Then
                                wc_frase = ""
                            Else
                                wc_frase = dbgFranquias.Item(k + 1, jj).Value
                            End If

                            If Trim(wc_frase) <> "" Then

                                pfr.Parameters("pcodorc").Value = wn_codorc
                                pfr.Parameters("pcodproduto").Value = Val(dbgSel.Item("CODPROSEL", k).Value)
                                pfr.Parameters("pcodcobertura").Value = dsaux.Tables("coberturas").Rows(jj)("codigo")
                                pfr.Parameters("pdescr").Value = wc_frase
                                pfr.Parameters("pseq").Value = k
                                pfr.ExecuteNonQuery()

                            End If

                        End If

                    Next
                Next
            End If


            'GRAVA CLAUSULAS
            For k = 0 To dbgSel.RowCount - 1

                For jj = 0 To dbgClausulas.RowCount - 1

                    ' Clauses follow the same pattern: each checked clause row jj yields one
                    ' orcclausulas row per selected plan, with the text from column k+2.
                    If dbgClausulas.Item("CHKCLAUSULA", jj).Value = True Then

                        pcl.Parameters("pcodorc").Value = wn_codorc
                        pcl.Parameters("pcodproduto").Value = Val(dbgSel.Item("CODPROSEL", k).Value)
                        pcl.Parameters("pcodclausula").Value = dsaux.Tables("clausulas").Rows(jj)("codigo")
                        pcl.Parameters("pdescr").Value = IIf(dbgClausulas.Item(k + 2, jj).Value = Nothing, "", dbgClausulas.Item(k + 2, jj).Value)
                        pcl.Parameters("pseq").Value = k
                        pcl.ExecuteNonQuery()

                    End If
                Next
            Next

            'GRAVA FORMAS DE PAGAMENTO
            For k = 0 To dbgSel.RowCount - 1
                For jj = 0 To dbgFormas.RowCount - 1
                    ' Each checked payment form yields one orcpagto row per selected plan, and its
                    ' code comes from the formas table row with the same index.
                    If dbgFormas.Item("CHKFORMA", jj).Value = True Then
                        ps.Parameters("pcodorc").Value = wn_codorc
                        ps.Parameters("pcodproduto").Value = Val(dbgSel.Item("CODPROSEL", k).Value)
                        ps.Parameters("pcodformapag").Value = dsaux.Tables("formas").Rows(jj)("codigo")

                        'neste evento obtem-se apenas o tipo de parcela usada para gravar nos registros que passarem por ele
                        'se parcela unica ou demais ...no num control colocamos o valor das parcelas demais
                        If dbgSel.Item("TIPOPARCELAUSADO", k).Value = "N" Then
                            ' For installment type N the whole cell is one value, and valordemais
                            ' is stored as 0.
                            ps.Parameters("pvalor").Value = valor(dbgFormas.Item(k + 2, jj).Value)
                            ps.Parameters("pvalordemais").Value = 0
                            ps.Parameters("ptipoparcela").Value = "N"
                        Else
                            ' For any other installment type a blank cell stores 0 in both
                            ' amounts.
                            If Trim(dbgFormas.Item(k + 2, jj).Value) = "" Then
                                ps.Parameters("pvalor").Value = 0
                                ps.Parameters("pvalordemais").Value = 0
                            Else
                                ' A non-blank cell is split by primeiro_Valor and segundo_Valor
                                ' into the first-installment value and the value of the remaining
                                ' installments. The row is then marked D.
                                ps.Parameters("pvalor").Value = valor(primeiro_Valor(dbgFormas.Item(k + 2, jj).Value))
                                ps.Parameters("pvalordemais").Value = valor(segundo_Valor(dbgFormas.Item(k + 2, jj).Value))
                            End If
                            ps.Parameters("ptipoparcela").Value = "D"
                        End If

                        ps.Parameters("pseq").Value = k
                        ps.ExecuteNonQuery()
                    End If
                Next
            Next

            'GRAVA PREMIOS

            For k = 0 To dbgSel.RowCount - 1
                'SOMENTE GRAVA PREMIOS ANTERIORES(TIPO PARCELA "N")
                If dbgSel.Item("TIPOPARCELAUSADO", k).Value = "N" Then
                    ppr.Parameters("pcodorc").Value = wn_codorc
                    ppr.Parameters("pseq").Value = k
                    ' The same payment option applies to every plan saved in this loop.
                    ppr.Parameters("ptipo").Value = IIf(optCalcAvista.Checked = True, 1, 2)
                    ppr.Parameters("ppl").Value = valor(dbgSel.Item("VALORCALCULO", k).Value)
                    ppr.Parameters("pca").Value = valor(dbgSel.Item("VALORCA", k).Value)
                    ppr.ExecuteNonQuery()

                End If
            Next

            'GRAVA OBSERVACOES
            For ii = 0 To dbgObs.RowCount - 1
                ' dbgObs rows line up with the rows of dsaux table obs, and only checked rows
                ' produce an orcobs link.
                If dbgObs.Item("CHKOBS", ii).Value = True Then

                    pob1.Parameters("pcodorc").Value = wn_codorc
                    pob1.Parameters("pcodobs").Value = dsaux.Tables("obs").Rows(ii)("codobs")
                    pob1.ExecuteNonQuery()

                End If
            Next


            ' All writes become permanent together here.
            pt.Commit()
            cn.Close()
            ' wl_confirma and wc_nomeclientealtera are set only after a successful commit, as a
            ' record of the save and the trimmed client name.
            wl_confirma = True
            wc_nomeclientealtera = Trim(txtCliente.Text)
            ' Disposing the form closes it once the quote is saved.
            Me.Dispose()

        Catch eX As Exception

            ' The rollback also undoes the orcamento insert of a new quote. wl_existe is still
            ' False, so saving again inserts a new row and reads a new key.
            pt.Rollback()
            If cn.State = ConnectionState.Open Then
                cn.Close()
            End If
            ' The error is reported through the Err object's description, exception text and
            ' number, and the form stays open with its data intact.
            mensagem_erro2(Err.Description, Err.GetException.ToString, Err.Number)

        End Try

    End Sub

End Class
