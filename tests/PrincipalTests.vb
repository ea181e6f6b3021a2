''' <summary>
''' Main window: the quote grid and the actions of the toolbar and of the Orçamento tab,
''' through frmPrincipal's own handlers.
''' </summary>
Public Class PrincipalTests

    ''' <summary>
    ''' Inserts a quote header and then one orcitens row for each item, and returns the new key. The
    ''' key is read as max(codorc) just after the insert, so another quote written in between would
    ''' be picked up instead. The branch is always 1 and the date gets a midnight time. With no
    ''' items, only the header is written.
    ''' </summary>
    Private Shared Function novo_orcamento(ByVal cliente As String, ByVal data As String, ByVal codprodutor As Integer, ParamArray itens() As String) As Integer
        Ambiente.Executa("insert into orcamento (dataorc, codramo, codprodutor, cliente) values (?, 1, ?, ?)", data & " 00:00:00", codprodutor, cliente)
        Dim codorc As Integer = CInt(Ambiente.Consulta("select max(codorc) from orcamento").Rows(0)(0))
        For Each item In itens
            Ambiente.Executa("insert into orcitens (codorc, descr) values (?, ?)", codorc, item)
        Next
        Return codorc
    End Function

    ''' <summary>
    ''' Reads the cliente column from the data set behind the grid, in row order, so one assertion
    ''' on this list checks both the filter and the sort.
    ''' </summary>
    Private Shared Function clientes(ByVal f As frmPrincipal) As List(Of String)
        Return f.DsRelatorio.orcamentos.Rows.Cast(Of DataRow).Select(Function(r) CStr(r("cliente"))).ToList()
    End Function

    <Fact>
    Public Sub GradeListaOsMaisNovosPrimeiroComOSeguro()
        Ambiente.Inicia()
        novo_orcamento("ANA", "2024-05-10", 1, "GOL 1.0")
        novo_orcamento("BRUNO", "2024-05-11", 1, "JOSE", "MARIA", "PEDRO")
        Dim f = abre_principal()

        Assert.Equal(2, f.GridView1.RowCount)
        Assert.Equal({"BRUNO", "ANA"}, clientes(f))
        ' A quote with several items shows a count in seguro instead of a description: three items
        ' give "Coletiva de 3 itens". A single item shows its own descr.
        Assert.Equal("Coletiva de 3 itens", f.DsRelatorio.orcamentos.Rows(0)("seguro"))
        Assert.Equal("GOL 1.0", f.DsRelatorio.orcamentos.Rows(1)("seguro"))
        f.Close()
    End Sub

    <Fact>
    Public Sub NomeDoClienteComEnterFiltraETodosListaTudo()
        Ambiente.Inicia()
        novo_orcamento("ANA", "2024-05-10", 1, "GOL 1.0")
        novo_orcamento("BRUNO", "2024-05-11", 1, "UNO")
        Dim f = abre_principal()

        f.txtCliente.Text = "br"
        ' KeyPress is raised through the protected OnKeyPress by reflection, because a TextBox has
        ' no public way to fire it; ChrW(13) is Enter. The lowercase "br" still matches the
        ' uppercase client, so the filter is expected to ignore case.
        GetType(Control).GetMethod("OnKeyPress", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(f.txtCliente, {New KeyPressEventArgs(ChrW(13))})
        Assert.Equal({"BRUNO"}, clientes(f))

        f.cmdTodosOrcamentos.PerformClick()
        Assert.Equal({"BRUNO", "ANA"}, clientes(f))
        Assert.Equal("", f.txtCliente.Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub BuscaFiltraPelaDescricaoDoItemECancelaNaoMexe()
        Ambiente.Inicia()
        novo_orcamento("ANA", "2024-05-10", 1, "GOL 1.0")
        novo_orcamento("BRUNO", "2024-05-11", 1, "UNO MILLE")
        Dim f = abre_principal()
        Dim confirma As Boolean
        ' The handler runs each time the search dialog opens. It reads confirma at that moment,
        ' not when it is registered, so one handler serves both clicks below with the value set
        ' just before each click.
        Ambiente.AoAbrir(Of frmBuscaOrcamento)(Sub(b)
                                                   b.chkDescricao.Checked = True
                                                   b.txtDescricao.Text = "gol"
                                                   If confirma Then b.cmdConfirma.PerformClick() Else b.cmdCancela.PerformClick()
                                               End Sub)
        confirma = False
        f.cmdBuscaDetalhada.PerformClick()
        Assert.Equal({"BRUNO", "ANA"}, clientes(f))

        confirma = True
        f.cmdBuscaDetalhada.PerformClick()

        Assert.Equal({"ANA"}, clientes(f))
        ' The lowercase "gol" matches the item "GOL 1.0", so the description search is also
        ' expected to ignore case.
        Assert.Equal("GOL 1.0", f.DsRelatorio.orcamentos.Rows(0)("seguro"))
        f.Close()
    End Sub

    <Fact>
    Public Sub SalvarCopiaGeraNovoOrcamentoComOsItens()
        Ambiente.Inicia()
        Dim codorc = novo_orcamento("ANA", "2024-05-10", 1, "JOSE", "MARIA")
        ' The update has no where clause, so it sets every item row; here those are only this
        ' quote's two items. The values have decimal places, so a copy that rounded them or lost
        ' them to culture formatting would fail the check below.
        Ambiente.Executa("update orcitens set vlfipe = 98765.43, franq1 = 4500.5")
        Dim f = abre_principal()

        ' clica selects the list item by its Tag and then raises a left mouse click on the list.
        clica(f.lstView, "lstCopia")

        ' The new key is read back with "select top 1 codorc ... order by codorc desc"; the copy is
        ' dated today, and both its items keep their numbers with their decimals.
        Dim novo As Integer = CInt(Ambiente.Consulta("select max(codorc) from orcamento").Rows(0)(0))
        Assert.NotEqual(codorc, novo)
        Assert.Equal(Today, CDate(Ambiente.Consulta("select dataorc from orcamento where codorc = ?", novo).Rows(0)(0)))
        ' Each copied item gives "vlfipe|franq1" and lista joins the rows with "|", so two items
        ' give four fields.
        Assert.Equal("98765.43|4500.5|98765.43|4500.5", lista("select vlfipe || '|' || franq1 from orcitens where codorc = ?", novo))
        Assert.Equal("Pode salvar cópia do orçamento " & codorc & " ?", Ambiente.Mensagens.First)
        Assert.Contains(novo.ToString, Ambiente.Mensagens.Last)
        ' The copy is expected to log exactly one history row of tipo 7 under the new key.
        Assert.Equal(1L, CLng(Ambiente.Consulta("select count(*) from historicoarq where codorc = ? and tipo = 7", novo).Rows(0)(0)))
        Assert.Equal({"ANA", "ANA"}, clientes(f))
        f.Close()
    End Sub

    <Fact>
    Public Sub HistoricoMostraOsEventosDoOrcamento()
        Ambiente.Inicia()
        Dim codorc = novo_orcamento("ANA", "2024-05-10", 1, "GOL 1.0")
        Ambiente.Executa("insert into historicoarq (codorc, data, hora, tipo, destinatario, copia) values (?, '2024-05-10 00:00:00', '10:00:00', 1, '', '')", codorc)
        Ambiente.Executa("insert into historicoarq (codorc, data, hora, tipo, destinatario, copia) values (?, '2024-05-11 00:00:00', '11:30:00', 3, 'ana@localhost', '')", codorc)
        Dim f = abre_principal()
        Dim eventos As New List(Of String)
        ' The handler copies each row's evento and destinatario, then presses Voltar so the dialog
        ' closes and clica can return.
        Ambiente.AoAbrir(Of frmHistorico)(Sub(h)
                                              For Each linha As DataGridViewRow In h.dbgHistorico.Rows
                                                  eventos.Add(linha.Cells("evento").Value & "|" & linha.Cells("destinatario").Value)
                                              Next
                                              h.cmdVoltar.PerformClick()
                                          End Sub)

        clica(f.lstView, "lstHistorico")

        ' The rows are expected in the order they were inserted: tipo 1 shows as "Orçamento
        ' gravado" and tipo 3 as "Enviado por e-mail".
        Assert.Equal({"Orçamento gravado|", "Enviado por e-mail|ana@localhost"}, eventos)
        f.Close()
    End Sub

    <Fact>
    Public Sub ExcluirPerguntaERemoveOOrcamentoESuasLinhas()
        Ambiente.Inicia()
        Dim codorc = novo_orcamento("ANA", "2024-05-10", 1, "GOL 1.0")
        Ambiente.Executa("insert into historicoarq (codorc, data, hora, tipo) values (?, '2024-05-10 00:00:00', '10:00:00', 1)", codorc)
        Dim f = abre_principal()

        clica(f.lstView, "lstExcluir")

        Assert.Equal("Pode excluir orçamento de ANA ?", Ambiente.Mensagens.First)
        ' Whole tables are counted. This works because the test starts from Ambiente.Inicia with
        ' only this quote, and it shows that the items and history go with the quote.
        Assert.Equal(0L, CLng(Ambiente.Consulta("select count(*) from orcamento").Rows(0)(0)))
        Assert.Equal(0L, CLng(Ambiente.Consulta("select count(*) from orcitens").Rows(0)(0)))
        Assert.Equal(0L, CLng(Ambiente.Consulta("select count(*) from historicoarq").Rows(0)(0)))
        Assert.Equal(0, f.GridView1.RowCount)
        f.Close()
    End Sub

    <Fact>
    Public Sub ExcluirRecusadoAoUsuarioComum()
        Ambiente.Inicia()
        ' A second producer with adm 'N' becomes the current user and owns the quote. Deletion is
        ' still refused, so owning a quote is not enough to delete it.
        Ambiente.Executa("insert into produtores (codigo, descricao, ordem, adm, senha) values (2, 'JOAO', 2, 'N', '')")
        novo_orcamento("BRUNO", "2024-05-11", 2, "UNO")
        stUsuario.CODUSUARIO = 2
        stUsuario.NOMEUSUARIO = "JOAO"
        stUsuario.TIPOUSUARIO = "N"
        Dim f = abre_principal()

        clica(f.lstView, "lstExcluir")

        Assert.Equal({"Somente o administrador do sistema tem acesso a esta opção."}, Ambiente.Mensagens)
        Assert.Equal(1L, CLng(Ambiente.Consulta("select count(*) from orcamento").Rows(0)(0)))
        f.Close()
    End Sub

    <Fact>
    Public Sub CalculadoraAbreOSubstituto()
        Ambiente.Inicia()
        ' Mono names a process by its full path, e.g. /usr/bin/xcalc.
        Dim calculadoras = Function() Process.GetProcesses().Where(Function(p) p.ProcessName.EndsWith("xcalc")).ToList()
        ' The ids already running are recorded, so only processes started by the click are counted
        ' and killed.
        Dim antes = calculadoras().Select(Function(p) p.Id).ToList()
        Dim f = abre_principal()

        f.cmdCalculadora.PerformClick()

        ' The pause gives the launched process time to appear in the process list.
        Threading.Thread.Sleep(500)
        Dim novos = calculadoras().Where(Function(p) Not antes.Contains(p.Id)).ToList()
        ' The processes are killed before the assertion, so none is left running even when the
        ' test fails.
        For Each p In novos
            p.Kill()
        Next
        Assert.NotEmpty(novos)
        Assert.Empty(Ambiente.Mensagens)
        f.Close()
    End Sub

    <Fact>
    Public Sub ManualAbreAAjudaNoEnderecoDaTabelaHelp()
        Ambiente.Inicia()
        Dim f = abre_principal()

        clica(f.lstView, "lstManual")
        ' DoEvents lets the help form finish showing before it is looked up.
        Application.DoEvents()

        ' The seed's help row for frmPrincipal names the page. Mono's WebBrowser has no engine here
        ' (Mono.NullBrowser): it neither shows the page nor keeps the address it was sent to.
        Dim ajuda As frmHelp = Application.OpenForms.OfType(Of frmHelp).Single()
        Assert.True(ajuda.Visible)
        Assert.Equal("frmPrincipal", wc_formhelp)
        Assert.Empty(Ambiente.Mensagens)
        ajuda.Close()
        f.Close()
    End Sub
End Class
