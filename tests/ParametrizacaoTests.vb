''' <summary>
''' Parametrizações/Relatórios tab: health plans and their price table,
''' the interest wizard, products and their configuration, the calculation method, statistics and
''' the quote report, through the forms the program opens.
''' </summary>
Public Class ParametrizacaoTests

    ''' <summary>
    ''' Goes through CurrentCell, BeginEdit and EndEdit instead of writing Cell.Value, so the value
    ''' is committed the way typing would commit it. EditingControl exists only between BeginEdit
    ''' and EndEdit, so these steps must stay in this order.
    ''' </summary>
    Private Shared Sub digita(ByVal g As DataGridView, ByVal coluna As String, ByVal linha As Integer, ByVal texto As String)
        g.CurrentCell = g(coluna, linha)
        g.BeginEdit(True)
        g.EditingControl.Text = texto
        g.EndEdit()
    End Sub

    <Fact>
    Public Sub Plano_de_saude_com_tabela_de_precos_calcula_o_orcamento_saude()
        Ambiente.Inicia()
        ' This is the only insurer seeded here, so SelectedIndex 0 in the plan form below picks
        ' it.
        Ambiente.Executa("insert into seguradoras (codigo, descricao, saude, situacao, padrao, metodo, ordem) values (1, 'VIVA SAÚDE', 'S', 'A', 'N', 2, 1)")
        abre(Global.PrisaTec.My.MyProject.Forms.frmCadastrodePlanos,
            Sub(f)
                ' With no plan listed, Tabela de Preços leaves quietly and the list stays usable.
                f.cmdTabela.PerformClick()
                frmLogin.reabilita_janelas(Nothing, EventArgs.Empty)  ' what the program runs when idle
                ' No frmTabeladePreco left open shows that cmdTabela on the empty list opened
                ' nothing.
                Assert.False(Application.OpenForms.OfType(Of frmTabeladePreco).Any())
                For Each nome In {"VIVA MASTER", "VIVA BÁSICO"}
                    mantem(Of frmPlanosManutencao)(f.cmdIncluir,
                        Sub(m)
                            m.cmbSeguradora.SelectedIndex = 0
                            m.txtPlano.Text = nome
                            m.cmdSalvar.PerformClick()
                        End Sub)
                Next
                ' The row is renamed to VIVA ESSENCIAL and then deleted under that new name. The
                ' deletion therefore only finds its row if the rename was saved.
                seleciona(f.dbg, "PLANO", "VIVA BÁSICO")
                mantem(Of frmPlanosManutencao)(f.cmdAlterar,
                    Sub(m)
                        m.txtPlano.Text = "VIVA ESSENCIAL"
                        m.cmdSalvar.PerformClick()
                    End Sub)
                seleciona(f.dbg, "PLANO", "VIVA ESSENCIAL")
                ' The final assertion, which expects only VIVA MASTER, is what shows this deletion
                ' took effect.
                f.cmdExcluir.PerformClick()
                seleciona(f.dbg, "PLANO", "VIVA MASTER")
                mantem(Of frmTabeladePreco)(f.cmdTabela,
                    Sub(t)
                        t.dbg.Rows.Add(0, 18, "100")
                        t.dbg.Rows.Add(19, 58, "200")
                        t.dbg.Rows.Add(59, 120, "300")
                        t.cmdSalvar.PerformClick()
                    End Sub)
            End Sub)

        Assert.Equal("VIVA MASTER", lista("select descricao from produto where ramo = 5"))
        Assert.Equal("0-18:100|19-58:200|59-120:300", lista("select inicio || '-' || final || ':' || cast(preco as integer) from tabsaude order by inicio"))

        ' A Saúde quote for a 30-year-old takes the price of the 19-58 band.
        escolhe_ramo(5)
        wn_codorc = 0
        ' The price is copied out inside the callback because the form is disposed there. It is
        ' only checked after ShowDialog returns.
        Dim preco As String = ""
        Ambiente.AoAbrir(Of frmOrcamentoSaude)(
            Sub(o)
                o.txtSeguradora.Text = "VIVA"
                o.dbg.CurrentCell = o.dbg("SEGURADORA", 0)
                o.cmdIncluiSeguradora.PerformClick()
                o.tabOrcamento.SelectedIndex = 2
                o.txtBem.Text = "JOÃO"
                ' The birth date and the typed age agree on 30. Whichever one the lookup uses, 30
                ' falls in the 19-58 band, so the price is 200.
                o.dteNascimento.DateTime = Today.AddYears(-30)
                o.txtIdade.Text = "30"
                o.cmdIncluiBem.PerformClick()
                o.tabOrcamento.SelectedIndex = 5
                o.cmdCalcular.PerformClick()
                ' Column 2 of the first payment row holds the computed price. Appending "" turns a
                ' Nothing cell value into an empty string instead of failing.
                preco = o.dbgFormas(2, 0).Value & ""
                o.Dispose()
            End Sub)
        Global.PrisaTec.My.MyProject.Forms.frmOrcamentoSaude.ShowDialog()
        sem_falhas()
        Assert.Equal(dinheiro(200), preco)
    End Sub

    <Fact>
    Public Sub Assistente_de_juros_configura_o_produto_e_pergunta_antes_de_refazer()
        Ambiente.Inicia()
        Ambiente.Executa("insert into seguradoras (codigo, descricao, saude, situacao, padrao, metodo, ordem) values (1, 'ALFA', 'N', 'A', 'N', 1, 1), (2, 'BETA', 'N', 'A', 'N', 2, 2)")
        Ambiente.Executa("insert into produto (codigo, descricao, ramo, seguradora, ordem) values (1, 'AUTO ALFA', 1, 1, 1), (2, 'AUTO BETA', 1, 2, 2), (3, 'AUTO BETA PLUS', 1, 2, 3)")
        ' Two payment forms, one and three installments, give the wizard grid two price rows: row
        ' 0 is typed as 1050 and row 1 as 380.
        Ambiente.Executa("insert into formapag (codigo, descricao, qtd, padraoexibe, pessoas, ordem) values (1, 'À VISTA', 1, 'S', 'N', 1), (2, '3 VEZES', 3, 'S', 'N', 2)")
        ' Counts how often the wizard form opens. The second run, answered No, must leave it at 1.
        Dim assistentes As Integer = 0
        ' The selection dialogs are queued in the order the wizard asks for them: ramo, then
        ' insurer, then product.
        Ambiente.AoAbrir(Of frmRamosSelecionar)(
            Sub(r)
                r.dbgRamos.CurrentCell = r.dbgRamos(1, 0)
                r.cmdConfirma.PerformClick()
            End Sub)
        Ambiente.AoAbrir(Of frmSeguradorasSelecionar)(
            Sub(s)
                seleciona(s.dbgSeguradoras, "descricao", "BETA")
                s.cmdConfirma.PerformClick()
            End Sub)
        Ambiente.AoAbrir(Of frmProdutosSelecionar)(
            Sub(p)
                seleciona(p.dbgProdutos, "descricao", "AUTO BETA PLUS")
                p.cmdConfirma.PerformClick()
            End Sub)
        Ambiente.AoAbrir(Of frmAssistente)(
            Sub(a)
                assistentes += 1
                ' The CA value of 50 is stored as produto.valorca for product 3. The values are
                ' set before Avançar and the prices are typed after it.
                a.calCA.Value = 50
                a.calAvista.Value = 1050
                a.cmdAvancar.PerformClick()
                digita(a.dbg, "PRECO", 0, "1050")
                digita(a.dbg, "PRECO", 1, "380")
                a.cmdSalvar.PerformClick()
            End Sub)
        ' Clicking the lstAssistente entry on the main window's list starts the wizard, and the
        ' callbacks queued above then run.
        clica(Global.PrisaTec.My.MyProject.Forms.frmPrincipal.lstParametrizacao, "lstAssistente")

        sem_falhas()
        Assert.Equal(2, stSeguradora.METODO)
        ' Exactly one prod_juros row with existe = 'S' is expected: product 3, insurer 2, ramo 1.
        Assert.Equal("3:2:1", lista("select produto || ':' || seguradora || ':' || ramo from prod_juros where existe = 'S'"))
        Assert.Equal("50", lista("select cast(valorca as integer) from produto where codigo = 3"))
        Assert.Contains("Parametrização efetuada com sucesso!", Ambiente.Mensagens)

        ' Run again: the product has rates, so the wizard asks first, and No leaves them as they are.
        Ambiente.Resposta = MsgBoxResult.No
        clica(Global.PrisaTec.My.MyProject.Forms.frmPrincipal.lstParametrizacao, "lstAssistente")
        Assert.Equal(1, assistentes)
        Assert.Contains("Este produto já tem configurações de juros cadastradas. Deseja refazer as configurações ?", Ambiente.Mensagens)
    End Sub

    <Fact>
    Public Sub Nao_administrador_nao_entra_nos_cadastros_de_parametrizacao()
        Ambiente.Inicia()
        ' With TIPOUSUARIO "N", each of the four entries should give the refusal message once,
        ' making 4 in all.
        stUsuario.TIPOUSUARIO = "N"
        For Each tag In {"lstPlanos", "lstAssistente", "lstProdutos", "lstCalculo"}
            clica(Global.PrisaTec.My.MyProject.Forms.frmPrincipal.lstParametrizacao, tag)
        Next
        ' Counting exact matches keeps any other messages from affecting the result.
        Assert.Equal(4, Ambiente.Mensagens.Where(Function(m) m = "Somente o administrador do sistema tem acesso a esta opção.").Count)
    End Sub

    <Fact>
    Public Sub Produto_incluido_configurado_e_alterado()
        Ambiente.Inicia()
        ' The two residential coverages (ramo 2) become the configuration grid's rows.
        ' escolhe_ramo(2) gives the new product ramo 2.
        Ambiente.Executa("insert into seguradoras (codigo, descricao, saude, situacao, padrao, metodo, ordem) values (1, 'ALFA', 'N', 'A', 'N', 2, 1)")
        Ambiente.Executa("insert into coberturas (codigo, ramo, descricao, situacao, padrao, padraoexibe, ordem) values (1, 2, 'INCÊNDIO', 'N', '', 'S', 1), (2, 2, 'ROUBO', 'N', '', 'S', 2)")
        escolhe_ramo(2)
        abre(Global.PrisaTec.My.MyProject.Forms.frmCadastrodeProdutos,
            Sub(f)
                mantem(Of frmProdutosManutencao)(f.cmdIncluir,
                    Sub(m)
                        m.cmbSeguradora.SelectedIndex = 0
                        m.txtProduto.Text = "RESIDENCIAL ALFA"
                        m.optPrimeiraDiferente.Checked = True
                        m.cmdSalvar.PerformClick()
                    End Sub)
                seleciona(f.dbg, "PRODUTO", "RESIDENCIAL ALFA")
                mantem(Of frmConfiguraProduto)(f.cmdConfigura,
                    Sub(c)
                        c.txtObs1.Text = "FRANQUIA DE ROUBO SÓ COM ALARME"
                        c.dbg("FRANQUIA", 1).Value = "10% DOS PREJUÍZOS"
                        c.cmdSalvar.PerformClick()
                    End Sub)
                seleciona(f.dbg, "PRODUTO", "RESIDENCIAL ALFA")
                mantem(Of frmProdutosManutencao)(f.cmdAlterar,
                    Sub(m)
                        m.txtProduto.Text = "RESIDENCIAL ALFA MAIS"
                        m.chkExibirNome.Checked = True
                        m.cmdSalvar.PerformClick()
                    End Sub)
            End Sub)

        ' (ordem = codigo) is a SQL comparison giving 1 when the new product's order equals its
        ' code.
        Assert.Equal("RESIDENCIAL ALFA MAIS|2|1|1|D|1|FRANQUIA DE ROUBO SÓ COM ALARME", lista("select descricao || '|' || ramo || '|' || seguradora || '|' || (ordem = codigo) || '|' || tipoparcela || '|' || exibirnomeproduto || '|' || obs1 from produto"))
        Assert.Equal("2:1:10% DOS PREJUÍZOS", lista("select codcobertura || ':' || seguradora || ':' || descrfranquia from prod_franquia"))
    End Sub

    <Fact>
    Public Sub Metodo_de_calculo_alterado_fica_gravado()
        Ambiente.Inicia()
        Ambiente.Executa("insert into seguradoras (codigo, descricao, saude, situacao, padrao, metodo, ordem) values (1, 'ALFA', 'N', 'A', 'N', 2, 1), (2, 'BETA', 'N', 'A', 'N', 2, 2), (3, 'VIVA', 'S', 'A', 'N', 2, 3)")
        abre(Global.PrisaTec.My.MyProject.Forms.frmMetodo,
            Sub(f)
                seleciona(f.dbgSeguradoras, "NOME", "BETA")
                ' BETA moves from method 2 to method 1. After reopening, BETA shows optMetodo1
                ' checked, and the table keeps ALFA and VIVA at 2.
                f.optMetodo1.Checked = True
                f.cmdSalvar.PerformClick()
            End Sub)

        Dim visto As String = ""
        abre(Global.PrisaTec.My.MyProject.Forms.frmMetodo,
            Sub(f)
                seleciona(f.dbgSeguradoras, "NOME", "BETA")
                visto = f.dbgSeguradoras.Rows.Count & "|" & f.optMetodo1.Checked
            End Sub)

        Assert.Equal("2|True", visto)
        Assert.Equal("ALFA:2|BETA:1|VIVA:2", lista("select descricao || ':' || metodo from seguradoras order by codigo"))
    End Sub

    ''' <summary>Three quotes this month (two auto by the administrator, one residential by ANA) and one older.</summary>
    Private Shared Sub semeia_orcamentos()
        ' ANA is producer 2. Producer 1 is reported as ADMINISTRADOR in the assertions that
        ' follow.
        Ambiente.Executa("insert into produtores (codigo, descricao, ordem, adm) values (2, 'ANA', 2, 'N')")
        ' Dates are passed as "yyyy-MM-dd 00:00:00" text, filling the four ? placeholders in
        ' order. Three quotes are dated today, and FÁBIO's is two months back, outside the
        ' seven-day windows the tests use.
        Dim hoje As String = Today.ToString("yyyy-MM-dd") & " 00:00:00"
        Dim antigo As String = Today.AddMonths(-2).ToString("yyyy-MM-dd") & " 00:00:00"
        ' Per the assertions, codramo 1 is reported as AUTOMÓVEL and 2 as RESIDENCIAL, and
        ' codcanal 1 as TELEFONE and 2 as E-MAIL. Only DÉBORA has a fax.
        Ambiente.Executa("insert into orcamento (codorc, dataorc, codramo, codprodutor, codcanal, codstatus, cliente, fone, fax, vencimento) values " &
                         "(1, ?, 1, 1, 1, 1, 'CARLOS', '1111-1111', '', '10/10/2030'), (2, ?, 1, 2, 2, 2, 'DÉBORA', '2222-2222', '3333-3333', ''), " &
                         "(3, ?, 2, 2, 2, 1, 'EDUARDO', '', '', ''), (4, ?, 2, 1, 1, 1, 'FÁBIO', '', '', '')", hoje, hoje, hoje, antigo)
    End Sub

    <Fact>
    Public Sub Estatisticas_contam_os_orcamentos_do_periodo()
        Ambiente.Inicia()
        semeia_orcamentos()
        Dim porRamo As String = "", porProdutor As String = "", total As String = ""
        abre(Global.PrisaTec.My.MyProject.Forms.frmEstatisticas,
            Sub(f)
                ' Seven days back through today keeps quotes 1 to 3 and leaves out FÁBIO's.
                f.dteInicio.Value = Today.AddDays(-7)
                f.dteFinal.Value = Today
                ' Index 0 groups by ramo and index 1 by producer. Each grid row is read as cell 0
                ' (name) and cell 1 (count).
                f.cmbAgrupar.SelectedIndex = 0
                f.cmdAtualizar.PerformClick()
                porRamo = String.Join("|", f.dbg.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(0).Value & ":" & r.Cells(1).Value))
                total = f.lblTotal.Text
                f.cmbAgrupar.SelectedIndex = 1
                f.cmdAtualizar.PerformClick()
                porProdutor = String.Join("|", f.dbg.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(0).Value & ":" & r.Cells(1).Value))
            End Sub)

        ' Auto has CARLOS and DÉBORA (2), residential has EDUARDO (1). The administrator has only
        ' CARLOS, since FÁBIO's quote is too old, and ANA has DÉBORA and EDUARDO (2). The total is
        ' 3.
        Assert.Equal("AUTOMÓVEL:2|RESIDENCIAL:1", porRamo)
        Assert.Equal("ADMINISTRADOR:1|ANA:2", porProdutor)
        Assert.EndsWith(": 3", total)
    End Sub

    <Fact>
    Public Sub Relatorio_lista_os_orcamentos_do_periodo()
        Ambiente.Inicia()
        semeia_orcamentos()
        Dim linhas As String = ""
        abre(Global.PrisaTec.My.MyProject.Forms.frmRelatorio,
            Sub(f)
                f.dteInicio.Value = Today.AddDays(-7)
                f.dteFinal.Value = Today
                f.cmdAtualizar.PerformClick()
                ' The rows are read from frmPrincipal's DsRelatorio dataset rather than from the
                ' form, with each row's fields joined by ';'.
                linhas = String.Join("|", Global.PrisaTec.My.MyProject.Forms.frmPrincipal.DsRelatorio.relatorio.Rows.Cast(Of DataRow) _
                    .Select(Function(r) String.Join(";", r.ItemArray.Select(Function(v) v.ToString))))
            End Sub)

        Dim hoje As String = Today.ToString("dd/MM/yyyy")
        ' The fields are code, client, date, due date, ramo, producer, channel and phone. A fax is
        ' appended after " / " only for DÉBORA, and FÁBIO's older quote is absent.
        Assert.Equal("1;CARLOS;" & hoje & ";10/10/2030;AUTOMÓVEL;ADMINISTRADOR;TELEFONE;1111-1111|" &
                     "2;DÉBORA;" & hoje & ";;AUTOMÓVEL;ANA;E-MAIL;2222-2222 / 3333-3333|" &
                     "3;EDUARDO;" & hoje & ";;RESIDENCIAL;ANA;E-MAIL;", linhas)
    End Sub

End Class
