''' <summary>
''' Start of the program: entry checks, login, database upgrade and switching user,
''' through frmLogin's own routines.
''' </summary>
Public Class InicioTests

    ''' <summary>
    ''' Returns the frmLogin instance from My.Forms, which creates it on first use and then hands
    ''' back that same instance, so every test here calls entrar on one shared form.
    ''' </summary>
    Private ReadOnly Property Login As frmLogin
        Get
            Return Global.PrisaTec.My.MyProject.Forms.frmLogin
        End Get
    End Property

    ''' <summary>
    ''' Called after a test writes a new password straight into produtores, so that dsParametros is
    ''' reloaded with it before entrar runs; cn is opened only for the load and closed right after.
    ''' </summary>
    Private Shared Sub recarrega_usuarios()
        cn.Open()
        carrega_tabela("usuarios", "produtores", "ordem", dsParametros)
        cn.Close()
    End Sub

    ''' <summary>Lets the window that comes back to the top be activated.</summary>
    Private Shared Sub espera()
        ' Ten rounds of DoEvents with a 30 ms sleep each, about 300 ms in all, let queued window
        ' messages be handled before the test reads labels or clicks buttons.
        For i = 1 To 10
            Application.DoEvents()
            Threading.Thread.Sleep(30)
        Next
    End Sub

    <Fact>
    Public Sub EntradaDoAdministradorAbreAJanelaPrincipal()
        Ambiente.Inicia()
        ' A single quote for produtor 1, so the main window's grid should show exactly one row
        ' after login.
        Ambiente.Executa("insert into orcamento (dataorc, codramo, codprodutor, cliente) values ('2024-05-10 00:00:00', 1, 1, 'ANA')")
        Dim usuario As String = "", maquina As String = "", versao As String = ""
        Dim linhas As Integer = -1
        ' The handler runs when frmPrincipal opens. It copies the status texts and the grid row
        ' count into locals and then closes the form so that entrar can return. The asserts check
        ' those locals afterwards, outside the form's lifetime.
        Ambiente.AoAbrir(Of frmPrincipal)(Sub(f)
                                              espera()
                                              usuario = f.strUsuario.Text
                                              maquina = f.strMaquina.Text
                                              versao = f.strVersao.Text
                                              linhas = f.GridView1.RowCount
                                              f.Close()
                                          End Sub)

        Assert.True(Login.entrar(1, ""))

        Assert.Equal("Usuário: ADMINISTRADOR - (Administrador)", usuario)
        ' Only the prefix is compared, because the test does not fix the text inside the
        ' parentheses.
        Assert.StartsWith("Computador: SERVIDOR - (", maquina)
        Assert.Equal("Versão: " & frmLogin.wc_versaoprograma, versao)
        Assert.Equal(1, linhas)
        Assert.Equal("S", stUsuario.TIPOUSUARIO)
        ' A successful login records user code 1 in parametros.usuariologin.
        Assert.Equal(1L, CLng(Ambiente.Consulta("select usuariologin from parametros").Rows(0)(0)))
    End Sub

    <Fact>
    Public Sub SenhaErradaERecusada()
        Ambiente.Inicia()
        ' The password is stored in the form criptSenha produces, and the cached usuarios table is
        ' refreshed to match.
        Ambiente.Executa("update produtores set senha = ? where codigo = 1", criptSenha("segredo"))
        recarrega_usuarios()
        Dim abriu As Boolean = False
        Ambiente.AoAbrir(Of frmPrincipal)(Sub(f)
                                              abriu = True
                                              f.Close()
                                          End Sub)

        ' With a wrong password, entrar returns False, the main window never opens and "Senha
        ' inválida." is the only message; the right password then succeeds on the same shared
        ' form.
        Assert.False(Login.entrar(1, "errada"))
        Assert.False(abriu)
        Assert.Equal({"Senha inválida."}, Ambiente.Mensagens)

        Assert.True(Login.entrar(1, "segredo"))
        Assert.True(abriu)
    End Sub

    <Fact>
    Public Sub PrimeiroAcessoRegistraEALicencaRecusaAEntrada()
        Ambiente.Inicia()
        ' primeira = '1' with an empty registro drives procedimentos_entrada into the first-access
        ' path, where the frmRegistro handler types a code and confirms.
        Ambiente.Executa("update controle set primeira = '1', registro = ''")
        Ambiente.AoAbrir(Of frmRegistro)(Sub(f)
                                             f.txtRegistro.Text = "PT-0001"
                                             f.cmdConfirma.PerformClick()
                                         End Sub)

        ' Entry still returns False because license validation fails afterwards (the last
        ' message), yet the code is saved in both the database and dsParametros, and primeira is
        ' reset to '0'.
        Assert.False(procedimentos_entrada())

        Assert.Equal("PT-0001", Ambiente.Consulta("select registro from controle").Rows(0)(0))
        Assert.Equal("0", Ambiente.Consulta("select primeira from controle").Rows(0)(0))
        Assert.Equal("PT-0001", dsParametros.Tables("controle").Rows(0)("registro"))
        Assert.StartsWith("Você está acessando o PrisaTec pela primeira vez.", Ambiente.Mensagens.First)
        Assert.StartsWith("Falha na valid", Ambiente.Mensagens.Last)
    End Sub

    <Fact>
    Public Sub BancoDeVersaoAnteriorEAtualizadoEAEntradaSegue()
        Ambiente.Inicia()
        ' An older version number, registration already done and a dropped column together force
        ' the upgrade path, which has to recreate pastasegflex.
        Ambiente.Executa("update parametros set versao = '2.9'")
        Ambiente.Executa("update controle set primeira = '0'")
        Ambiente.Executa("alter table parametros drop column pastasegflex")
        ' The update dialog is confirmed, and any main window that opens is closed at once so that
        ' entry can return.
        Ambiente.AoAbrir(Of frmAtualizacao)(Sub(f) f.cmdAtualizar.PerformClick())
        Ambiente.AoAbrir(Of frmPrincipal)(Sub(f) f.Close())

        Assert.True(procedimentos_entrada())

        ' After the upgrade, versao matches wc_versao, the column is back, and a normal login
        ' still works.
        Assert.Equal(wc_versao, Ambiente.Consulta("select versao from parametros").Rows(0)(0))
        Assert.True(Ambiente.Consulta("select * from parametros").Columns.Contains("pastasegflex"))
        Assert.True(Login.entrar(1, ""))
    End Sub

    <Fact>
    Public Sub TrocaDeUsuarioMostraONomeEOsOrcamentosDoNovoUsuario()
        Ambiente.Inicia()
        ' A second, non-admin user with an empty password, plus one quote per user on different
        ' dates.
        Ambiente.Executa("insert into produtores (codigo, descricao, ordem, adm, senha) values (2, 'JOAO', 2, 'N', '')")
        Ambiente.Executa("insert into orcamento (dataorc, codramo, codprodutor, cliente) values ('2024-05-10 00:00:00', 1, 1, 'ANA')")
        Ambiente.Executa("insert into orcamento (dataorc, codramo, codprodutor, cliente) values ('2024-05-11 00:00:00', 1, 2, 'BRUNO')")
        ' Each switch is answered once the dialog is up, as a user would, and read right after it.
        Dim usuario As Integer
        Dim telas As New List(Of String)
        ' The dialog selects whatever code the usuario local holds at that moment. The For Each
        ' below reuses that same local as its loop variable, so each switch picks 2 and then 1.
        Ambiente.AoAbrir(Of frmTrocaUsuario)(Sub(t)
                                                 espera()
                                                 t.cmbUsuario.SelectedValue = usuario
                                                 t.cmdConfirma.PerformClick()
                                             End Sub)
        Ambiente.AoAbrir(Of frmPrincipal)(Sub(f)
                                              espera()
                                              ' Each click opens frmTrocaUsuario, which the
                                              ' handler above answers. After waiting, the new user
                                              ' label and the client names loaded into DsRelatorio
                                              ' are recorded.
                                              For Each usuario In {2, 1}
                                                  f.strTrocaUsuario.PerformClick()
                                                  espera()
                                                  telas.Add(f.strUsuario.Text & ": " & String.Join(",", f.DsRelatorio.orcamentos.Rows.Cast(Of DataRow).Select(Function(l) l("cliente"))))
                                              Next
                                              f.Close()
                                          End Sub)

        Assert.True(Login.entrar(1, ""))

        ' JOAO sees only his quote. The administrator sees both, BRUNO (2024-05-11) before ANA
        ' (2024-05-10).
        Assert.Equal({"Usuário: JOAO: BRUNO", "Usuário: ADMINISTRADOR - (Administrador): BRUNO,ANA"}, telas)
    End Sub
End Class
