' Saves the quote shown on this form to the database as one OleDb transaction. After field
' validation it builds a parameterised insert or update for the orcamento header, chosen by
' wl_existe, and prepares one command for each child table. For a new quote it reads the generated
' key and writes a history row. For an existing quote it first deletes every child row, so the
' children are rewritten in full from the grids. Items, per-item coverages and notes, per-product
' coverages, deductibles, clauses, payment forms, premiums and checked observations are then
' inserted, and the transaction either commits and the form disposes itself, or rolls back and an
' error is shown.
Partial Public Class frmOrcamentoRE
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns without touching the database when consiste_campos reports False. All commands are
    ''' built and the header values are copied from the controls before the connection opens, so the
    ''' transaction stays open only while the statements execute.
    ''' </summary>
    Private Sub cmdSalvar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSalvar.Click
        ' Each variable holds one table statement. cmd1 and cmd16 both read @@IDENTITY: cmd1 for
        ' the new quote key and cmd16 for each new item key.
        Dim cmd, cmd1, cmd2, cmd3, cmd4, cmd5, cmd6, cmd7, cmd8, cmd91, cmd9, cmd10, cmd11, cmd12, cmd13, cmd14, cmd15, cmd16, cmd17, cmd18, cmd19, cmdapo As OleDb.OleDbCommand

        Dim tran As OleDb.OleDbTransaction

        ' Holds the deductible text of the current dbgFranquias cell inside the coverage loop.
        Dim wc_texto As String = ""


        If consiste_campos() = False Then
            Exit Sub
        End If

        ' OleDb binds parameters by position, not by name. The header parameters therefore have to
        ' stay in the same order as the placeholders in both the insert and the update text, and
        ' any added or removed column must change both SQL strings.
        cmd = New OleDb.OleDbCommand

        cmd.Connection = cn
        cmd.Parameters.Add("pdataorc", OleDb.OleDbType.Date)
        cmd.Parameters.Add("pcodramo", OleDb.OleDbType.Integer)
        cmd.Parameters.Add("pcodprodutor", OleDb.OleDbType.Integer)
        cmd.Parameters.Add("pcodcanal", OleDb.OleDbType.Integer)
        cmd.Parameters.Add("pcodstatus", OleDb.OleDbType.Integer)
        cmd.Parameters.Add("ppessoa", OleDb.OleDbType.VarChar)
        cmd.Parameters.Add("pcliente", OleDb.OleDbType.VarChar)
        cmd.Parameters.Add("presponsavel", OleDb.OleDbType.VarChar)
        cmd.Parameters.Add("pdepto", OleDb.OleDbType.VarChar)
        cmd.Parameters.Add("pchktrato", OleDb.OleDbType.Integer)
        cmd.Parameters.Add("pcodtrato", OleDb.OleDbType.VarChar)
        cmd.Parameters.Add("pfone", OleDb.OleDbType.VarChar)
        cmd.Parameters.Add("pfax", OleDb.OleDbType.VarChar)
        cmd.Parameters.Add("pemail", OleDb.OleDbType.VarChar)
        cmd.Parameters.Add("pobs", OleDb.OleDbType.VarChar)
        cmd.Parameters.Add("pexibefranquia", OleDb.OleDbType.Integer)
        cmd.Parameters.Add("pexibepremios", OleDb.OleDbType.Integer)
        cmd.Parameters.Add("pvencimento", OleDb.OleDbType.VarChar)
        cmd.Parameters.Add("pseguronovo", OleDb.OleDbType.Integer)
        cmd.Parameters.Add("pobsfinal", OleDb.OleDbType.LongVarChar)
        cmd.Parameters.Add("ptipocobertura", OleDb.OleDbType.Integer)
        cmd.Parameters.Add("precomendar", OleDb.OleDbType.Integer)


        ' The produtor, canal and status codes are looked up in dsaux by each combo's
        ' SelectedIndex. This relies on each combo listing its table's rows in the same order.
        cmd.Parameters("pdataorc").Value = wd_dataorcamento
        cmd.Parameters("pcodramo").Value = stRamo.CODIGO
        cmd.Parameters("pcodprodutor").Value = dsaux.Tables("produtor").Rows(cmbProdutor.SelectedIndex).Item("codigo")
        cmd.Parameters("pcodcanal").Value = dsaux.Tables("canal").Rows(cmbCanal.SelectedIndex).Item("codigo")
        cmd.Parameters("pcodstatus").Value = dsaux.Tables("status").Rows(cmbStatus.SelectedIndex).Item("codigo")
        ' pessoa is stored as F when optPF is checked and as J otherwise.
        cmd.Parameters("ppessoa").Value = IIf(optPF.Checked = True, "F", "J")
        cmd.Parameters("pcliente").Value = Trim(txtCliente.Text)
        cmd.Parameters("presponsavel").Value = Trim(txtResponsavel.Text)
        cmd.Parameters("pdepto").Value = Trim(txtDepartamento.Text)
        cmd.Parameters("pchktrato").Value = IIf(chkTrato.Checked = True, 1, 0)
        ' When chkTrato is checked, codtrato is stored as 0 and cmbTrato is not read. When it is
        ' unchecked, the code comes from the trato table row at cmbTrato's index.
        cmd.Parameters("pcodtrato").Value = If(chkTrato.Checked = True, 0, dsaux.Tables("trato").Rows(cmbTrato.SelectedIndex).Item("codigo"))
        cmd.Parameters("pfone").Value = Trim(txtFone.Text)
        cmd.Parameters("pfax").Value = Trim(txtFAX.Text)
        cmd.Parameters("pemail").Value = Trim(txtEmail.Text)
        cmd.Parameters("pobs").Value = Trim(txtObs.Text)
        cmd.Parameters("pexibefranquia").Value = IIf(chkExibeFranquia.Checked = True, 1, 0)
        cmd.Parameters("pexibepremios").Value = IIf(chkExibePL.Checked = True, 1, 0)
        ' The due date is stored, formatted by formatdate, only when cmbTipo is at index 0; other
        ' types store an empty string. The same index is saved as seguronovo, so index 0 saves 0
        ' with a date and index 1 saves 1 with no date.
        cmd.Parameters("pvencimento").Value = IIf(cmbTipo.SelectedIndex = 0, formatdate(dteVencimento.DateTime), "")
        cmd.Parameters("pseguronovo").Value = cmbTipo.SelectedIndex
        cmd.Parameters("pobsfinal").Value = Trim(txtObservacao.Text)
        ' tipocobertura is 1 for standard coverage and 2 otherwise. The same option decides later
        ' whether per-product or per-item coverages are written.
        cmd.Parameters("ptipocobertura").Value = IIf(optCoberturaPadrao.Checked = True, 1, 2)

        Dim wi_item As Integer
        'Recomendar
        Dim wc_produto As Byte = 0
        ' recomendar stores the 1-based position of the first dbgSel row whose RECOMENDAR cell is
        ' True, or 0 when none is. For example, rows 0 and 2 checked gives 1. wc_produto is a Byte
        ' and is reused later as the product loop counter, so the product count must fit in a
        ' Byte.
        For wi_item = 0 To dbgSel.RowCount - 1
            If dbgSel.Item("RECOMENDAR", wi_item).Value = True Then
                wc_produto = 1 + wi_item
                Exit For
            End If
        Next
        cmd.Parameters("precomendar").Value = wc_produto

        ' A new quote inserts the header. An existing one is updated by wn_codorc, and pcodorc is
        ' added last so that its position, after the 22 header parameters, matches the where
        ' clause at the end of the update text.
        If wl_existe = False Then
            cmd.CommandText = "insert into orcamento (dataorc,codramo,codprodutor,codcanal,codstatus,pessoa,cliente,responsavel,depto,chktrato,codtrato,fone,fax,email,obs,exibefranquia,exibepremios,vencimento,seguronovo,obsfinal,tipocobertura,recomendar) values (@pdataorc,@pcodramo,@pcodprodutor,@pcodcanal,@pcodstatus,@ppessoa,@pcliente,@presponsavel,@pdepto,@pchktrato,@pcodtrato,@pfone,@pfax,@pemail,@pobs,@pexibefranquia,@pexibepremios,@pvencimento,@pseguronovo,@pobsfinal,@ptipocobertura,@precomendar)"
        Else
            cmd.CommandText = "update orcamento set dataorc=@pdataorc,codramo=@pcodramo,codprodutor=@pcodprodutor,codcanal=@pcodcanal,codstatus=@pcodstatus,pessoa=@ppessoa,cliente=@pcliente,responsavel=@presponsavel,depto=@pdepto,chktrato=@pchktrato,codtrato=@pcodtrato,fone=@pfone,fax=@pfax,email=@pemail,obs=@pobs,exibefranquia=@pexibefranquia,exibepremios=@pexibepremios,vencimento=@pvencimento,seguronovo=@pseguronovo,obsfinal=@pobsfinal,tipocobertura=@ptipocobertura,recomendar=@precomendar where codorc=@pcodorc"
            cmd.Parameters.Add("pcodorc", OleDb.OleDbType.Integer)
            cmd.Parameters("pcodorc").Value = wn_codorc
        End If


        cmd1 = New OleDb.OleDbCommand
        cmd1.Connection = cn
        ' Runs after the insert inside the same transaction. The codorc that insert generated is
        ' the new quote's key.
        cmd1.CommandText = "select @@IDENTITY"

        'gerar histórico
        cmd13 = New OleDb.OleDbCommand
        cmd13.Connection = cn
        ' The history row records Today, the time from hora_atual() and tipo 1. Its pcodorc is set
        ' only after the new key has been read, because that key does not exist yet.
        cmd13.CommandText = "insert into historicoarq (codorc,data,hora,tipo) values (@pcodorc,@pdata,@phora,@ptipo)"
        cmd13.Parameters.Add("pcodorc", OleDb.OleDbType.Integer)
        cmd13.Parameters.Add("pdata", OleDb.OleDbType.Date)
        cmd13.Parameters.Add("phora", OleDb.OleDbType.VarChar)
        cmd13.Parameters.Add("ptipo", OleDb.OleDbType.Integer)

        cmd13.Parameters("pdata").Value = Today
        cmd13.Parameters("phora").Value = hora_atual()
        cmd13.Parameters("ptipo").Value = 1

        ' cmd2 to cmd6, cmd10 to cmd12 and cmd14 clear all child tables of the quote. Their
        ' pcodorc is bound now from wn_codorc, which works because they run only in the update
        ' branch, where wn_codorc already holds the existing key.
        cmd2 = New OleDb.OleDbCommand
        cmd2.Connection = cn
        cmd2.CommandText = "delete from orcitens where codorc=@pcodorc"
        cmd2.Parameters.Add("pcodorc", OleDb.OleDbType.Integer)
        cmd2.Parameters("pcodorc").Value = wn_codorc

        cmd3 = New OleDb.OleDbCommand
        cmd3.Connection = cn
        cmd3.CommandText = "delete from orccoberturas where codorc=@pcodorc"
        cmd3.Parameters.Add("pcodorc", OleDb.OleDbType.Integer)
        cmd3.Parameters("pcodorc").Value = wn_codorc

        cmd4 = New OleDb.OleDbCommand
        cmd4.Connection = cn
        cmd4.CommandText = "delete from coberturasitem where codorc=@pcodorc"
        cmd4.Parameters.Add("pcodorc", OleDb.OleDbType.Integer)
        cmd4.Parameters("pcodorc").Value = wn_codorc

        cmd5 = New OleDb.OleDbCommand
        cmd5.Connection = cn
        cmd5.CommandText = "delete from orcpagto where codorc=@pcodorc"
        cmd5.Parameters.Add("pcodorc", OleDb.OleDbType.Integer)
        cmd5.Parameters("pcodorc").Value = wn_codorc

        cmd6 = New OleDb.OleDbCommand
        cmd6.Connection = cn
        cmd6.CommandText = "delete from orcclausulas where codorc=@pcodorc"
        cmd6.Parameters.Add("pcodorc", OleDb.OleDbType.Integer)
        cmd6.Parameters("pcodorc").Value = wn_codorc

        cmd10 = New OleDb.OleDbCommand
        cmd10.Connection = cn
        cmd10.CommandText = "delete from orcfranqre where codorc=@pcodorc"
        cmd10.Parameters.Add("pcodorc", OleDb.OleDbType.Integer)
        cmd10.Parameters("pcodorc").Value = wn_codorc

        cmd11 = New OleDb.OleDbCommand
        cmd11.Connection = cn
        cmd11.CommandText = "delete from orcobs where codorc=@pcodorc"
        cmd11.Parameters.Add("pcodorc", OleDb.OleDbType.Integer)
        cmd11.Parameters("pcodorc").Value = wn_codorc

        cmd12 = New OleDb.OleDbCommand
        cmd12.Connection = cn
        cmd12.CommandText = "delete from obsitem where codorc=@pcodorc"
        cmd12.Parameters.Add("pcodorc", OleDb.OleDbType.Integer)
        cmd12.Parameters("pcodorc").Value = wn_codorc

        cmd14 = New OleDb.OleDbCommand
        cmd14.Connection = cn
        cmd14.Parameters.Add("pcodorc", OleDb.OleDbType.Integer)
        cmd14.Parameters("pcodorc").Value = wn_codorc

        cmd14.CommandText = "delete from premios where codorc=@pcodorc"

        cmd15 = New OleDb.OleDbCommand
        cmd15.Connection = cn
        ' Inserts one row per item into orcitens. The six pl values are sent as VarChar from the
        ' results of valor().
        cmd15.CommandText = "insert into orcitens (codorc,descr,item,pl1,pl2,pl3,pl4,pl5,pl6) values (@pcodorc,@pdescr,@pitem,@ppl1,@ppl2,@ppl3,@ppl4,@ppl5,@ppl6)"
        cmd15.Parameters.Add("pcodorc", OleDb.OleDbType.Integer)
        cmd15.Parameters.Add("pdescr", OleDb.OleDbType.VarChar)
        cmd15.Parameters.Add("pitem", OleDb.OleDbType.VarChar)
        cmd15.Parameters.Add("ppl1", OleDb.OleDbType.VarChar)
        cmd15.Parameters.Add("ppl2", OleDb.OleDbType.VarChar)
        cmd15.Parameters.Add("ppl3", OleDb.OleDbType.VarChar)
        cmd15.Parameters.Add("ppl4", OleDb.OleDbType.VarChar)
        cmd15.Parameters.Add("ppl5", OleDb.OleDbType.VarChar)
        cmd15.Parameters.Add("ppl6", OleDb.OleDbType.VarChar)

        cmd16 = New OleDb.OleDbCommand
        cmd16.Connection = cn
        ' Must run immediately after each cmd15 insert inside the transaction, so that the key it
        ' returns belongs to the item just written.
        cmd16.CommandText = "select @@IDENTITY"

        cmd17 = New OleDb.OleDbCommand
        cmd17.Connection = cn
        cmd17.CommandText = "insert into orccoberturas (codorc,codproduto,codcobertura,descr,seq) values (@pcodorc,@pcodproduto,@pcodcobertura,@pdescr,@pseq)"
        cmd17.Parameters.Add("pcodorc", OleDb.OleDbType.Integer)
        cmd17.Parameters.Add("pcodproduto", OleDb.OleDbType.Integer)
        cmd17.Parameters.Add("pcodcobertura", OleDb.OleDbType.Integer)
        cmd17.Parameters.Add("pdescr", OleDb.OleDbType.VarChar)
        cmd17.Parameters.Add("pseq", OleDb.OleDbType.Integer)

        cmd18 = New OleDb.OleDbCommand
        cmd18.Connection = cn
        ' Links a per-item coverage text to the item key through coditem. It is used only when
        ' coverage by item is selected.
        cmd18.CommandText = "insert into coberturasitem (codorc,coditem,cobertura) values (@pcodorc,@pcoditem,@pcobertura)"
        cmd18.Parameters.Add("pcodorc", OleDb.OleDbType.Integer)
        cmd18.Parameters.Add("pcoditem", OleDb.OleDbType.Integer)
        cmd18.Parameters.Add("pcobertura", OleDb.OleDbType.VarChar)

        cmd91 = New OleDb.OleDbCommand
        cmd91.Connection = cn
        ' Stores deductible text per product and coverage, in the same column layout as
        ' orccoberturas.
        cmd91.CommandText = "insert into orcfranqre (codorc,codproduto,codcobertura,descr,seq) values (@pcodorc,@pcodproduto,@pcodcobertura,@pdescr,@pseq)"
        cmd91.Parameters.Add("pcodorc", OleDb.OleDbType.Integer)
        cmd91.Parameters.Add("pcodproduto", OleDb.OleDbType.Integer)
        cmd91.Parameters.Add("pcodcobertura", OleDb.OleDbType.Integer)
        cmd91.Parameters.Add("pdescr", OleDb.OleDbType.VarChar)
        cmd91.Parameters.Add("pseq", OleDb.OleDbType.Integer)

        cmd9 = New OleDb.OleDbCommand
        cmd9.Connection = cn
        cmd9.CommandText = "insert into orcclausulas (codorc,codproduto,codclausula,descr,seq) values (@pcodorc,@pcodproduto,@pcodclausula,@pdescr,@pseq)"
        cmd9.Parameters.Add("pcodorc", OleDb.OleDbType.Integer)
        cmd9.Parameters.Add("pcodproduto", OleDb.OleDbType.Integer)
        cmd9.Parameters.Add("pcodclausula", OleDb.OleDbType.Integer)
        cmd9.Parameters.Add("pdescr", OleDb.OleDbType.VarChar)
        cmd9.Parameters.Add("pseq", OleDb.OleDbType.Integer)


        cmd7 = New OleDb.OleDbCommand
        cmd7.Connection = cn
        ' valor and valordemais are sent as VarChar. tipoparcela records whether the grid cell
        ' held one amount (N) or two (D).
        cmd7.CommandText = "insert into orcpagto (codorc,codproduto,codformapag,valor,valordemais,tipoparcela,seq) values (@pcodorc,@pcodproduto,@pcodformapag,@pvalor,@pvalordemais,@ptipoparcela,@pseq)"
        cmd7.Parameters.Add("pcodorc", OleDb.OleDbType.Integer)
        cmd7.Parameters.Add("pcodproduto", OleDb.OleDbType.Integer)
        cmd7.Parameters.Add("pcodformapag", OleDb.OleDbType.Integer)
        cmd7.Parameters.Add("pvalor", OleDb.OleDbType.VarChar)
        cmd7.Parameters.Add("pvalordemais", OleDb.OleDbType.VarChar)
        cmd7.Parameters.Add("ptipoparcela", OleDb.OleDbType.VarChar)
        cmd7.Parameters.Add("pseq", OleDb.OleDbType.Integer)


        cmd19 = New OleDb.OleDbCommand
        cmd19.Connection = cn
        ' Writes one premium row per product that uses single-amount installments. seq is the
        ' product's dbgSel row.
        cmd19.CommandText = "insert into premios (codorc,seq,tipo,pl,ca) values (@pcodorc,@pseq,@ptipo,@ppl,@pca)"
        cmd19.Parameters.Add("pcodorc", OleDb.OleDbType.Integer)
        cmd19.Parameters.Add("pseq", OleDb.OleDbType.Integer)
        cmd19.Parameters.Add("ptipo", OleDb.OleDbType.Integer)
        cmd19.Parameters.Add("ppl", OleDb.OleDbType.VarChar)
        cmd19.Parameters.Add("pca", OleDb.OleDbType.VarChar)



        cmd8 = New OleDb.OleDbCommand
        cmd8.Connection = cn
        cmd8.CommandText = "insert into orcobs (codorc,codobs) values (@pcodorc,@pcodobs)"
        cmd8.Parameters.Add("pcodorc", OleDb.OleDbType.Integer)
        cmd8.Parameters.Add("pcodobs", OleDb.OleDbType.Integer)

        cmdapo = New OleDb.OleDbCommand
        cmdapo.Connection = cn
        ' Writes per-item notes under the item key, like coberturasitem.
        cmdapo.CommandText = "insert into obsitem (coditem,codorc,obs) values (@pcoditem,@pcodorc,@pobs)"
        cmdapo.Parameters.Add("pcoditem", OleDb.OleDbType.Integer)
        cmdapo.Parameters.Add("pcodorc", OleDb.OleDbType.Integer)
        cmdapo.Parameters.Add("pobs", OleDb.OleDbType.VarChar)

        ' BeginTransaction needs an open connection. The connection then stays open until the
        ' commit or the rollback.
        cn.Open()
        tran = cn.BeginTransaction

        ' Every command is enlisted, because OleDb refuses to execute a command on a connection
        ' with a pending local transaction unless the command carries that transaction.
        cmd.Transaction = tran
        cmd1.Transaction = tran
        cmd13.Transaction = tran
        cmd2.Transaction = tran
        cmd3.Transaction = tran
        cmd4.Transaction = tran
        cmd5.Transaction = tran
        cmd6.Transaction = tran
        cmd10.Transaction = tran
        cmd11.Transaction = tran
        cmd12.Transaction = tran
        cmd14.Transaction = tran
        cmd15.Transaction = tran
        cmd16.Transaction = tran
        cmd17.Transaction = tran
        cmd18.Transaction = tran
        cmd91.Transaction = tran
        cmd9.Transaction = tran
        cmd7.Transaction = tran
        cmd19.Transaction = tran
        cmd8.Transaction = tran
        cmdapo.Transaction = tran

        Try

            'orçamento
            cmd.ExecuteNonQuery()

            If wl_existe = False Then
                ' The identity returned after the header insert becomes wn_codorc. Every child
                ' insert below reads wn_codorc, so a new quote's children go under the new key.
                wn_codorc = cmd1.ExecuteScalar
                'histórico
                cmd13.Parameters("pcodorc").Value = wn_codorc
                cmd13.ExecuteNonQuery()
            Else
                'exclusoes
                cmd2.ExecuteNonQuery()
                ' Deleting all child rows before reinserting them means rows removed from the
                ' grids disappear from the database. No previous child key is reused.
                cmd3.ExecuteNonQuery()
                cmd4.ExecuteNonQuery()
                cmd5.ExecuteNonQuery()
                cmd6.ExecuteNonQuery()
                cmd10.ExecuteNonQuery()
                cmd11.ExecuteNonQuery()
                cmd12.ExecuteNonQuery()
                cmd14.ExecuteNonQuery()
            End If


            ' Key of the orcitens row just inserted, used as coditem by the per-item coverage and
            ' note rows.
            Dim wc_chave As Integer


            ' dbgBens drives the item loop, and row wi_item is also read from dbgPL,
            ' dbgCoberturasItem and dbgObsItem. Those grids must have at least as many rows, in
            ' the same item order.
            For wi_item = 0 To dbgBens.RowCount - 1
                With dbgBens
                    cmd15.Parameters("pcodorc").Value = wn_codorc
                    cmd15.Parameters("pdescr").Value = .Item("DESCRICAO", wi_item).Value
                    cmd15.Parameters("pitem").Value = .Item("ITEM", wi_item).Value
                End With

                With dbgPL
                    ' A hidden PL column stores 0 instead of its cell. For example, with only
                    ' COL1PL and COL2PL visible, pl3 to pl6 are saved as 0 whatever the cells
                    ' hold.
                    cmd15.Parameters("ppl1").Value = IIf(.Columns("COL1PL").Visible = True, valor(.Item("COL1PL", wi_item).Value), 0)
                    cmd15.Parameters("ppl2").Value = IIf(.Columns("COL2PL").Visible = True, valor(.Item("COL2PL", wi_item).Value), 0)
                    cmd15.Parameters("ppl3").Value = IIf(.Columns("COL3PL").Visible = True, valor(.Item("COL3PL", wi_item).Value), 0)
                    cmd15.Parameters("ppl4").Value = IIf(.Columns("COL4PL").Visible = True, valor(.Item("COL4PL", wi_item).Value), 0)
                    cmd15.Parameters("ppl5").Value = IIf(.Columns("COL5PL").Visible = True, valor(.Item("COL5PL", wi_item).Value), 0)
                    cmd15.Parameters("ppl6").Value = IIf(.Columns("COL6PL").Visible = True, valor(.Item("COL6PL", wi_item).Value), 0)
                End With

                cmd15.ExecuteNonQuery()

                ' Reads the new item key right after its insert, before any other insert can
                ' change @@IDENTITY.
                wc_chave = cmd16.ExecuteScalar

                'coberturas por item
                If optCoberturaItem.Checked = True Then

                    ' A per-item coverage is written only in coverage-by-item mode and only when
                    ' the trimmed cell text is not empty. Blank text leaves the item without a
                    ' coberturasitem row.
                    If Trim(dbgCoberturasItem.Item("DESCRITEMCOBERTURA", wi_item).Value) <> "" Then 'se nao estiver marcada para tirar
                        cmd18.Parameters("pcodorc").Value = wn_codorc
                        cmd18.Parameters("pcoditem").Value = wc_chave
                        cmd18.Parameters("pcobertura").Value = Trim(dbgCoberturasItem.Item("DESCRITEMCOBERTURA", wi_item).Value)
                        cmd18.ExecuteNonQuery()
                    End If

                End If

                'observacao do item
                If Trim(dbgObsItem.Item("DESCRITEMOBS", wi_item).Value) <> "" Then 'se nao estiver marcada para tirar
                    ' Item notes are saved in either coverage mode, and blank text is skipped in
                    ' the same way.
                    cmdapo.Parameters("pcoditem").Value = wc_chave
                    cmdapo.Parameters("pcodorc").Value = wn_codorc
                    cmdapo.Parameters("pobs").Value = Trim(dbgObsItem.Item("DESCRITEMOBS", wi_item).Value)
                    cmdapo.ExecuteNonQuery()
                End If


            Next

            With dbgSel
                ' The outer loop walks products (dbgSel rows) and the inner loop walks coverage
                ' rows. The product code comes from CODPROSEL through Val, so non-numeric text
                ' saves 0. seq is the product's 0-based row, and it ties together that product's
                ' coverage, deductible, clause, payment and premium rows.
                For wc_produto = 0 To dbgSel.RowCount - 1
                    With dbgCoberturas
                        For wi_item = 0 To dbgCoberturas.RowCount - 1
                            ' Coverage rows are written only in standard mode and only for rows
                            ' with CHKCOBERTURA True. The description comes from column wc_produto
                            ' + 2, so product 0 reads column 2 and product 1 reads column 3. An
                            ' empty cell (Nothing) is saved as an empty string.
                            If optCoberturaPadrao.Checked = True Then
                                If .Item("CHKCOBERTURA", wi_item).Value = True Then
                                    cmd17.Parameters("pcodorc").Value = wn_codorc
                                    cmd17.Parameters("pcodproduto").Value = Val(dbgSel.Item("CODPROSEL", wc_produto).Value)
                                    ' The coverage code is taken from the dsaux coberturas row
                                    ' with the same index as the grid row, so the grid must keep
                                    ' that table's order.
                                    cmd17.Parameters("pcodcobertura").Value = dsaux.Tables("coberturas").Rows(wi_item).Item("codigo")


                                    cmd17.Parameters("pdescr").Value = IIf(dbgCoberturas.Item(wc_produto + 2, wi_item).Value = Nothing, "", dbgCoberturas.Item(wc_produto + 2, wi_item).Value)


                                    cmd17.Parameters("pseq").Value = wc_produto
                                    cmd17.ExecuteNonQuery()
                                End If
                            End If

                            'FRANQUIAS
                            If dbgFranquias.Item(wc_produto + 1, wi_item).Value = Nothing Then
                                wc_texto = ""
                            Else
                                wc_texto = dbgFranquias.Item(wc_produto + 1, wi_item).Value
                            End If
                            ' Deductibles are read from column wc_produto + 1 of dbgFranquias, for
                            ' every dbgCoberturas row, whether checked or not and in either
                            ' coverage mode. dbgFranquias therefore needs rows aligned with
                            ' dbgCoberturas. Text that is Nothing, empty or only spaces inserts
                            ' nothing.
                            If Trim(wc_texto) <> "" Then
                                cmd91.Parameters("pcodorc").Value = wn_codorc
                                cmd91.Parameters("pcodproduto").Value = Val(dbgSel.Item("CODPROSEL", wc_produto).Value)
                                cmd91.Parameters("pcodcobertura").Value = dsaux.Tables("coberturas").Rows(wi_item).Item("codigo")
                                cmd91.Parameters("pdescr").Value = wc_texto
                                cmd91.Parameters("pseq").Value = wc_produto
                                cmd91.ExecuteNonQuery()
                            End If
                        Next
                    End With
                Next


                'clausulas
                For wc_produto = 0 To dbgSel.RowCount - 1
                    ' Clauses are saved per product for each row with CHKCLAUSULA True, so a
                    ' clause checked once is written once for every selected product.
                    With dbgClausulas
                        For wi_item = 0 To dbgClausulas.RowCount - 1

                            ' Clause text is taken from the product's column, with the same
                            ' Nothing-to-empty conversion used for coverages.
                            If dbgClausulas.Item("CHKCLAUSULA", wi_item).Value = True Then
                                cmd9.Parameters("pcodorc").Value = wn_codorc
                                cmd9.Parameters("pcodproduto").Value = Val(dbgSel.Item("CODPROSEL", wc_produto).Value)
                                ' The clause code is taken from the dsaux clausulas row with the
                                ' same index as the grid row.
                                cmd9.Parameters("pcodclausula").Value = dsaux.Tables("clausulas").Rows(wi_item).Item("codigo")
                                cmd9.Parameters("pdescr").Value = IIf(dbgClausulas.Item(wc_produto + 2, wi_item).Value = Nothing, "", dbgClausulas.Item(wc_produto + 2, wi_item).Value)
                                cmd9.Parameters("pseq").Value = wc_produto
                                cmd9.ExecuteNonQuery()
                            End If

                        Next
                    End With
                Next


                'forma de Pagamento
                For wc_produto = 0 To dbgSel.RowCount - 1
                    With dbgFormas
                        For wi_item = 0 To dbgFormas.RowCount - 1
                            ' Only checked payment forms are saved, once per product. The form
                            ' code comes from the dsaux formas row at the same index.
                            If dbgFormas.Item("CHKFORMA", wi_item).Value = True Then
                                cmd7.Parameters("pcodorc").Value = wn_codorc
                                cmd7.Parameters("pcodproduto").Value = Val(dbgSel.Item("CODPROSEL", wc_produto).Value)
                                cmd7.Parameters("pcodformapag").Value = dsaux.Tables("formas").Rows(wi_item).Item("codigo")
                                ' For a product marked N, the cell holds one amount, valordemais
                                ' is 0 and tipoparcela is N. Otherwise the cell text is split into
                                ' valor and valordemais by primeiro_Valor and segundo_Valor, and
                                ' tipoparcela is D.
                                If dbgSel.Item("TIPOPARCELAUSADO", wc_produto).Value = "N" Then
                                    cmd7.Parameters("pvalor").Value = valor(dbgFormas.Item(wc_produto + 2, wi_item).Value)
                                    cmd7.Parameters("pvalordemais").Value = 0

                                    cmd7.Parameters("ptipoparcela").Value = "N"
                                Else
                                    ' A blank cell on a two-amount product stores 0 and 0 without
                                    ' calling the split functions.
                                    If Trim(dbgFormas.Item(wc_produto + 2, wi_item).Value) = "" Then
                                        cmd7.Parameters("pvalor").Value = 0
                                        cmd7.Parameters("pvalordemais").Value = 0
                                    Else
                                        cmd7.Parameters("pvalor").Value = valor(primeiro_Valor(dbgFormas.Item(wc_produto + 2, wi_item).Value))
                                        cmd7.Parameters("pvalordemais").Value = valor(segundo_Valor(dbgFormas.Item(wc_produto + 2, wi_item).Value))
                                    End If

                                    cmd7.Parameters("ptipoparcela").Value = "D"
                                End If
                                cmd7.Parameters("pseq").Value = wc_produto
                                cmd7.ExecuteNonQuery()
                            End If

                        Next
                    End With
                Next

                'premios
                For wc_produto = 0 To dbgSel.RowCount - 1
                    ' Premium rows are written only for products marked N. tipo is 1 when
                    ' optCalcAvista is checked and 2 otherwise, and pl and ca come from
                    ' VALORCALCULO and VALORCA through valor().
                    If dbgSel.Item("TIPOPARCELAUSADO", wc_produto).Value = "N" Then
                        cmd19.Parameters("pcodorc").Value = wn_codorc
                        cmd19.Parameters("pseq").Value = wc_produto
                        cmd19.Parameters("ptipo").Value = IIf(optCalcAvista.Checked = True, 1, 2)
                        cmd19.Parameters("ppl").Value = valor(dbgSel.Item("VALORCALCULO", wc_produto).Value)
                        cmd19.Parameters("pca").Value = valor(dbgSel.Item("VALORCA", wc_produto).Value)
                        cmd19.ExecuteNonQuery()
                    End If
                Next

                'OBSERVACOES
                With dbgObs
                    ' Each checked observation stores the codobs from the dsaux obs row with the
                    ' same index. Observations belong to the quote, not to a product.
                    For wi_item = 0 To dbgObs.RowCount - 1
                        If dbgObs.Item("CHKOBS", wi_item).Value = True Then
                            cmd8.Parameters("pcodorc").Value = wn_codorc
                            cmd8.Parameters("pcodobs").Value = dsaux.Tables("obs").Rows(wi_item).Item("codobs")
                            cmd8.ExecuteNonQuery()
                        End If
                    Next
                End With
            End With

            ' All writes become visible together on commit. wl_confirma and wc_nomeclientealtera
            ' are set only after that success, and then the form disposes itself.
            tran.Commit()
            cn.Close()
            wl_confirma = True
            wc_nomeclientealtera = Trim(txtCliente.Text)
            Me.Dispose()
        Catch ex As Exception
            ' Any failure inside the Try undoes everything, including the header write and the
            ' deletions, so the stored quote keeps its previous state. For a new quote, wn_codorc
            ' may still hold the key read by cmd1 while wl_existe stays False, so saving again
            ' inserts a fresh header.
            tran.Rollback()

            If cn.State = ConnectionState.Open Then
                cn.Close()
            End If

            ' The error description, the exception text and the error number go to mensagem_erro2.
            ' The form is not disposed on this path, so the user can correct the data and save
            ' again.
            mensagem_erro2(Err.Description, Err.GetException.ToString, Err.Number)
        End Try


    End Sub
End Class
