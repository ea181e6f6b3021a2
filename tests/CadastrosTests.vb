''' <summary>
''' Registers tab: each register through its list form and its
''' maintenance dialog, as the program opens them: two rows included, one altered, one moved up,
''' one deleted, and the delete of a row still in use refused with its message.
''' </summary>
Public Class CadastrosTests

    ''' <summary>
    ''' What every register's list form offers, through its buttons and its maintenance dialog M:
    ''' nomes(0) and nomes(1) included, nomes(1) altered to alterado and moved up (where the form
    ''' has arrows), then alterado deleted once uso has put it in use (refused) and nomes(0)
    ''' deleted. preenche fills the dialog with a name and saves. Returns the list after the move.
    ''' </summary>
    Private Shared Function ciclo(Of M As Form)(ByVal f As Form, ByVal g As DataGridView, ByVal coluna As String, ByVal nomes() As String,
                                                ByVal alterado As String, ByVal preenche As Action(Of M, String), ByVal uso As String) As String
        ' Each name goes in through Incluir and the dialog of type M. nomes(1) is included last,
        ' so it is the row that later gets altered and moved.
        For Each nome In nomes
            mantem(Of M)(botao(f, "cmdIncluir"), Sub(d) preenche(d, nome))
        Next
        ' Alterar works on the grid's selected row, so nomes(1) is selected first. After the save,
        ' that row carries the name alterado, and the later steps look for it under that name.
        seleciona(g, coluna, nomes(1))
        mantem(Of M)(botao(f, "cmdAlterar"), Sub(d) preenche(d, alterado))
        Dim apos_mover As String = ""
        ' Registers whose form has no cmdCima skip the move, so apos_mover stays "" for them. The
        ' colours and bonus tests ignore the value.
        If botao(f, "cmdCima") IsNot Nothing Then
            seleciona(g, coluna, alterado)
            botao(f, "cmdCima").PerformClick()
            ' The grid's column values are joined in the order shown. The & "" turns an empty cell
            ' into "", so one blank row cannot break the join. For insurers, the result is "BETA
            ' SEGUROS|ALFA".
            apos_mover = String.Join("|", g.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(coluna).Value & ""))
        End If
        ' The uso SQL points an order row at the altered record. The first delete below must then
        ' be refused with the register's "in use" message, while nomes(0) stays free to delete.
        Ambiente.Executa(uso)
        ' alterado goes first and is refused because it is in use. nomes(0) goes second and is
        ' deleted. Swapping the two would not change the outcome, but the assertions expect both
        ' messages and both final states.
        For Each nome In {alterado, nomes(0)}
            seleciona(g, coluna, nome)
            botao(f, "cmdExcluir").PerformClick()
        Next
        ' This is the list as it stood right after the move, before the deletes. It is "" when the
        ' form has no arrows.
        Return apos_mover
    End Function

    ''' <summary>An image file chosen by the user, and the folder where the program keeps such images.</summary>
    Private Shared Function imagem(ByVal pasta As String) As String
        ' The program's image subfolder is created under the test folder. The chosen file itself
        ' is written at the folder root, outside it, so the saved copy the tests look for can only
        ' come from the program's save.
        Directory.CreateDirectory(Path.Combine(Ambiente.Pasta, pasta))
        Dim arquivo As String = Path.Combine(Ambiente.Pasta, "imagem.bmp")
        ' A 4x4 bitmap is enough to be a valid BMP for the logo and signature dialogs to copy.
        Using b As New Bitmap(4, 4)
            b.Save(arquivo, Imaging.ImageFormat.Bmp)
        End Using
        Return arquivo
    End Function

    <Fact>
    Public Sub Ramos_incluidos_alterado_ordenado_e_excluido()
        Ambiente.Inicia()
        Dim apos_mover As String = ""
        abre(Global.PrisaTec.My.MyProject.Forms.frmRamos,
            Sub(f)
                ' AERONÁUTICO is NÁUTICO altered. It was included after TRANSPORTE, so the move up
                ' puts it just above TRANSPORTE.
                apos_mover = ciclo(Of frmRamosManutencao)(f, f.dbgRamos, "NOME", {"TRANSPORTE", "NÁUTICO"}, "AERONÁUTICO",
                    Sub(m, nome)
                        m.txtRamo.Text = nome
                        m.calIOF.Value = 7.38D
                        m.txtCabecalho1.Text = "Bem"
                        m.txtCabecalho2.Text = "Bens"
                        m.cmdSalvar.PerformClick()
                    End Sub,
                    "insert into orcamento (codramo, cliente) select codigo, 'CLIENTE' from ramos where descricao = 'AERONÁUTICO'")
                ' AUTOMÓVEL is one of the shipped branches. Its delete must be refused as a
                ' standard branch, as checked below.
                seleciona(f.dbgRamos, "NOME", "AUTOMÓVEL")
                f.cmdExcluir.PerformClick()
            End Sub)

        ' EndsWith is used because the shipped branches come before the two new ones in the list.
        Assert.EndsWith("|SAÚDE|AERONÁUTICO|TRANSPORTE", apos_mover)
        ' TRANSPORTE is gone. AERONÁUTICO survives because it is in use, and AUTOMÓVEL survives
        ' because it is a standard branch.
        Assert.Equal("AUTOMÓVEL|RESIDENCIAL|EMPRESARIAL|VIDA|SAÚDE|AERONÁUTICO", lista("select descricao from ramos order by ordem"))
        Assert.Contains(Ambiente.Mensagens, Function(m) m.StartsWith("Este ramo está sendo utilizado"))
        Assert.Contains(Ambiente.Mensagens, Function(m) m.StartsWith("Este é um ramo padronizado"))
    End Sub

    <Fact>
    Public Sub Seguradoras_incluidas_alterada_ordenada_e_excluida()
        Ambiente.Inicia()
        Dim apos_mover As String = ""
        abre(Global.PrisaTec.My.MyProject.Forms.frmSeguradoras,
            Sub(f)
                ' optTodos makes the insurer cover every branch. The uso SQL then ties BETA
                ' SEGUROS to a quote through the lowest-coded of its products.
                apos_mover = ciclo(Of frmSeguradorasManutencao)(f, f.dbgSeguradoras, "NOME", {"ALFA", "BETA"}, "BETA SEGUROS",
                    Sub(m, nome)
                        m.txtNome.Text = nome
                        m.optTodos.Checked = True
                        m.cmdSalvar.PerformClick()
                    End Sub,
                    "insert into orcpagto (codorc, codproduto) select 1, min(produto.codigo) from produto inner join seguradoras on produto.seguradora = seguradoras.codigo where seguradoras.descricao = 'BETA SEGUROS'")
            End Sub)

        ' The insurers table starts empty here, so the whole list after the move is just the two
        ' new rows.
        Assert.Equal("BETA SEGUROS|ALFA", apos_mover)
        ' ALFA was deleted and BETA SEGUROS refused, so only the altered insurer is left.
        Assert.Equal("BETA SEGUROS", lista("select descricao from seguradoras order by ordem"))
        ' An insurer of all branches gets one product per branch; ALFA's went with it.
        Assert.Equal("5|0", lista("select count(*) from produto where seguradora in (select codigo from seguradoras) union all select count(*) from produto where seguradora not in (select codigo from seguradoras)"))
        Assert.Contains(Ambiente.Mensagens, Function(m) m.StartsWith("Esta seguradora está sendo utilizada"))
    End Sub

    <Fact>
    Public Sub Seguradora_recebe_logotipo()
        Ambiente.Inicia()
        ' Code 1 gives the logo its file name: the code padded to five digits plus "i", which
        ' makes "00001i.bmp".
        Ambiente.Executa("insert into seguradoras (codigo, descricao, saude, situacao, padrao, metodo, ordem) values (1, 'ALFA', 'N', 'A', 'N', 2, 1)")
        Dim arquivo As String = imagem("LogoSeguradora")
        abre(Global.PrisaTec.My.MyProject.Forms.frmSeguradoras,
            Sub(f) mantem(Of frmSeguradorasLogotipo)(f.cmdLogo,
                       Sub(l)
                           l.txtArqI.Text = arquivo
                           l.cmdSalvar.PerformClick()
                       End Sub))

        ' The column keeps only the file name, not the folder the user chose it from.
        Assert.Equal("00001i.bmp", lista("select logoi from seguradoras where codigo = 1"))
        Assert.True(File.Exists(Path.Combine(Ambiente.Pasta, "LogoSeguradora", "00001i.bmp")))
    End Sub

    <Fact>
    Public Sub Produtores_incluidos_alterado_ordenado_e_excluido()
        Ambiente.Inicia()
        Dim apos_mover As String = ""
        abre(Global.PrisaTec.My.MyProject.Forms.frmProdutores,
            Sub(f)
                apos_mover = ciclo(Of frmProdutoresManutencao)(f, f.dbg, "NOME", {"ANA", "BRUNO"}, "BRUNO COSTA",
                    Sub(m, nome)
                        m.txtNome.Text = nome
                        ' The e-mail is built from the first word, lower-cased: "BRUNO COSTA"
                        ' becomes "bruno@localhost".
                        m.txtEmail.Text = nome.Split(" "c)(0).ToLower & "@localhost"
                        m.txtFones.Text = "(11) 5555-0000"
                        m.cmdSalvar.PerformClick()
                    End Sub,
                    "insert into orcamento (codprodutor, cliente) select codigo, 'CLIENTE' from produtores where descricao = 'BRUNO COSTA'")
                ' ADMINISTRADOR ships with the database, and its delete is refused with the
                ' administrator message.
                seleciona(f.dbg, "NOME", "ADMINISTRADOR")
                f.cmdExcluir.PerformClick()
            End Sub)

        ' ADMINISTRADOR stays on top. The move lifts BRUNO COSTA above ANA.
        Assert.Equal("ADMINISTRADOR|BRUNO COSTA|ANA", apos_mover)
        Assert.Equal("ADMINISTRADOR|BRUNO COSTA", lista("select descricao from produtores order by ordem"))
        ' A producer created through the dialog gets adm = 'N'.
        Assert.Equal("bruno@localhost (11) 5555-0000 N", lista("select email || ' ' || fones || ' ' || adm from produtores where descricao = 'BRUNO COSTA'"))
        Assert.Contains(Ambiente.Mensagens, Function(m) m.StartsWith("Este produtor está sendo utilizado"))
        Assert.Contains(Ambiente.Mensagens, Function(m) m.StartsWith("Este produtor não pode ser excluído pois é o administrador"))
    End Sub

    <Fact>
    Public Sub Nao_administrador_so_entra_no_proprio_cadastro_de_produtor_e_entra_com_a_senha()
        Ambiente.Inicia()
        ' ANA has code 2, is not an administrator and has an empty password. The login check at
        ' the end then shows the new password taking effect.
        Ambiente.Executa("insert into produtores (codigo, descricao, ordem, adm, senha) values (2, 'ANA', 2, 'N', '')")
        ' The program reads the logged-in user from stUsuario, so these three fields make every
        ' screen treat ANA as a non-administrator.
        stUsuario.CODUSUARIO = 2
        stUsuario.NOMEUSUARIO = "ANA"
        stUsuario.TIPOUSUARIO = "N"
        Dim abriu As Boolean = False
        ' The handler runs once frmProdutores opens. Each button is pressed on the other
        ' producer's row first, where it must refuse, and the password is then changed on ANA's
        ' own row.
        Ambiente.AoAbrir(Of frmProdutores)(
            Sub(f)
                abriu = True
                ' Incluir needs no selection and is refused before any dialog opens.
                f.cmdIncluir.PerformClick()
                seleciona(f.dbg, "NOME", "ADMINISTRADOR")
                f.cmdAlterar.PerformClick()
                f.cmdSenha.PerformClick()
                f.cmdExcluir.PerformClick()
                ' ANA's own row is the only one the password dialog accepts for this user.
                seleciona(f.dbg, "NOME", "ANA")
                mantem(Of frmProdutoresSenha)(f.cmdSenha,
                    Sub(s)
                        s.txtSenha.Text = "segredo"
                        s.txtConfirma.Text = "segredo"
                        s.cmdSalvar.PerformClick()
                    End Sub)
                ' Voltar closes the form, so the loop over the list can go on to the next
                ' register.
                f.cmdVoltar.PerformClick()
            End Sub)
        ' Every item of the Cadastros Auxiliares list, as the user clicks it.
        Dim cadastros As ListView = Global.PrisaTec.My.MyProject.Forms.frmPrincipal.lstAuxiliares
        For Each item As ListViewItem In cadastros.Items
            clica(cadastros, item.Tag)
        Next

        ' sem_falhas is called before the counts, so an unexpected error fails the test first.
        sem_falhas()
        ' Every register but Produtores refuses (12); inside it, Incluir and Excluir do (2).
        Assert.Equal(13, cadastros.Items.Count)
        Assert.True(abriu)
        Assert.Equal(14, Ambiente.Mensagens.Where(Function(m) m = "Somente o administrador do sistema tem acesso a esta opção.").Count)
        Assert.Contains("Você não pode fazer alterações no cadastro de outro produtor.", Ambiente.Mensagens)
        Assert.Contains("Você não pode alterar a senha de outro produtor.", Ambiente.Mensagens)
        ' The count of two shows that neither the refused Incluir nor the refused Excluir changed
        ' the table.
        Assert.Equal("2", lista("select count(*) from produtores"))

        ' The next start loads the users again; the login then takes the new password only.
        cn.Open()
        ' carrega_tabela fills the "usuarios" table of dsParametros from produtores, ordered by
        ' ordem. It needs the shared connection open, so the connection is opened before it and
        ' closed after, the same way the tests leave cn closed elsewhere.
        carrega_tabela("usuarios", "produtores", "ordem", dsParametros)
        cn.Close()
        ' confere_usuario checks against the reloaded table, so the wrong password must fail even
        ' though the right one is stored.
        Assert.False(frmLogin.confere_usuario(2, "outra"))
        Assert.True(frmLogin.confere_usuario(2, "segredo"))
        ' Logging in with the new password keeps ANA a non-administrator.
        Assert.Equal("N", stUsuario.TIPOUSUARIO)
    End Sub

    <Fact>
    Public Sub Produtor_recebe_assinatura()
        Ambiente.Inicia()
        Dim arquivo As String = imagem("AssinaturaProdutor")
        abre(Global.PrisaTec.My.MyProject.Forms.frmProdutores,
            Sub(f) mantem(Of frmProdutoresLogotipo)(f.cmdAssinatura,
                       Sub(l)
                           ' The signature file goes in txtLogoEmail, and the saved name ends in
                           ' "e" rather than "i".
                           l.txtLogoEmail.Text = arquivo
                           l.txtNomeAssi.Text = "Administrador - Corretora"
                           l.chkAsse.Checked = True
                           l.cmdSalvar.PerformClick()
                       End Sub))

        ' logoi stays empty, and ifnull turns it into "" for the join. logoe becomes "00001e.bmp"
        ' for producer 1, and the checked box is stored as 1.
        Assert.Equal("|00001e.bmp|Administrador - Corretora|1", lista("select ifnull(logoi, '') || '|' || logoe || '|' || nomeassi || '|' || chkasse from produtores where codigo = 1"))
        Assert.True(File.Exists(Path.Combine(Ambiente.Pasta, "AssinaturaProdutor", "00001e.bmp")))
    End Sub

    <Fact>
    Public Sub Coberturas_incluidas_alterada_ordenada_e_excluida()
        Ambiente.Inicia()
        ' The branch chosen here scopes the coverage list, which is why the final query filters on
        ' ramo = 2.
        escolhe_ramo(2)
        Dim apos_mover As String = ""
        abre(Global.PrisaTec.My.MyProject.Forms.frmCoberturas,
            Sub(f) apos_mover = ciclo(Of frmCoberturasManutencao)(f, f.dbg, "NOME", {"INCÊNDIO", "ROUBO"}, "ROUBO E FURTO",
                       Sub(m, nome)
                           m.txtNome.Text = nome
                           ' A numeric coverage takes its default value in the program's number
                           ' format, with a dot for thousands and a comma for decimals.
                           m.optNumerico.Checked = True
                           m.txtVlpadrao.Text = "10.000,00"
                           m.cmdSalvar.PerformClick()
                       End Sub,
                       "insert into orccoberturas (codorc, codcobertura) select 1, codigo from coberturas where descricao = 'ROUBO E FURTO'"))

        ' Branch 2 has no other coverages here, so the list after the move holds just the two new
        ' rows.
        Assert.Equal("ROUBO E FURTO|INCÊNDIO", apos_mover)
        Assert.Equal("ROUBO E FURTO", lista("select descricao from coberturas where ramo = 2 order by ordem"))
        Assert.Contains(Ambiente.Mensagens, Function(m) m.StartsWith("Esta cobertura está sendo utilizado"))
    End Sub

    <Fact>
    Public Sub Clausulas_incluidas_alterada_ordenada_e_excluida()
        Ambiente.Inicia()
        ' Clauses are scoped by branch as well, and the final query filters on ramo = 2 to match.
        escolhe_ramo(2)
        Dim apos_mover As String = ""
        abre(Global.PrisaTec.My.MyProject.Forms.frmClausulas,
            Sub(f) apos_mover = ciclo(Of frmClausulasManutencao)(f, f.dbg, "NOME", {"VENDAVAL", "DANOS ELÉTRICOS"}, "DANOS ELÉTRICOS 2",
                       Sub(m, nome)
                           m.txtNome.Text = nome
                           m.cmdSalvar.PerformClick()
                       End Sub,
                       "insert into orcclausulas (codorc, codclausula) select 1, codigo from clausulas where descricao = 'DANOS ELÉTRICOS 2'"))

        Assert.Equal("DANOS ELÉTRICOS 2|VENDAVAL", apos_mover)
        Assert.Equal("DANOS ELÉTRICOS 2", lista("select descricao from clausulas where ramo = 2 order by ordem"))
        Assert.Contains(Ambiente.Mensagens, Function(m) m.StartsWith("Esta cláusula está sendo utilizado"))
    End Sub

    <Fact>
    Public Sub Formas_de_pagamento_incluidas_alterada_ordenada_e_excluida()
        Ambiente.Inicia()
        Dim apos_mover As String = ""
        abre(Global.PrisaTec.My.MyProject.Forms.frmFormas,
            Sub(f) apos_mover = ciclo(Of frmFormasManutencao)(f, f.dbg, "NOME", {"À VISTA", "3 VEZES"}, "1 + 2 VEZES",
                       Sub(m, nome)
                           m.txtNome.Text = nome
                           ' Only the altered row changes the installment count. Index 2 of cmbQtd
                           ' is stored as qtd 3, as the final query shows with "1 + 2 VEZES 3".
                           If nome = "1 + 2 VEZES" Then m.cmbQtd.SelectedIndex = 2
                           m.cmdSalvar.PerformClick()
                       End Sub,
                       "insert into orcpagto (codorc, codformapag) select 1, codigo from formapag where descricao = '1 + 2 VEZES'"))

        Assert.Equal("1 + 2 VEZES|À VISTA", apos_mover)
        Assert.Equal("1 + 2 VEZES 3", lista("select descricao || ' ' || qtd from formapag order by ordem"))
        Assert.Contains(Ambiente.Mensagens, Function(m) m.StartsWith("Esta forma de pagamento está sendo utilizada"))
    End Sub

    <Fact>
    Public Sub Observacoes_incluidas_alterada_ordenada_e_excluida()
        Ambiente.Inicia()
        ' Notes are opened with branch 1 chosen, but optTodos makes them apply to every branch.
        escolhe_ramo(1)
        Dim apos_mover As String = ""
        abre(Global.PrisaTec.My.MyProject.Forms.frmObs,
            Sub(f) apos_mover = ciclo(Of frmObsManutencao)(f, f.dbg, "NOME", {"VALIDADE DE 5 DIAS", "SUJEITO A VISTORIA"}, "SUJEITO A VISTORIA PRÉVIA",
                       Sub(m, nome)
                           m.txtNome.Text = nome
                           m.optTodos.Checked = True
                           m.cmdSalvar.PerformClick()
                       End Sub,
                       "insert into orcobs (codorc, codobs) select 1, codobs from observacoes where descricao = 'SUJEITO A VISTORIA PRÉVIA'"))

        Assert.Equal("SUJEITO A VISTORIA PRÉVIA|VALIDADE DE 5 DIAS", apos_mover)
        Assert.Equal("SUJEITO A VISTORIA PRÉVIA", lista("select descricao from observacoes order by ordem"))
        Assert.Contains(Ambiente.Mensagens, Function(m) m.StartsWith("Esta observação está sendo utilizado"))
    End Sub

    ''' <summary>Status, channels, salutations and fax notices share frmBasicos; status stands for them.</summary>
    <Fact>
    Public Sub Tabelas_basicas_incluidas_alterada_ordenada_e_excluida()
        Ambiente.Inicia()
        ' frmBasicos takes its title, table and key column from stBasicos, so these must be set
        ' before the form opens. Here they point it at the status table.
        stBasicos.TITULO = "Status do Orçamento"
        stBasicos.TABELA = "status"
        stBasicos.CAMPOCODIGO = "codstatus"
        stBasicos.CAMPOMAXLENGHT = 15
        Dim apos_mover As String = ""
        Dim alterado As String = ""
        abre(Global.PrisaTec.My.MyProject.Forms.frmBasicos,
            Sub(f)
                ' The list is read through the DESCRICAO column, because that is the column
                ' frmBasicos shows.
                apos_mover = ciclo(Of frmBasicosManutencao)(f, f.dbg, "DESCRICAO", {"AGUARDANDO", "CANCELADO"}, "DESISTIU",
                       Sub(m, nome)
                           m.txtBasico.Text = nome
                           m.cmdSalvar.PerformClick()
                       End Sub,
                       "insert into orcamento (codstatus, cliente) select codigo, 'CLIENTE' from status where descricao = 'DESISTIU'")
                ' The user sorts the list by a click on its header, then edits and deletes.
                f.dbg.Sort(f.dbg.Columns("DESCRICAO"), ComponentModel.ListSortDirection.Descending)
                ' With the grid sorted, the row clicked is not the row at the same position in the
                ' underlying data. alterado records what the dialog actually loaded.
                seleciona(f.dbg, "DESCRICAO", "EM ANDAMENTO")
                mantem(Of frmBasicosManutencao)(f.cmdAlterar, Sub(m)
                                                                  alterado = m.txtBasico.Text
                                                                  m.txtBasico.Text = "EM ANÁLISE"
                                                                  m.cmdSalvar.PerformClick()
                                                              End Sub)
                ' NÃO FECHADO is selected before a second sort. The final list shows that the
                ' delete still removed that record and not whatever row landed in its place.
                seleciona(f.dbg, "DESCRICAO", "NÃO FECHADO")
                f.dbg.Sort(f.dbg.Columns("DESCRICAO"), ComponentModel.ListSortDirection.Descending)
                f.cmdExcluir.PerformClick()
            End Sub)

        ' EndsWith is used because the shipped status rows come before the two new ones.
        Assert.EndsWith("|DESISTIU|AGUARDANDO", apos_mover)
        Assert.Equal("EM ANDAMENTO", alterado)
        ' The final list shows EM ANDAMENTO renamed, NÃO FECHADO deleted, AGUARDANDO deleted and
        ' DESISTIU kept because it is in use.
        Assert.Equal("EM ANÁLISE|FECHADO|DESISTIU", lista("select descricao from status order by ordem"))
        ' A new row gets ordem = its codigo ("update ... set ordem=@pordem where codigo=@pordem", one
        ' parameter for both names): AGUARDANDO 4 and CANCELADO 5; the move swapped their ordem.
        Assert.Equal("5:4", lista("select codigo || ':' || ordem from status where descricao = 'DESISTIU'"))
        ' The refusal message is shared by every table that frmBasicos serves.
        Assert.Contains(Ambiente.Mensagens, Function(m) m.StartsWith("Este registro está sendo utilizado"))
    End Sub

    <Fact>
    Public Sub Cores_incluidas_alterada_e_excluida()
        Ambiente.Inicia()
        ' Colours have no arrow buttons, so ciclo's return is discarded.
        abre(Global.PrisaTec.My.MyProject.Forms.frmCores,
            Sub(f) ciclo(Of frmCoresManutencao)(f, f.dbgCores, "COR", {"VERMELHO", "AMARELO"}, "OURO",
                       Sub(m, nome)
                           m.txtCor.Text = nome
                           ' The chosen colour is stored by name in fundotit. Only the altered row
                           ' ends up with Gold, because the row that kept Red was deleted.
                           m.cmbFundoTit.Color = If(nome = "OURO", Color.Gold, Color.Red)
                           m.cmdSalvar.PerformClick()
                       End Sub,
                       "insert into orcamento (corimp, cliente) select codigo, 'CLIENTE' from cores where descricao = 'OURO'"))

        ' Codes above 3 are the rows added here. The shipped AZUL, CINZA and VERDE show only their
        ' description, VERMELHO is gone, and OURO survives because it is in use.
        Assert.Equal("AZUL|CINZA|VERDE|OURO Gold", lista("select descricao || case when codigo > 3 then ' ' || fundotit else '' end from cores order by codigo"))
        Assert.Contains("Esta cor esta sendo utilizada em algum orçamento. Não pode ser excluída.", Ambiente.Mensagens)
    End Sub

    <Fact>
    Public Sub Classes_de_bonus_incluidas_alterada_e_excluida()
        Ambiente.Inicia()
        abre(Global.PrisaTec.My.MyProject.Forms.frmBonus,
            Sub(f) ciclo(Of frmBonusManutencao)(f, f.dbg, "DESCRICAO", {"CLASSE 11", "CLASSE 12"}, "CLASSE 12 ESPECIAL",
                       Sub(m, nome)
                           m.txtDescr.Text = nome
                           m.cmdSalvar.PerformClick()
                       End Sub,
                       "insert into orcitens (codorc, codbonus) select 1, codigo from apoiobonus where descricao = 'CLASSE 12 ESPECIAL'"))

        ' The first bonus class included is the one deleted.
        Assert.Equal("0", lista("select count(*) from apoiobonus where descricao = 'CLASSE 11'"))
        ' The renamed class is kept, and only once: the alteration did not add a row.
        Assert.Equal("1", lista("select count(*) from apoiobonus where descricao = 'CLASSE 12 ESPECIAL'"))
        Assert.Contains(Ambiente.Mensagens, Function(m) m.StartsWith("Esta classe de bônus está sendo utilizada"))
    End Sub

End Class
