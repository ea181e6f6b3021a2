Imports System.IO

''' <summary>
''' Registers tab (issue 11, jobs J34-J45): each register through its list form and its
''' maintenance dialog, as the program opens them: two rows included, one altered, one moved up,
''' one deleted, and the delete of a row still in use refused with its message.
''' </summary>
Public Class CadastrosTests

    ''' <summary>Opens maintenance dialog T with botao and fills it with preenche (which saves).</summary>
    Private Shared Sub mantem(Of T As Form)(ByVal botao As Button, ByVal preenche As Action(Of T))
        Ambiente.AoAbrir(Of T)(preenche)
        botao.PerformClick()
    End Sub

    Private Shared Sub seleciona(ByVal g As DataGridView, ByVal coluna As String, ByVal texto As String)
        For Each r As DataGridViewRow In g.Rows
            If r.Cells(coluna).Value & "" = texto Then
                g.CurrentCell = r.Cells(coluna)
                Exit Sub
            End If
        Next
        Throw New Exception("linha não encontrada: " & texto)
    End Sub

    Private Shared Function textos(ByVal g As DataGridView, ByVal coluna As String) As String
        Return String.Join("|", g.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(coluna).Value & ""))
    End Function

    Private Shared Function lista(ByVal sql As String, ParamArray valores() As Object) As String
        Return String.Join("|", Ambiente.Consulta(sql, valores).Rows.Cast(Of DataRow).Select(Function(r) r(0).ToString))
    End Function

    Private Shared Sub sem_falhas()
        For Each m In Ambiente.Mensagens
            Assert.False(m.StartsWith("Falha") OrElse m.StartsWith("Erro"), m)
        Next
    End Sub

    Private Shared Sub escolhe_ramo(ByVal codigo As Integer)
        Dim r As DataRow = Ambiente.Consulta("select codigo, descricao, auto, pessoas, saude, poriof from ramos where codigo = ?", codigo).Rows(0)
        stRamo.CODIGO = r("codigo") : stRamo.DESCRICAO = r("descricao") : stRamo.AUTO = r("auto")
        stRamo.PESSOAS = r("pessoas") : stRamo.SAUDE = r("saude") : stRamo.PORIOF = r("poriof")
    End Sub

    <Fact>
    Public Sub Ramos_incluidos_alterado_ordenado_e_excluido()
        Ambiente.Inicia()
        Dim apos_mover As String = ""
        Ambiente.AoAbrir(Of frmRamos)(
            Sub(f)
                For Each nome In {"TRANSPORTE", "NÁUTICO"}
                    mantem(Of frmRamosManutencao)(f.cmdIncluir,
                        Sub(m)
                            m.txtRamo.Text = nome
                            m.calIOF.Value = 7.38D
                            m.txtCabecalho1.Text = "Bem"
                            m.txtCabecalho2.Text = "Bens"
                            m.cmdSalvar.PerformClick()
                        End Sub)
                Next
                seleciona(f.dbgRamos, "NOME", "NÁUTICO")
                mantem(Of frmRamosManutencao)(f.cmdAlterar,
                    Sub(m)
                        m.txtRamo.Text = "AERONÁUTICO"
                        m.cmdSalvar.PerformClick()
                    End Sub)
                seleciona(f.dbgRamos, "NOME", "AERONÁUTICO")
                f.cmdCima.PerformClick()
                apos_mover = textos(f.dbgRamos, "NOME")
                Ambiente.Executa("insert into orcamento (codramo, cliente) select codigo, 'CLIENTE' from ramos where descricao = 'AERONÁUTICO'")
                seleciona(f.dbgRamos, "NOME", "AERONÁUTICO")
                f.cmdExcluir.PerformClick()
                seleciona(f.dbgRamos, "NOME", "TRANSPORTE")
                f.cmdExcluir.PerformClick()
                seleciona(f.dbgRamos, "NOME", "AUTOMÓVEL")
                f.cmdExcluir.PerformClick()
                f.cmdVoltar.PerformClick()
            End Sub)
        Global.PrisaTec.My.MyProject.Forms.frmRamos.ShowDialog()

        sem_falhas()
        Assert.EndsWith("|SAÚDE|AERONÁUTICO|TRANSPORTE", apos_mover)
        Assert.Equal("AUTOMÓVEL|RESIDENCIAL|EMPRESARIAL|VIDA|SAÚDE|AERONÁUTICO", lista("select descricao from ramos order by ordem"))
        Assert.Contains(Ambiente.Mensagens, Function(m) m.StartsWith("Este ramo está sendo utilizado"))
        Assert.Contains(Ambiente.Mensagens, Function(m) m.StartsWith("Este é um ramo padronizado"))
    End Sub

    <Fact>
    Public Sub Seguradoras_incluidas_alterada_ordenada_e_excluida()
        Ambiente.Inicia()
        Dim apos_mover As String = ""
        Ambiente.AoAbrir(Of frmSeguradoras)(
            Sub(f)
                For Each nome In {"ALFA", "BETA"}
                    mantem(Of frmSeguradorasManutencao)(f.cmdIncluir,
                        Sub(m)
                            m.txtNome.Text = nome
                            m.optTodos.Checked = True
                            m.cmdSalvar.PerformClick()
                        End Sub)
                Next
                seleciona(f.dbgSeguradoras, "NOME", "BETA")
                mantem(Of frmSeguradorasManutencao)(f.cmdAlterar,
                    Sub(m)
                        m.txtNome.Text = "BETA SEGUROS"
                        m.cmdSalvar.PerformClick()
                    End Sub)
                seleciona(f.dbgSeguradoras, "NOME", "BETA SEGUROS")
                f.cmdCima.PerformClick()
                apos_mover = textos(f.dbgSeguradoras, "NOME")
                Ambiente.Executa("insert into orcpagto (codorc, codproduto) select 1, min(produto.codigo) from produto inner join seguradoras on produto.seguradora = seguradoras.codigo where seguradoras.descricao = 'BETA SEGUROS'")
                seleciona(f.dbgSeguradoras, "NOME", "BETA SEGUROS")
                f.cmdExcluir.PerformClick()
                seleciona(f.dbgSeguradoras, "NOME", "ALFA")
                f.cmdExcluir.PerformClick()
                f.cmdVoltar.PerformClick()
            End Sub)
        Global.PrisaTec.My.MyProject.Forms.frmSeguradoras.ShowDialog()

        sem_falhas()
        Assert.Equal("BETA SEGUROS|ALFA", apos_mover)
        Assert.Equal("BETA SEGUROS", lista("select descricao from seguradoras order by ordem"))
        ' An insurer of all branches gets one product per branch; ALFA's went with it.
        Assert.Equal("5|0", lista("select count(*) from produto where seguradora in (select codigo from seguradoras) union all select count(*) from produto where seguradora not in (select codigo from seguradoras)"))
        Assert.Contains(Ambiente.Mensagens, Function(m) m.StartsWith("Esta seguradora está sendo utilizada"))
    End Sub

    <Fact>
    Public Sub Seguradora_recebe_logotipo()
        Ambiente.Inicia()
        Ambiente.Executa("insert into seguradoras (codigo, descricao, saude, situacao, padrao, metodo, ordem) values (1, 'ALFA', 'N', 'A', 'N', 2, 1)")
        Directory.CreateDirectory(Path.Combine(Ambiente.Pasta, "LogoSeguradora"))
        Dim imagem As String = Path.Combine(Ambiente.Pasta, "logo.bmp")
        Using b As New Bitmap(4, 4)
            b.Save(imagem, Imaging.ImageFormat.Bmp)
        End Using
        Ambiente.AoAbrir(Of frmSeguradoras)(
            Sub(f)
                mantem(Of frmSeguradorasLogotipo)(f.cmdLogo,
                    Sub(l)
                        l.txtArqI.Text = imagem
                        l.cmdSalvar.PerformClick()
                    End Sub)
                f.cmdVoltar.PerformClick()
            End Sub)
        Global.PrisaTec.My.MyProject.Forms.frmSeguradoras.ShowDialog()

        sem_falhas()
        Assert.Equal("00001i.bmp", lista("select logoi from seguradoras where codigo = 1"))
        Assert.True(File.Exists(Path.Combine(Ambiente.Pasta, "LogoSeguradora", "00001i.bmp")))
    End Sub

    <Fact>
    Public Sub Produtores_incluidos_alterado_ordenado_e_excluido()
        Ambiente.Inicia()
        Dim apos_mover As String = ""
        Ambiente.AoAbrir(Of frmProdutores)(
            Sub(f)
                For Each nome In {"ANA", "BRUNO"}
                    mantem(Of frmProdutoresManutencao)(f.cmdIncluir,
                        Sub(m)
                            m.txtNome.Text = nome
                            m.txtEmail.Text = nome.ToLower & "@localhost"
                            m.cmdSalvar.PerformClick()
                        End Sub)
                Next
                seleciona(f.dbg, "NOME", "BRUNO")
                mantem(Of frmProdutoresManutencao)(f.cmdAlterar,
                    Sub(m)
                        m.txtNome.Text = "BRUNO COSTA"
                        m.txtFones.Text = "(11) 5555-0000"
                        m.cmdSalvar.PerformClick()
                    End Sub)
                seleciona(f.dbg, "NOME", "BRUNO COSTA")
                f.cmdCima.PerformClick()
                apos_mover = textos(f.dbg, "NOME")
                Ambiente.Executa("insert into orcamento (codprodutor, cliente) select codigo, 'CLIENTE' from produtores where descricao = 'BRUNO COSTA'")
                seleciona(f.dbg, "NOME", "BRUNO COSTA")
                f.cmdExcluir.PerformClick()
                seleciona(f.dbg, "NOME", "ADMINISTRADOR")
                f.cmdExcluir.PerformClick()
                seleciona(f.dbg, "NOME", "ANA")
                f.cmdExcluir.PerformClick()
                f.cmdVoltar.PerformClick()
            End Sub)
        Global.PrisaTec.My.MyProject.Forms.frmProdutores.ShowDialog()

        sem_falhas()
        Assert.Equal("ADMINISTRADOR|BRUNO COSTA|ANA", apos_mover)
        Assert.Equal("ADMINISTRADOR|BRUNO COSTA", lista("select descricao from produtores order by ordem"))
        Assert.Equal("bruno@localhost (11) 5555-0000 N", lista("select email || ' ' || fones || ' ' || adm from produtores where descricao = 'BRUNO COSTA'"))
        Assert.Contains(Ambiente.Mensagens, Function(m) m.StartsWith("Este produtor está sendo utilizado"))
        Assert.Contains(Ambiente.Mensagens, Function(m) m.StartsWith("Este produtor não pode ser excluído pois é o administrador"))
    End Sub

    <Fact>
    Public Sub Produtor_nao_administrador_so_mexe_no_proprio_cadastro_e_entra_com_a_senha()
        Ambiente.Inicia()
        Ambiente.Executa("insert into produtores (codigo, descricao, ordem, adm, senha) values (2, 'ANA', 2, 'N', '')")
        stUsuario.CODUSUARIO = 2
        stUsuario.NOMEUSUARIO = "ANA"
        stUsuario.TIPOUSUARIO = "N"
        Ambiente.AoAbrir(Of frmProdutores)(
            Sub(f)
                f.cmdIncluir.PerformClick()
                seleciona(f.dbg, "NOME", "ADMINISTRADOR")
                f.cmdAlterar.PerformClick()
                f.cmdSenha.PerformClick()
                f.cmdExcluir.PerformClick()
                seleciona(f.dbg, "NOME", "ANA")
                mantem(Of frmProdutoresSenha)(f.cmdSenha,
                    Sub(s)
                        s.txtSenha.Text = "segredo"
                        s.txtConfirma.Text = "segredo"
                        s.cmdSalvar.PerformClick()
                    End Sub)
                f.cmdVoltar.PerformClick()
            End Sub)
        Global.PrisaTec.My.MyProject.Forms.frmProdutores.ShowDialog()

        sem_falhas()
        Assert.Equal(2, Ambiente.Mensagens.Where(Function(m) m = "Somente o administrador do sistema tem acesso a esta opção.").Count)
        Assert.Contains("Você não pode fazer alterações no cadastro de outro produtor.", Ambiente.Mensagens)
        Assert.Contains("Você não pode alterar a senha de outro produtor.", Ambiente.Mensagens)
        Assert.Equal("2", lista("select count(*) from produtores"))

        ' The next start loads the users again; the login then takes the new password only.
        cn.Open()
        carrega_tabela("usuarios", "produtores", "ordem", dsParametros)
        cn.Close()
        Assert.False(frmLogin.confere_usuario(2, "outra"))
        Assert.True(frmLogin.confere_usuario(2, "segredo"))
        Assert.Equal("N", stUsuario.TIPOUSUARIO)
    End Sub

    <Fact>
    Public Sub Produtor_recebe_assinatura()
        Ambiente.Inicia()
        Directory.CreateDirectory(Path.Combine(Ambiente.Pasta, "AssinaturaProdutor"))
        Dim imagem As String = Path.Combine(Ambiente.Pasta, "assinatura.bmp")
        Using b As New Bitmap(4, 4)
            b.Save(imagem, Imaging.ImageFormat.Bmp)
        End Using
        Ambiente.AoAbrir(Of frmProdutores)(
            Sub(f)
                mantem(Of frmProdutoresLogotipo)(f.cmdAssinatura,
                    Sub(l)
                        l.txtLogoEmail.Text = imagem
                        l.txtNomeAssi.Text = "Administrador - Corretora"
                        l.chkAsse.Checked = True
                        l.cmdSalvar.PerformClick()
                    End Sub)
                f.cmdVoltar.PerformClick()
            End Sub)
        Global.PrisaTec.My.MyProject.Forms.frmProdutores.ShowDialog()

        sem_falhas()
        Assert.Equal("|00001e.bmp|Administrador - Corretora|1", lista("select ifnull(logoi, '') || '|' || logoe || '|' || nomeassi || '|' || chkasse from produtores where codigo = 1"))
        Assert.True(File.Exists(Path.Combine(Ambiente.Pasta, "AssinaturaProdutor", "00001e.bmp")))
    End Sub

    <Fact>
    Public Sub Coberturas_incluidas_alterada_ordenada_e_excluida()
        Ambiente.Inicia()
        escolhe_ramo(2)
        Dim apos_mover As String = ""
        Ambiente.AoAbrir(Of frmCoberturas)(
            Sub(f)
                For Each nome In {"INCÊNDIO", "ROUBO"}
                    mantem(Of frmCoberturasManutencao)(f.cmdIncluir,
                        Sub(m)
                            m.txtNome.Text = nome
                            m.optNumerico.Checked = True
                            m.txtVlpadrao.Text = "10.000,00"
                            m.cmdSalvar.PerformClick()
                        End Sub)
                Next
                seleciona(f.dbg, "NOME", "ROUBO")
                mantem(Of frmCoberturasManutencao)(f.cmdAlterar,
                    Sub(m)
                        m.txtNome.Text = "ROUBO E FURTO"
                        m.cmdSalvar.PerformClick()
                    End Sub)
                seleciona(f.dbg, "NOME", "ROUBO E FURTO")
                f.cmdCima.PerformClick()
                apos_mover = textos(f.dbg, "NOME")
                Ambiente.Executa("insert into orccoberturas (codorc, codcobertura) select 1, codigo from coberturas where descricao = 'ROUBO E FURTO'")
                seleciona(f.dbg, "NOME", "ROUBO E FURTO")
                f.cmdExcluir.PerformClick()
                seleciona(f.dbg, "NOME", "INCÊNDIO")
                f.cmdExcluir.PerformClick()
                f.cmdVoltar.PerformClick()
            End Sub)
        Global.PrisaTec.My.MyProject.Forms.frmCoberturas.ShowDialog()

        sem_falhas()
        Assert.Equal("ROUBO E FURTO|INCÊNDIO", apos_mover)
        Assert.Equal("ROUBO E FURTO", lista("select descricao from coberturas where ramo = 2 order by ordem"))
        Assert.Contains(Ambiente.Mensagens, Function(m) m.StartsWith("Esta cobertura está sendo utilizado"))
    End Sub

    <Fact>
    Public Sub Clausulas_incluidas_alterada_ordenada_e_excluida()
        Ambiente.Inicia()
        escolhe_ramo(2)
        Dim apos_mover As String = ""
        Ambiente.AoAbrir(Of frmClausulas)(
            Sub(f)
                For Each nome In {"VENDAVAL", "DANOS ELÉTRICOS"}
                    mantem(Of frmClausulasManutencao)(f.cmdIncluir,
                        Sub(m)
                            m.txtNome.Text = nome
                            m.cmdSalvar.PerformClick()
                        End Sub)
                Next
                seleciona(f.dbg, "NOME", "DANOS ELÉTRICOS")
                mantem(Of frmClausulasManutencao)(f.cmdAlterar,
                    Sub(m)
                        m.txtNome.Text = "DANOS ELÉTRICOS 2"
                        m.cmdSalvar.PerformClick()
                    End Sub)
                seleciona(f.dbg, "NOME", "DANOS ELÉTRICOS 2")
                f.cmdCima.PerformClick()
                apos_mover = textos(f.dbg, "NOME")
                Ambiente.Executa("insert into orcclausulas (codorc, codclausula) select 1, codigo from clausulas where descricao = 'DANOS ELÉTRICOS 2'")
                seleciona(f.dbg, "NOME", "DANOS ELÉTRICOS 2")
                f.cmdExcluir.PerformClick()
                seleciona(f.dbg, "NOME", "VENDAVAL")
                f.cmdExcluir.PerformClick()
                f.cmdVoltar.PerformClick()
            End Sub)
        Global.PrisaTec.My.MyProject.Forms.frmClausulas.ShowDialog()

        sem_falhas()
        Assert.Equal("DANOS ELÉTRICOS 2|VENDAVAL", apos_mover)
        Assert.Equal("DANOS ELÉTRICOS 2", lista("select descricao from clausulas where ramo = 2 order by ordem"))
        Assert.Contains(Ambiente.Mensagens, Function(m) m.StartsWith("Esta cláusula está sendo utilizado"))
    End Sub

    <Fact>
    Public Sub Formas_de_pagamento_incluidas_alterada_ordenada_e_excluida()
        Ambiente.Inicia()
        Dim apos_mover As String = ""
        Ambiente.AoAbrir(Of frmFormas)(
            Sub(f)
                For Each nome In {"À VISTA", "3 VEZES"}
                    mantem(Of frmFormasManutencao)(f.cmdIncluir,
                        Sub(m)
                            m.txtNome.Text = nome
                            m.cmdSalvar.PerformClick()
                        End Sub)
                Next
                seleciona(f.dbg, "NOME", "3 VEZES")
                mantem(Of frmFormasManutencao)(f.cmdAlterar,
                    Sub(m)
                        m.txtNome.Text = "1 + 2 VEZES"
                        m.cmbQtd.SelectedIndex = 2
                        m.cmdSalvar.PerformClick()
                    End Sub)
                seleciona(f.dbg, "NOME", "1 + 2 VEZES")
                f.cmdCima.PerformClick()
                apos_mover = textos(f.dbg, "NOME")
                Ambiente.Executa("insert into orcpagto (codorc, codformapag) select 1, codigo from formapag where descricao = '1 + 2 VEZES'")
                seleciona(f.dbg, "NOME", "1 + 2 VEZES")
                f.cmdExcluir.PerformClick()
                seleciona(f.dbg, "NOME", "À VISTA")
                f.cmdExcluir.PerformClick()
                f.cmdVoltar.PerformClick()
            End Sub)
        Global.PrisaTec.My.MyProject.Forms.frmFormas.ShowDialog()

        sem_falhas()
        Assert.Equal("1 + 2 VEZES|À VISTA", apos_mover)
        Assert.Equal("1 + 2 VEZES 3", lista("select descricao || ' ' || qtd from formapag order by ordem"))
        Assert.Contains(Ambiente.Mensagens, Function(m) m.StartsWith("Esta forma de pagamento está sendo utilizada"))
    End Sub

    <Fact>
    Public Sub Observacoes_incluidas_alterada_ordenada_e_excluida()
        Ambiente.Inicia()
        escolhe_ramo(1)
        Dim apos_mover As String = ""
        Ambiente.AoAbrir(Of frmObs)(
            Sub(f)
                For Each nome In {"VALIDADE DE 5 DIAS", "SUJEITO A VISTORIA"}
                    mantem(Of frmObsManutencao)(f.cmdIncluir,
                        Sub(m)
                            m.txtNome.Text = nome
                            m.optTodos.Checked = True
                            m.cmdSalvar.PerformClick()
                        End Sub)
                Next
                seleciona(f.dbg, "NOME", "SUJEITO A VISTORIA")
                mantem(Of frmObsManutencao)(f.cmdAlterar,
                    Sub(m)
                        m.txtNome.Text = "SUJEITO A VISTORIA PRÉVIA"
                        m.cmdSalvar.PerformClick()
                    End Sub)
                seleciona(f.dbg, "NOME", "SUJEITO A VISTORIA PRÉVIA")
                f.cmdCima.PerformClick()
                apos_mover = textos(f.dbg, "NOME")
                Ambiente.Executa("insert into orcobs (codorc, codobs) select 1, codobs from observacoes where descricao = 'SUJEITO A VISTORIA PRÉVIA'")
                seleciona(f.dbg, "NOME", "SUJEITO A VISTORIA PRÉVIA")
                f.cmdExcluir.PerformClick()
                seleciona(f.dbg, "NOME", "VALIDADE DE 5 DIAS")
                f.cmdExcluir.PerformClick()
                f.cmdVoltar.PerformClick()
            End Sub)
        Global.PrisaTec.My.MyProject.Forms.frmObs.ShowDialog()

        sem_falhas()
        Assert.Equal("SUJEITO A VISTORIA PRÉVIA|VALIDADE DE 5 DIAS", apos_mover)
        Assert.Equal("SUJEITO A VISTORIA PRÉVIA", lista("select descricao from observacoes order by ordem"))
        Assert.Contains(Ambiente.Mensagens, Function(m) m.StartsWith("Esta observação está sendo utilizado"))
    End Sub

    ''' <summary>Status, channels, salutations and fax notices share frmBasicos; status stands for them.</summary>
    <Fact>
    Public Sub Tabelas_basicas_incluidas_alterada_ordenada_e_excluida()
        Ambiente.Inicia()
        stBasicos.TITULO = "Status do Orçamento"
        stBasicos.TABELA = "status"
        stBasicos.CAMPOCODIGO = "codstatus"
        stBasicos.CAMPOMAXLENGHT = 15
        Dim apos_mover As String = ""
        Ambiente.AoAbrir(Of frmBasicos)(
            Sub(f)
                For Each nome In {"AGUARDANDO", "CANCELADO"}
                    mantem(Of frmBasicosManutencao)(f.cmdIncluir,
                        Sub(m)
                            m.txtBasico.Text = nome
                            m.cmdSalvar.PerformClick()
                        End Sub)
                Next
                seleciona(f.dbg, "DESCRICAO", "CANCELADO")
                mantem(Of frmBasicosManutencao)(f.cmdAlterar,
                    Sub(m)
                        m.txtBasico.Text = "DESISTIU"
                        m.cmdSalvar.PerformClick()
                    End Sub)
                seleciona(f.dbg, "DESCRICAO", "DESISTIU")
                f.cmdCima.PerformClick()
                apos_mover = textos(f.dbg, "DESCRICAO")
                Ambiente.Executa("insert into orcamento (codstatus, cliente) select codigo, 'CLIENTE' from status where descricao = 'DESISTIU'")
                seleciona(f.dbg, "DESCRICAO", "DESISTIU")
                f.cmdExcluir.PerformClick()
                seleciona(f.dbg, "DESCRICAO", "AGUARDANDO")
                f.cmdExcluir.PerformClick()
                f.cmdVoltar.PerformClick()
            End Sub)
        Global.PrisaTec.My.MyProject.Forms.frmBasicos.ShowDialog()

        sem_falhas()
        Assert.EndsWith("|DESISTIU|AGUARDANDO", apos_mover)
        Assert.Equal("EM ANDAMENTO|FECHADO|NÃO FECHADO|DESISTIU", lista("select descricao from status order by ordem"))
        Assert.Contains(Ambiente.Mensagens, Function(m) m.StartsWith("Este registro está sendo utilizado"))
    End Sub

    <Fact>
    Public Sub Cores_incluidas_alterada_e_excluida()
        Ambiente.Inicia()
        Ambiente.AoAbrir(Of frmCores)(
            Sub(f)
                For Each nome In {"VERMELHO", "AMARELO"}
                    mantem(Of frmCoresManutencao)(f.cmdIncluir,
                        Sub(m)
                            m.txtCor.Text = nome
                            m.cmbFundoTit.Color = Color.Red
                            m.cmdSalvar.PerformClick()
                        End Sub)
                Next
                seleciona(f.dbgCores, "COR", "AMARELO")
                mantem(Of frmCoresManutencao)(f.cmdAlterar,
                    Sub(m)
                        m.txtCor.Text = "OURO"
                        m.cmbFundoTit.Color = Color.Gold
                        m.cmdSalvar.PerformClick()
                    End Sub)
                Ambiente.Executa("insert into orcamento (corimp, cliente) select codigo, 'CLIENTE' from cores where descricao = 'OURO'")
                seleciona(f.dbgCores, "COR", "OURO")
                f.cmdExcluir.PerformClick()
                seleciona(f.dbgCores, "COR", "VERMELHO")
                f.cmdExcluir.PerformClick()
                f.cmdVoltar.PerformClick()
            End Sub)
        Global.PrisaTec.My.MyProject.Forms.frmCores.ShowDialog()

        sem_falhas()
        Assert.Equal("AZUL|CINZA|VERDE|OURO Gold", lista("select descricao || case when codigo > 3 then ' ' || fundotit else '' end from cores order by codigo"))
        Assert.Contains("Esta cor esta sendo utilizada em algum orçamento. Não pode ser excluída.", Ambiente.Mensagens)
    End Sub

    <Fact>
    Public Sub Classes_de_bonus_incluidas_alterada_e_excluida()
        Ambiente.Inicia()
        Ambiente.AoAbrir(Of frmBonus)(
            Sub(f)
                For Each nome In {"CLASSE 11", "CLASSE 12"}
                    mantem(Of frmBonusManutencao)(f.cmdIncluir,
                        Sub(m)
                            m.txtDescr.Text = nome
                            m.cmdSalvar.PerformClick()
                        End Sub)
                Next
                seleciona(f.dbg, "DESCRICAO", "CLASSE 12")
                mantem(Of frmBonusManutencao)(f.cmdAlterar,
                    Sub(m)
                        m.txtDescr.Text = "CLASSE 12 ESPECIAL"
                        m.cmdSalvar.PerformClick()
                    End Sub)
                Ambiente.Executa("insert into orcitens (codorc, codbonus) select 1, codigo from apoiobonus where descricao = 'CLASSE 12 ESPECIAL'")
                seleciona(f.dbg, "DESCRICAO", "CLASSE 12 ESPECIAL")
                f.cmdExcluir.PerformClick()
                seleciona(f.dbg, "DESCRICAO", "CLASSE 11")
                f.cmdExcluir.PerformClick()
                f.cmdVoltar.PerformClick()
            End Sub)
        Global.PrisaTec.My.MyProject.Forms.frmBonus.ShowDialog()

        sem_falhas()
        Assert.Equal("0", lista("select count(*) from apoiobonus where descricao = 'CLASSE 11'"))
        Assert.Equal("1", lista("select count(*) from apoiobonus where descricao = 'CLASSE 12 ESPECIAL'"))
        Assert.Contains(Ambiente.Mensagens, Function(m) m.StartsWith("Esta classe de bônus está sendo utilizada"))
    End Sub

End Class
