' Saves the quote shown on the form to the database through OleDb, in one transaction, when the
' save button is clicked. The handler validates with consiste_campos and then builds every command
' before opening the connection: the header insert or update, two @@IDENTITY key reads, a history
' insert, one delete per child table and one insert per child table. wl_existe chooses the path. A
' new quote takes its key from @@IDENTITY and gets a history row. An existing quote keeps
' wn_codorc and has all its child rows deleted, then rewritten from the grids. Commit sets
' wl_confirma and wc_nomeclientealtera and disposes the form; any failure in the Try rolls back
' every write.
Imports System.Data.OleDb
Imports System.Windows.Forms.MessageBox
Partial Public Class frmOrcamentoAuto
    Inherits System.Windows.Forms.Form

    Private Sub cmdSalvar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSalvar.Click

        '--- cria comando insert-update 
        Dim cmd, cmdanalitico, cmditens, cmdincluegrupo, cmdnovachave As OleDbCommand
        Dim cmditemcobertura, cmdclausulas, cmdformas As OleDbCommand
        Dim cmdpremio As OleDbCommand, cmdobs, cmdobsitem As OleDbCommand

        ' Validation runs before any command or connection is touched, so a False result leaves
        ' the database and the form unchanged.
        If consiste_campos() = False Then Exit Sub
        cmd = New OleDbCommand
        Dim i As Integer
        cmd.Connection = cn

        ' OleDb binds parameters by position, not by name, so the order of Parameters.Add must
        ' match the order of the @ placeholders in the SQL text. The @ names only act as labels.
        ' The same rule holds for every command built below.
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
        ' The SelectedIndex of each combo is used as the row number in the matching dsaux table.
        ' Each combo must therefore list that table's rows in the same order and must have a
        ' selection, because an index of -1 would fail on Rows(-1).
        cmd.Parameters("pcodprodutor").Value = dsaux.Tables("produtor").Rows(cmbProdutor.SelectedIndex).Item("codigo")
        cmd.Parameters("pcodcanal").Value = dsaux.Tables("canal").Rows(cmbCanal.SelectedIndex).Item("codigo")
        cmd.Parameters("pcodstatus").Value = dsaux.Tables("status").Rows(cmbStatus.SelectedIndex).Item("codigo")

        cmd.Parameters("ppessoa").Value = IIf(optPF.Checked = True, "F", "J")
        cmd.Parameters("pcliente").Value = Trim(txtCliente.Text)
        cmd.Parameters("presponsavel").Value = Trim(txtResponsavel.Text)
        cmd.Parameters("pdepto").Value = Trim(txtDepartamento.Text)
        cmd.Parameters("pchktrato").Value = IIf(chkTrato.Checked = True, 1, 0)
        ' codtrato is 0 when chkTrato is checked, and otherwise it is the code of the selected
        ' cmbTrato row. chktrato above records which of these cases applies.
        cmd.Parameters("pcodtrato").Value = If(chkTrato.Checked = True, 0, dsaux.Tables("trato").Rows(cmbTrato.SelectedIndex).Item("codigo"))
        cmd.Parameters("pfone").Value = Trim(txtFone.Text)
        cmd.Parameters("pfax").Value = Trim(txtFAX.Text)
        cmd.Parameters("pemail").Value = Trim(txtEmail.Text)
        cmd.Parameters("pobs").Value = Trim(txtObs.Text)
        cmd.Parameters("pexibefranquia").Value = IIf(chkExibeFranquia.Checked = True, 1, 0)
        cmd.Parameters("pexibepremios").Value = IIf(chkExibePL.Checked = True, 1, 0)
        ' vencimento is filled, as text from formatdate, only when the first cmbTipo entry is
        ' selected; any other choice stores an empty string. seguronovo stores the combo index
        ' itself.
        cmd.Parameters("pvencimento").Value = IIf(cmbTipo.SelectedIndex = 0, formatdate(dteVencimento.DateTime), "")
        cmd.Parameters("pseguronovo").Value = cmbTipo.SelectedIndex
        cmd.Parameters("pobsfinal").Value = Trim(txtObservacao.Text)
        cmd.Parameters("ptipocobertura").Value = IIf(optCoberturaPadrao.Checked = True, 1, 2)

        ' recomendar holds the 1-based position of the first dbgSel row whose RECOMENDAR cell is
        ' checked, or 0 when no row is checked. Example: with rows 0 to 3 and only row 2 checked,
        ' the value is 3. I2 is a Byte, so the value must fit in 0 to 255.
        Dim I2 As Byte = 0
        For i = 0 To dbgSel.RowCount - 1
            If dbgSel("RECOMENDAR", i).Value = True Then
                I2 = i + 1
                Exit For
            End If
        Next
        cmd.Parameters("precomendar").Value = I2

        ' The update path alone needs pcodorc. It is added last so that it binds to the
        ' where-clause placeholder, which is the final one in the statement.
        If wl_existe = False Then
            cmd.CommandText = "insert into orcamento (dataorc,codramo,codprodutor,codcanal,codstatus,pessoa,cliente,responsavel,depto,chktrato,codtrato,fone,fax,email,obs,exibefranquia,exibepremios,vencimento,seguronovo,obsfinal,tipocobertura,recomendar) values (@pdataorc,@pcodramo,@pcodprodutor,@pcodcanal,@pcodstatus,@ppessoa,@pcliente,@presponsavel,@pdepto,@pchktrato,@pcodtrato,@pfone,@pfax,@pemail,@pobs,@pexibefranquia,@pexibepremios,@pvencimento,@pseguronovo,@pobsfinal,@ptipocobertura,@precomendar)"
        Else
            cmd.CommandText = "update orcamento set dataorc=@pdataorc,codramo=@pcodramo,codprodutor=@pcodprodutor,codcanal=@pcodcanal,codstatus=@pcodstatus,pessoa=@ppessoa,cliente=@pcliente,responsavel=@presponsavel,depto=@pdepto,chktrato=@pchktrato,codtrato=@pcodtrato,fone=@pfone,fax=@pfax,email=@pemail,obs=@pobs,exibefranquia=@pexibefranquia,exibepremios=@pexibepremios,vencimento=@pvencimento,seguronovo=@pseguronovo,obsfinal=@pobsfinal,tipocobertura=@ptipocobertura,recomendar=@precomendar where codorc=@pcodorc"
            cmd.Parameters.Add("pcodorc", OleDbType.Integer)
            cmd.Parameters("pcodorc").Value = wn_codorc
        End If

        cmdnovachave = New OleDbCommand
        cmdnovachave.Connection = cn
        ' After an insert, the new quote's key is taken as the identity last generated on this
        ' connection. It is read inside the same transaction, right after the insert.
        cmdnovachave.CommandText = "select @@IDENTITY"

        Dim cmdhistorico As OleDbCommand
        cmdhistorico = New OleDbCommand
        cmdhistorico.Connection = cn
        ' The history row, with tipo 1, today's date and the text from hora_atual, is written only
        ' on the insert path. Its codorc is filled in later, once the new key has been read.
        cmdhistorico.CommandText = "insert into historicoarq (codorc,data,hora,tipo) values (@pcodorc,@pdata,@phora,@ptipo)"
        cmdhistorico.Parameters.Add("pcodorc", OleDbType.Integer)
        cmdhistorico.Parameters.Add("pdata", OleDbType.Date)
        cmdhistorico.Parameters.Add("phora", OleDbType.VarChar)
        cmdhistorico.Parameters.Add("ptipo", OleDbType.Integer)
        cmdhistorico.Parameters("pdata").Value = Today
        cmdhistorico.Parameters("phora").Value = hora_atual()
        cmdhistorico.Parameters("ptipo").Value = 1


        'exclusao para atualizacao do orcamento
        Dim cmddelitens, cmddelcobertura, cmddelitemcobertura, cmddelformas, cmddelclausulas As OleDbCommand
        Dim cmddelobs, cmddelobsitem As OleDbCommand
        ' These deletes clear every child table of the quote and run only on the update path. This
        ' lets the loops below rewrite all child rows from the grids without duplicates. Binding
        ' wn_codorc now is sound because the update path never changes it.
        cmddelitens = New OleDbCommand
        cmddelitens.Connection = cn
        cmddelitens.CommandText = "delete from orcitens where codorc=@pcodorc"
        cmddelitens.Parameters.Add("pcodorc", OleDbType.Integer)
        cmddelitens.Parameters("pcodorc").Value = wn_codorc
        cmddelcobertura = New OleDbCommand
        cmddelcobertura.Connection = cn
        cmddelcobertura.CommandText = "delete from orccoberturas where codorc=@pcodorc"
        cmddelcobertura.Parameters.Add("pcodorc", OleDbType.Integer)
        cmddelcobertura.Parameters("pcodorc").Value = wn_codorc
        cmddelitemcobertura = New OleDbCommand
        cmddelitemcobertura.Connection = cn
        cmddelitemcobertura.CommandText = "delete from coberturasitem where codorc=@pcodorc"
        cmddelitemcobertura.Parameters.Add("pcodorc", OleDbType.Integer)
        cmddelitemcobertura.Parameters("pcodorc").Value = wn_codorc
        cmddelformas = New OleDbCommand
        cmddelformas.Connection = cn
        cmddelformas.CommandText = "delete from orcpagto where codorc=@pcodorc"
        cmddelformas.Parameters.Add("pcodorc", OleDbType.Integer)
        cmddelformas.Parameters("pcodorc").Value = wn_codorc
        cmddelclausulas = New OleDbCommand
        cmddelclausulas.Connection = cn
        cmddelclausulas.CommandText = "delete from orcclausulas where codorc=@pcodorc"
        cmddelclausulas.Parameters.Add("pcodorc", OleDbType.Integer)
        cmddelclausulas.Parameters("pcodorc").Value = wn_codorc
        cmddelobs = New OleDbCommand
        cmddelobs.Connection = cn
        cmddelobs.CommandText = "delete from orcobs where codorc=@pcodorc"
        cmddelobs.Parameters.Add("pcodorc", OleDbType.Integer)
        cmddelobs.Parameters("pcodorc").Value = wn_codorc
        cmddelobsitem = New OleDbCommand
        cmddelobsitem.Connection = cn
        cmddelobsitem.CommandText = "delete from obsitem where codorc=@pcodorc"
        cmddelobsitem.Parameters.Add("pcodorc", OleDbType.Integer)
        cmddelobsitem.Parameters("pcodorc").Value = wn_codorc

        Dim cmddelpremios As OleDbCommand
        cmddelpremios = New OleDbCommand
        cmddelpremios.Connection = cn
        cmddelpremios.Parameters.Add("pcodorc", OleDbType.Integer)
        cmddelpremios.Parameters("pcodorc").Value = wn_codorc
        cmddelpremios.CommandText = "delete from premios where codorc=@pcodorc"

        cmditens = New OleDbCommand
        cmditens.Connection = cn
        ' The same command is reused on every pass, once per dbgBens row, with only its parameter
        ' values replaced.
        cmditens.CommandText = "insert into orcitens (codorc,anofab,anomod,chkzero,descr,codcomb,portas,vlfipe,placa,codbonus,item,franq1,franq2,franq3,franq4,franq5,franq6,pl1,pl2,pl3,pl4,pl5,pl6) values (@pcodorc,@panofab,@panomod,@pchkzero,@pdescr,@pcodcomb,@pportas,@pvlfipe,@pplaca,@pcodbonus,@pitem,@pfranq1,@pfranq2,@pfranq3,@pfranq4,@pfranq5,@pfranq6,@ppl1,@ppl2,@ppl3,@ppl4,@ppl5,@ppl6)"
        cmditens.Parameters.Add("pcodorc", OleDbType.Integer)
        cmditens.Parameters.Add("panofab", OleDbType.VarChar)
        cmditens.Parameters.Add("panomod", OleDbType.VarChar)
        cmditens.Parameters.Add("pchkzero", OleDbType.Integer)
        cmditens.Parameters.Add("pdescr", OleDbType.VarChar)
        cmditens.Parameters.Add("pcodcomb", OleDbType.Integer)
        cmditens.Parameters.Add("pportas", OleDbType.VarChar)
        cmditens.Parameters.Add("pvlfipe", OleDbType.VarChar)
        cmditens.Parameters.Add("pplaca", OleDbType.VarChar)
        cmditens.Parameters.Add("pcodbonus", OleDbType.VarChar)
        cmditens.Parameters.Add("pitem", OleDbType.VarChar)
        cmditens.Parameters.Add("pfranq1", OleDbType.VarChar)
        cmditens.Parameters.Add("pfranq2", OleDbType.VarChar)
        cmditens.Parameters.Add("pfranq3", OleDbType.VarChar)
        cmditens.Parameters.Add("pfranq4", OleDbType.VarChar)
        cmditens.Parameters.Add("pfranq5", OleDbType.VarChar)
        cmditens.Parameters.Add("pfranq6", OleDbType.VarChar)
        cmditens.Parameters.Add("ppl1", OleDbType.VarChar)
        cmditens.Parameters.Add("ppl2", OleDbType.VarChar)
        cmditens.Parameters.Add("ppl3", OleDbType.VarChar)
        cmditens.Parameters.Add("ppl4", OleDbType.VarChar)
        cmditens.Parameters.Add("ppl5", OleDbType.VarChar)
        cmditens.Parameters.Add("ppl6", OleDbType.VarChar)

        cmdincluegrupo = New OleDbCommand
        cmdincluegrupo.Connection = cn
        ' Run right after each orcitens insert, this reads the identity of that item row. The
        ' value becomes coditem for the item's coberturasitem and obsitem rows.
        cmdincluegrupo.CommandText = "select @@IDENTITY"

        cmdanalitico = New OleDbCommand
        cmdanalitico.Connection = cn
        ' In the coverage, clause, payment and premium rows, seq is the dbgSel row index of the
        ' product that the row belongs to.
        cmdanalitico.CommandText = "insert into orccoberturas (codorc,codproduto,codcobertura,descr,seq) values (@pcodorc,@pcodproduto,@pcodcobertura,@pdescr,@pseq)"
        cmdanalitico.Parameters.Add("pcodorc", OleDbType.Integer)
        cmdanalitico.Parameters.Add("pcodproduto", OleDbType.Integer)
        cmdanalitico.Parameters.Add("pcodcobertura", OleDbType.Integer)
        cmdanalitico.Parameters.Add("pdescr", OleDbType.VarChar)
        cmdanalitico.Parameters.Add("pseq", OleDbType.Integer)

        cmditemcobertura = New OleDbCommand
        cmditemcobertura.Connection = cn
        cmditemcobertura.CommandText = "insert into coberturasitem (codorc,coditem,cobertura) values (@pcodorc,@pcoditem,@pcobertura)"
        cmditemcobertura.Parameters.Add("pcodorc", OleDbType.Integer)
        cmditemcobertura.Parameters.Add("pcoditem", OleDbType.Integer)
        cmditemcobertura.Parameters.Add("pcobertura", OleDbType.VarChar)

        cmdclausulas = New OleDbCommand
        cmdclausulas.Connection = cn
        cmdclausulas.CommandText = "insert into orcclausulas (codorc,codproduto,codclausula,descr,seq) values (@pcodorc,@pcodproduto,@pcodclausula,@pdescr,@pseq)"
        cmdclausulas.Parameters.Add("pcodorc", OleDbType.Integer)
        cmdclausulas.Parameters.Add("pcodproduto", OleDbType.Integer)
        cmdclausulas.Parameters.Add("pcodclausula", OleDbType.Integer)
        cmdclausulas.Parameters.Add("pdescr", OleDbType.VarChar)
        cmdclausulas.Parameters.Add("pseq", OleDbType.Integer)


        cmdformas = New OleDbCommand
        cmdformas.Connection = cn
        cmdformas.CommandText = "insert into orcpagto (codorc,codproduto,codformapag,valor,valordemais,tipoparcela,seq,obsfranquia) values (@pcodorc,@pcodproduto,@pcodformapag,@pvalor,@pvalordemais,@ptipoparcela,@pseq,@pobsfranquia)"
        cmdformas.Parameters.Add("pcodorc", OleDbType.Integer)
        cmdformas.Parameters.Add("pcodproduto", OleDbType.Integer)
        cmdformas.Parameters.Add("pcodformapag", OleDbType.Integer)
        cmdformas.Parameters.Add("pvalor", OleDbType.VarChar)
        cmdformas.Parameters.Add("pvalordemais", OleDbType.VarChar)
        cmdformas.Parameters.Add("ptipoparcela", OleDbType.VarChar)
        cmdformas.Parameters.Add("pseq", OleDbType.Integer)
        cmdformas.Parameters.Add("pobsfranquia", OleDbType.VarChar)

        cmdpremio = New OleDbCommand
        cmdpremio.Connection = cn
        cmdpremio.CommandText = "insert into premios (codorc,seq,tipo,pl,ca) values (@pcodorc,@pseq,@ptipo,@ppl,@pca)"
        cmdpremio.Parameters.Add("pcodorc", OleDbType.Integer)
        cmdpremio.Parameters.Add("pseq", OleDbType.Integer)
        cmdpremio.Parameters.Add("ptipo", OleDbType.Integer)
        cmdpremio.Parameters.Add("ppl", OleDbType.VarChar)
        cmdpremio.Parameters.Add("pca", OleDbType.VarChar)

        cmdobs = New OleDbCommand
        cmdobs.Connection = cn
        cmdobs.CommandText = "insert into orcobs (codorc,codobs) values (@pcodorc,@pcodobs)"
        cmdobs.Parameters.Add("pcodorc", OleDbType.Integer)
        cmdobs.Parameters.Add("pcodobs", OleDbType.Integer)

        cmdobsitem = New OleDbCommand
        cmdobsitem.Connection = cn
        cmdobsitem.CommandText = "insert into obsitem (coditem,codorc,obs) values (@pcoditem,@pcodorc,@pobs)"
        cmdobsitem.Parameters.Add("pcoditem", OleDbType.Integer)
        cmdobsitem.Parameters.Add("pcodorc", OleDbType.Integer)
        cmdobsitem.Parameters.Add("pobs", OleDbType.VarChar)

        Dim wn_incluigrupoitem As Integer
        ' Every command is bound to the one transaction because OleDb refuses to execute a command
        ' on a connection with a pending transaction unless the command's Transaction is set. All
        ' writes therefore commit or roll back together.
        cn.Open()
        Dim trans As OleDbTransaction = cn.BeginTransaction
        cmd.Transaction = trans
        cmdnovachave.Transaction = trans
        cmdhistorico.Transaction = trans
        cmddelitens.Transaction = trans
        cmddelcobertura.Transaction = trans
        cmddelitemcobertura.Transaction = trans
        cmddelformas.Transaction = trans
        cmddelclausulas.Transaction = trans
        cmddelobs.Transaction = trans
        cmddelobsitem.Transaction = trans
        cmddelpremios.Transaction = trans
        cmditens.Transaction = trans
        cmdincluegrupo.Transaction = trans
        cmdanalitico.Transaction = trans
        cmditemcobertura.Transaction = trans
        cmdclausulas.Transaction = trans
        cmdformas.Transaction = trans
        cmdpremio.Transaction = trans
        cmdobs.Transaction = trans
        cmdobsitem.Transaction = trans

        Try
            ' The header is written first because, on insert, its identity must exist before any
            ' child row can reference it.
            cmd.ExecuteNonQuery()
            If wl_existe = False Then
                ' ExecuteScalar returns the identity as an Object, which the assignment converts
                ' to Integer.
                wn_codorc = cmdnovachave.ExecuteScalar
                cmdhistorico.Parameters("pcodorc").Value = wn_codorc
                cmdhistorico.ExecuteNonQuery()

            Else
                cmddelitens.ExecuteNonQuery()
                cmddelcobertura.ExecuteNonQuery()
                cmddelitemcobertura.ExecuteNonQuery()
                cmddelformas.ExecuteNonQuery()
                cmddelclausulas.ExecuteNonQuery()
                cmddelobs.ExecuteNonQuery()
                cmddelobsitem.ExecuteNonQuery()
                cmddelpremios.ExecuteNonQuery()
            End If

            ' dbgFranquias, dbgPL, dbgCoberturasItem and dbgObsItem are read at the same row index
            ' i as dbgBens. Each of them must have at least as many rows as dbgBens, in the same
            ' order.
            For i = 0 To dbgBens.RowCount - 1
                With dbgBens
                    cmditens.Parameters("pcodorc").Value = wn_codorc
                    cmditens.Parameters("panofab").Value = .Item("ANOFAB", i).Value
                    cmditens.Parameters("panomod").Value = .Item("ANOMOD", i).Value
                    cmditens.Parameters("pchkzero").Value = IIf(.Item("ZERO", i).Value = True, 1, 0)
                    cmditens.Parameters("pdescr").Value = .Item("DESCRICAO", i).Value
                    ' CODCOMB goes through Val, so blank or non-numeric text becomes 0.
                    cmditens.Parameters("pcodcomb").Value = Val(.Item("CODCOMB", i).Value)
                    cmditens.Parameters("pportas").Value = .Item("PORTAS", i).Value
                    cmditens.Parameters("pvlfipe").Value = valor(.Item("VALORFIPE", i).Value)
                    cmditens.Parameters("pplaca").Value = .Item("PLACA", i).Value
                    cmditens.Parameters("pcodbonus").Value = .Item("CODBONUS", i).Value
                    cmditens.Parameters("pitem").Value = .Item("ITEM", i).Value
                End With

                With dbgFranquias
                    ' A hidden franchise or PL column stores 0 instead of its cell, so only the
                    ' columns shown for this quote carry values. Visible cells are passed through
                    ' valor.
                    cmditens.Parameters("pfranq1").Value = IIf(.Columns("COL1FRANQ").Visible, valor(.Item("COL1FRANQ", i).Value), 0)
                    cmditens.Parameters("pfranq2").Value = IIf(.Columns("COL2FRANQ").Visible, valor(.Item("COL2FRANQ", i).Value), 0)
                    cmditens.Parameters("pfranq3").Value = IIf(.Columns("COL3FRANQ").Visible, valor(.Item("COL3FRANQ", i).Value), 0)
                    cmditens.Parameters("pfranq4").Value = IIf(.Columns("COL4FRANQ").Visible, valor(.Item("COL4FRANQ", i).Value), 0)
                    cmditens.Parameters("pfranq5").Value = IIf(.Columns("COL5FRANQ").Visible, valor(.Item("COL5FRANQ", i).Value), 0)
                    cmditens.Parameters("pfranq6").Value = IIf(.Columns("COL6FRANQ").Visible, valor(.Item("COL6FRANQ", i).Value), 0)
                End With

                With dbgPL
                    cmditens.Parameters("ppl1").Value = IIf(.Columns("COL1PL").Visible, valor(.Item("COL1PL", i).Value), 0)
                    cmditens.Parameters("ppl2").Value = IIf(.Columns("COL2PL").Visible, valor(.Item("COL2PL", i).Value), 0)
                    cmditens.Parameters("ppl3").Value = IIf(.Columns("COL3PL").Visible, valor(.Item("COL3PL", i).Value), 0)
                    cmditens.Parameters("ppl4").Value = IIf(.Columns("COL4PL").Visible, valor(.Item("COL4PL", i).Value), 0)
                    cmditens.Parameters("ppl5").Value = IIf(.Columns("COL5PL").Visible, valor(.Item("COL5PL", i).Value), 0)
                    cmditens.Parameters("ppl6").Value = IIf(.Columns("COL6PL").Visible, valor(.Item("COL6PL", i).Value), 0)
                End With

                cmditens.ExecuteNonQuery()
                wn_incluigrupoitem = cmdincluegrupo.ExecuteScalar
                ' Per-item coverage text is saved only when optCoberturaItem is chosen, and blank
                ' text is skipped. The standard coverage matrix below is saved only in the other
                ' mode, matching tipocobertura 1 or 2.
                If optCoberturaItem.Checked = True Then
                    If Trim(dbgCoberturasItem.Item("DESCRITEMCOBERTURA", i).Value) <> "" Then
                        cmditemcobertura.Parameters("pcodorc").Value = wn_codorc
                        cmditemcobertura.Parameters("pcoditem").Value = wn_incluigrupoitem
                        cmditemcobertura.Parameters("pcobertura").Value = Trim(dbgCoberturasItem.Item("DESCRITEMCOBERTURA", i).Value)
                        cmditemcobertura.ExecuteNonQuery()
                    End If
                End If

                ' An item observation row is written only for non-blank text, whatever the
                ' coverage mode.
                If Trim(dbgObsItem.Item("DESCRITEMOBS", i).Value) <> "" Then
                    cmdobsitem.Parameters("pcoditem").Value = wn_incluigrupoitem
                    cmdobsitem.Parameters("pcodorc").Value = wn_codorc
                    cmdobsitem.Parameters("pobs").Value = Trim(dbgObsItem.Item("DESCRITEMOBS", i).Value)
                    cmdobsitem.ExecuteNonQuery()
                End If
            Next
            If optCoberturaPadrao.Checked = True Then
                For I2 = 0 To dbgSel.RowCount - 1
                    ' Each checked coverage row yields one insert per selected product. Product
                    ' columns in dbgCoberturas start at index 2, so product I2 reads column I2 +
                    ' 2: product 0 uses column 2 and product 1 uses column 3. The dsaux coberturas
                    ' row at index i supplies the coverage code, so that table must be in the same
                    ' order as the grid.
                    For i = 0 To dbgCoberturas.RowCount - 1
                        If dbgCoberturas.Item("CHKCOBERTURA", i).Value = True Then
                            cmdanalitico.Parameters("pcodorc").Value = wn_codorc
                            cmdanalitico.Parameters("pcodproduto").Value = Val(dbgSel.Item("CODPROSEL", I2).Value)
                            cmdanalitico.Parameters("pcodcobertura").Value = dsaux.Tables("coberturas").Rows(i).Item("codigo")
                            cmdanalitico.Parameters("pdescr").Value = IIf(dbgCoberturas.Item(I2 + 2, i).Value = Nothing, "", dbgCoberturas.Item(I2 + 2, i).Value)
                            cmdanalitico.Parameters("pseq").Value = I2
                            cmdanalitico.ExecuteNonQuery()
                        End If
                    Next
                Next
            End If
            ' Clauses use the same product-by-column layout as coverages, with columns starting at
            ' I2 + 2, but they are saved in both coverage modes.
            For I2 = 0 To dbgSel.RowCount - 1
                For i = 0 To dbgClausulas.RowCount - 1
                    If dbgClausulas.Item("CHKCLAUSULA", i).Value = True Then
                        cmdclausulas.Parameters("pcodorc").Value = wn_codorc
                        cmdclausulas.Parameters("pcodproduto").Value = Val(dbgSel.Item("CODPROSEL", I2).Value)
                        cmdclausulas.Parameters("pcodclausula").Value = dsaux.Tables("clausulas").Rows(i).Item("codigo")
                        cmdclausulas.Parameters("pdescr").Value = IIf(dbgClausulas.Item(I2 + 2, i).Value = Nothing, "", dbgClausulas.Item(I2 + 2, i).Value)
                        cmdclausulas.Parameters("pseq").Value = I2
                        cmdclausulas.ExecuteNonQuery()
                    End If
                Next
            Next
            For I2 = 0 To dbgSel.RowCount - 1
                For i = 0 To dbgFormas.RowCount - 1
                    If dbgFormas.Item("CHKFORMA", i).Value = True Then
                        cmdformas.Parameters("pcodorc").Value = wn_codorc
                        cmdformas.Parameters("pcodproduto").Value = Val(dbgSel.Item("CODPROSEL", I2).Value)
                        cmdformas.Parameters("pcodformapag").Value = dsaux.Tables("formas").Rows(i).Item("codigo")
                        ' For type N the cell holds one value, which goes into valor with
                        ' valordemais set to 0. For any other type, a blank cell stores 0 and 0. A
                        ' filled cell is passed to primeiro_Valor and segundo_Valor, whose results
                        ' are stored in valor and valordemais with type D.
                        If dbgSel.Item("TIPOPARCELAUSADO", I2).Value = "N" Then
                            cmdformas.Parameters("pvalor").Value = valor(dbgFormas.Item(I2 + 2, i).Value)
                            cmdformas.Parameters("pvalordemais").Value = 0
                            cmdformas.Parameters("ptipoparcela").Value = "N"
                        Else
                            If Trim(dbgFormas.Item(I2 + 2, i).Value) = "" Then
                                cmdformas.Parameters("pvalor").Value = 0
                                cmdformas.Parameters("pvalordemais").Value = 0
                            Else
                                cmdformas.Parameters("pvalor").Value = valor(primeiro_Valor(dbgFormas.Item(I2 + 2, i).Value))
                                cmdformas.Parameters("pvalordemais").Value = valor(segundo_Valor(dbgFormas.Item(I2 + 2, i).Value))
                            End If
                            cmdformas.Parameters("ptipoparcela").Value = "D"
                        End If
                        cmdformas.Parameters("pseq").Value = I2
                        ' obsfranquia comes from the product's dbgSel row and is stored as an
                        ' empty string when the cell is DBNull or Nothing. IsDBNull is tested
                        ' first, before the comparison with Nothing.
                        If IsDBNull(dbgSel.Item("obsfranquia", I2).Value) Then
                            cmdformas.Parameters("pobsfranquia").Value = ""
                        ElseIf dbgSel.Item("obsfranquia", I2).Value = Nothing Then
                            cmdformas.Parameters("pobsfranquia").Value = ""
                        Else
                            cmdformas.Parameters("pobsfranquia").Value = dbgSel.Item("obsfranquia", I2).Value
                        End If

                        cmdformas.ExecuteNonQuery()
                    End If
                Next
            Next
            'premios
            For I2 = 0 To dbgSel.RowCount - 1
                ' Premium rows are written only for products using type N. tipo is 1 when
                ' optCalcAvista is checked and 2 otherwise, and pl and ca come from VALORCALCULO
                ' and VALORCA.
                If dbgSel.Item("TIPOPARCELAUSADO", I2).Value = "N" Then
                    cmdpremio.Parameters("pcodorc").Value = wn_codorc
                    cmdpremio.Parameters("pseq").Value = I2
                    cmdpremio.Parameters("ptipo").Value = IIf(optCalcAvista.Checked = True, 1, 2)
                    cmdpremio.Parameters("ppl").Value = valor(dbgSel.Item("VALORCALCULO", I2).Value)
                    cmdpremio.Parameters("pca").Value = valor(dbgSel.Item("VALORCA", I2).Value)
                    cmdpremio.ExecuteNonQuery()
                End If
            Next
            For i = 0 To dbgObs.RowCount - 1
                If dbgObs.Item("CHKOBS", i).Value = True Then
                    cmdobs.Parameters("pcodorc").Value = wn_codorc
                    ' The observation key comes from the codobs column, not codigo, of the dsaux
                    ' obs row at the same index as the grid row.
                    cmdobs.Parameters("pcodobs").Value = dsaux.Tables("obs").Rows(i).Item("codobs")
                    cmdobs.ExecuteNonQuery()
                End If
            Next
            ' Commit runs only after every write has succeeded. The flags are set and the form is
            ' disposed only on this success path, so a failure leaves the form open with its data.
            trans.Commit()
            cn.Close()
            wl_confirma = True
            wc_nomeclientealtera = Trim(txtCliente.Text)

            Me.Dispose()
        Catch ex As Exception
            ' Rollback undoes the header and all child writes together, including the deletes, so
            ' an existing quote keeps its previous child rows. The connection is closed only if it
            ' is still open, and then the error is shown through mensagem_erro2.
            trans.Rollback()
            If cn.State = ConnectionState.Open Then cn.Close()
            mensagem_erro2(Err.Description, Err.GetException().ToString, Err.Number)
        End Try

    End Sub

End Class
