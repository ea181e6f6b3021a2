''' <summary>
''' Client import from WinSeg and SegFlex/ConecSeg, through the quote forms' buttons.
''' The other programs' databases are the stand-ins of stubs/, built beside the test assembly.
''' </summary>
Public Class ClientesExternosTests

    ''' <summary>
    ''' The other programs' databases are built next to the test assembly, so their folders are
    ''' found relative to it.
    ''' </summary>
    Private ReadOnly origem As String = Path.GetDirectoryName(GetType(ClientesExternosTests).Assembly.Location)

    Private Sub prepara(ByVal ramo As Integer)
        Ambiente.Inicia()
        escolhe_ramo(ramo)
        ' wn_codorc is cleared before each quote form opens.
        wn_codorc = 0
        ' The Cliente tab opens once an insurer is chosen.
        Ambiente.Executa("insert into seguradoras (codigo, descricao, saude, situacao, metodo, ordem) values (1, 'ALFA SEGUROS', 'N', 'A', 1, 1)")
        ' The product is given the same branch as the quote, so the insurer typed in the quote
        ' form finds it.
        Ambiente.Executa("insert into produto (codigo, descricao, ramo, seguradora, tipoparcela, valorca) values (1, 'PRODUTO ALFA', ?, 1, 'N', 0)", ramo)
    End Sub

    Private Sub abre_aba_cliente(ByVal txtSeguradora As TextBox, ByVal cmdIncluiSeguradora As Button, ByVal tabOrcamento As TabControl)
        txtSeguradora.Text = "ALFA"
        cmdIncluiSeguradora.PerformClick()
        ' Index 1 is the Cliente tab, which holds the import buttons.
        tabOrcamento.SelectedIndex = 1
    End Sub

    <Fact>
    Public Sub Cliente_WinSeg_preenche_o_orcamento_auto()
        prepara(1)
        ' The import button reads its source folder from this global variable.
        wc_pastawinseg = Path.Combine(origem, "WinSeg")
        Dim campos As String = ""
        Ambiente.AoAbrir(Of frmSelecionaClienteWinSeg)(Sub(s)
                                                           ' Only part of the name is typed, and the search
                                                           ' matches it case-insensitively against the client's
                                                           ' full name.
                                                           s.txtNome.Text = "transp"
                                                           s.cmdConfirma.PerformClick()
                                                       End Sub)
        Ambiente.AoAbrir(Of frmOrcamentoAuto)(Sub(f)
                                                  abre_aba_cliente(f.txtSeguradora, f.cmdIncluiSeguradora, f.tabOrcamento)
                                                  f.cmdWinSeg.PerformClick()
                                                  campos = f.txtCliente.Text & "|" & f.txtResponsavel.Text & "|" & f.txtDepartamento.Text & "|" & f.txtFone.Text & "|" & f.txtEmail.Text & "|" & f.optPJ.Checked
                                                  ' Disposing the form inside its own handler ends the
                                                  ' ShowDialog call below.
                                                  f.Dispose()
                                              End Sub)
        ' The registered handlers only run once the form is shown. ShowDialog blocks until the
        ' handler disposes the form.
        Global.PrisaTec.My.MyProject.Forms.frmOrcamentoAuto.ShowDialog()
        Assert.Equal("Transportes Rio Claro Ltda|Carlos Pereira|Frota|(19) 3522-1010|frota@rioclaro.exemplo.com.br|True", campos)
    End Sub

    <Fact>
    Public Sub Cliente_SegFlex_preenche_o_orcamento_pessoas_que_salva_com_ele()
        prepara(4)
        wc_pastasegflex = Path.Combine(origem, "SegFlex")
        Ambiente.Executa("insert into coberturas (codigo, ramo, descricao, situacao, padrao, padraoexibe, ordem) values (1, 4, 'MORTE', 'C', '50.000,00', 'S', 1)")
        Ambiente.Executa("insert into formapag (codigo, descricao, qtd, padraoexibe, pessoas, ordem) values (1, 'À VISTA', 1, 'S', 'N', 1)")
        Dim campos As String = ""
        Ambiente.AoAbrir(Of frmSelecionaClienteSegFlex)(Sub(s) s.cmdConfirma.PerformClick())
        Ambiente.AoAbrir(Of frmOrcamentoPessoas)(Sub(f)
                                                     abre_aba_cliente(f.txtSeguradora, f.cmdIncluiSeguradora, f.tabOrcamento)
                                                     f.cmdSegFlex.PerformClick()
                                                     campos = f.txtCliente.Text & "|" & f.txtResponsavel.Text & "|" & f.txtFAX.Text & "|" & f.optPJ.Checked
                                                     ' completa_pessoas fills in the rest of what the
                                                     ' people quote needs, so that Salvar can succeed.
                                                     completa_pessoas(f)
                                                     f.cmdSalvar.PerformClick()
                                                     ' Salvar may already have closed and disposed the
                                                     ' form, so it is disposed only if it is still open.
                                                     If Not f.IsDisposed Then f.Dispose()
                                                 End Sub)
        Global.PrisaTec.My.MyProject.Forms.frmOrcamentoPessoas.ShowDialog()
        Assert.Equal("Padaria Bom Pão Ltda|Marta Lima|(21) 2233-4456|True", campos)
        ' The legal-entity option is stored as pessoa 'J'.
        Assert.Equal("Padaria Bom Pão Ltda|Marta Lima|(21) 2233-4456|J", lista("select cliente || '|' || responsavel || '|' || fax || '|' || pessoa from orcamento"))
    End Sub

    <Fact>
    Public Sub Pasta_sem_o_banco_do_WinSeg_da_a_mensagem_do_programa()
        prepara(1)
        ' The test folder has no such database, so the import stops with the program's own
        ' message.
        wc_pastawinseg = Ambiente.Pasta
        Ambiente.AoAbrir(Of frmOrcamentoAuto)(Sub(f)
                                                  abre_aba_cliente(f.txtSeguradora, f.cmdIncluiSeguradora, f.tabOrcamento)
                                                  f.cmdWinSeg.PerformClick()
                                                  f.Dispose()
                                              End Sub)
        Global.PrisaTec.My.MyProject.Forms.frmOrcamentoAuto.ShowDialog()
        Assert.Contains("A pasta do programa WinSeg selecionada encontra-se ausente no momento. Caso tenha selecionado uma pasta de um outro computador, verifique sua conexão com a rede.", Ambiente.Mensagens)
    End Sub

End Class
