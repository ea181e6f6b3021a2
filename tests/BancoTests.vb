''' <summary>
''' The Access database as the program reaches it (issue 4): the program's own routines run their
''' Jet SQL unchanged on the shipped databases through the OleDb stand-in over SQLite (TOP, a
''' bare parameter joined with + in LIKE, a parameter named twice, a new key read back with
''' "select top 1 ... desc", a transaction rolled back after a failure, dates and numbers read back
''' with Jet's types).
''' </summary>
Public Class BancoTests

    Private Sub orcamento(ByVal codorc As Integer, ByVal cliente As String, ByVal data As String)
        Ambiente.Executa("insert into orcamento (codorc, dataorc, codramo, codprodutor, codcanal, codstatus, cliente) values (?, ?, 1, 1, 1, 1, ?)", codorc, data, cliente)
    End Sub

    <Fact>
    Public Sub Busca_pelo_inicio_do_nome_traz_os_mais_novos_primeiro()
        Ambiente.Inicia()
        orcamento(1, "José Alves", "2024-01-10 00:00:00")
        orcamento(2, "MARIA JOSÉ", "2024-02-10 00:00:00")
        orcamento(3, "JOSÉ BRAGA", "2024-03-05 00:00:00")
        orcamento(4, "josé costa", "2024-04-20 00:00:00")
        Dim frm As New frmPrincipal

        ' Jet ignores the case of accented letters too; "top 2" keeps the two newest.
        frm.txtCliente.Text = "JOSÉ"
        frm.carrega_clientes(2)

        Dim linhas = frm.DsRelatorio.orcamentos.Rows
        Assert.Equal(2, linhas.Count)
        Assert.Equal(4, CInt(linhas(0)("codorc")))
        Assert.Equal(3, CInt(linhas(1)("codorc")))
        Assert.IsType(Of Integer)(frm.dsClientes.Tables(0).Rows(1)("codorc"))
        Assert.IsType(Of Date)(frm.dsClientes.Tables(0).Rows(1)("dataorc"))
        Assert.Equal(New Date(2024, 3, 5), CDate(frm.dsClientes.Tables(0).Rows(1)("dataorc")))
        Assert.Equal(ConnectionState.Closed, cn.State)
    End Sub

    <Fact>
    Public Sub Novo_registro_basico_recebe_ordem_igual_ao_codigo()
        Ambiente.Inicia()
        stBasicos.TITULO = "Canais de Venda"
        stBasicos.TABELA = "canais"
        stBasicos.CAMPOCODIGO = "codcanal"
        stBasicos.CAMPOMAXLENGHT = 20
        wc_auxoperacao = "I"
        wl_confirma = False
        Dim frm As New frmBasicosManutencao
        frm.Show()

        frm.txtBasico.Text = "WHATSAPP"
        frm.cmdSalvar.PerformClick()

        ' "update canais set ordem=@pordem where codigo=@pordem": one parameter for both names.
        Dim novo As DataRow = Ambiente.Consulta("select codigo, ordem from canais where descricao = 'WHATSAPP'").Rows(0)
        Assert.Equal(5, CInt(novo("codigo")))
        Assert.Equal(5, CInt(novo("ordem")))
        Assert.True(wl_confirma)
        Assert.Empty(Ambiente.Mensagens)
    End Sub

    Private Function copia_do_orcamento_1() As Boolean
        orcamento(1, "JOSÉ DA SILVA", "2024-03-05 00:00:00")
        Ambiente.Executa("insert into orcitens (codorc, item, descr, vlfipe, franq1, nascimento) values (1, '00001', 'TOYOTA COROLLA 2.0 4P', 98765.43, 4500.5, '')")
        Dim frm As New frmPrincipal
        frm.txtCliente.Text = ""
        frm.carrega_clientes(5000)
        Return frm.salvar_copia(1)
    End Function

    <Fact>
    Public Sub Copia_de_orcamento_le_a_nova_chave_e_copia_os_itens()
        Ambiente.Inicia()

        Assert.True(copia_do_orcamento_1())

        Dim novo As DataRow = Ambiente.Consulta("select codorc, dataorc, cliente from orcamento where codorc = 2").Rows(0)
        Assert.Equal(Today, CDate(novo("dataorc")))
        Assert.Equal("JOSÉ DA SILVA", CStr(novo("cliente")))
        Dim item As DataRow = Ambiente.Consulta("select descr, vlfipe, franq1 from orcitens where codorc = 2").Rows(0)
        Assert.Equal("TOYOTA COROLLA 2.0 4P", CStr(item("descr")))
        Assert.Equal(98765.43, CDbl(item("vlfipe")))
        Assert.Equal(4500.5, CDbl(item("franq1")))
        Assert.Contains("Novo orçamento gerado número: 2.", Ambiente.Mensagens)
    End Sub

    <Fact>
    Public Sub Falha_na_copia_desfaz_o_orcamento_ja_gravado()
        Ambiente.Inicia()
        Ambiente.Executa("create trigger falha before insert on orcitens when new.codorc <> 1 begin select raise(abort, 'falha simulada'); end")

        Assert.False(copia_do_orcamento_1())

        ' The quote header was inserted before the item failed: the rollback takes it back.
        Assert.Equal(1, CInt(Ambiente.Consulta("select count(*) as total from orcamento").Rows(0)("total")))
        Assert.Equal(ConnectionState.Closed, cn.State)
        Assert.Contains(Ambiente.Mensagens, Function(m) m.Contains("falha simulada"))
    End Sub

End Class
