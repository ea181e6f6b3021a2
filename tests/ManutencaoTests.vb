''' <summary>
''' Manutenção tab: cleanup and its password, backup and restore, compaction, the
''' WinSeg and SegFlex links, remote support, the release password and disconnecting a station,
''' each started from frmPrincipal's list as the user clicks it.
''' </summary>
Public Class ManutencaoTests

    ''' <summary>
    ''' Adds a branch-1 quote for produtor 1 dated at midnight, plus one item. It reads its code
    ''' back as max(codorc), which assumes the new row holds the highest code.
    ''' </summary>
    Private Shared Function novo_orcamento(ByVal cliente As String, ByVal data As String) As Integer
        Ambiente.Executa("insert into orcamento (dataorc, codramo, codprodutor, cliente) values (?, 1, 1, ?)", data & " 00:00:00", cliente)
        Dim codorc As Integer = CInt(Ambiente.Consulta("select max(codorc) from orcamento").Rows(0)(0))
        Ambiente.Executa("insert into orcitens (codorc, descr) values (?, 'ITEM')", codorc)
        Return codorc
    End Function

    ''' <summary>
    ''' A fresh, empty folder under Ambiente.Pasta, named by a GUID in "N" format (32 hex digits
    ''' without hyphens), so that runs never share files.
    ''' </summary>
    Private Shared Function nova_pasta() As String
        Dim pasta As String = IO.Path.Combine(Ambiente.Pasta, Guid.NewGuid.ToString("N"))
        IO.Directory.CreateDirectory(pasta)
        Return pasta
    End Function

    <Fact>
    Public Sub SenhaDeLimpezaEGuardadaEmbaralhada()
        Ambiente.Inicia()
        ' Both fields get the same text, so the password and its confirmation match.
        Ambiente.AoAbrir(Of frmSenhaLimpeza)(Sub(s)
                                                 s.txtSenha.Text = "limpa123"
                                                 s.txtConfirma.Text = "limpa123"
                                                 s.cmdSalvar.PerformClick()
                                             End Sub)

        ' clica activates the item named lstSenhaLimpeza in the Manutenção list of a newly opened
        ' main window, which opens the dialog answered above.
        clica(abre_principal().lstManutencao, "lstSenhaLimpeza")

        ' The stored value is the scrambled form from criptSenha, not the typed text.
        Assert.Equal(criptSenha("limpa123"), Ambiente.Consulta("select senhalimpeza from parametros").Rows(0)(0))
        Assert.Equal({"Senha de limpeza cadastrada com sucesso."}, Ambiente.Mensagens)
    End Sub

    <Fact>
    Public Sub LimpezaPedeASenhaRecusaAErradaERemoveOsAntigos()
        Ambiente.Inicia()
        Ambiente.Executa("update parametros set senhalimpeza = ?", criptSenha("limpa123"))
        ' Two quotes fall before the 2023-01-01 cutoff and one falls exactly on it; only that one
        ' survives, so the cutoff removes dates strictly earlier than it.
        Dim antigo1 = novo_orcamento("ANA", "2020-03-01")
        Dim antigo2 = novo_orcamento("BRUNO", "2022-12-31")
        Dim recente = novo_orcamento("CARLA", "2023-01-01")
        Dim recusada As Boolean = True
        Ambiente.AoAbrir(Of frmPedidoSenhaLimpeza)(Sub(p)
                                                       p.txtSenha.Text = "errada"
                                                       p.cmdConfirma.PerformClick()
                                                       ' After the wrong password, wl_confirma is still
                                                       ' False and the dialog is not disposed, meaning it
                                                       ' stays open for a retry; this is captured before
                                                       ' the second, correct attempt.
                                                       recusada = Not wl_confirma AndAlso Not p.IsDisposed
                                                       p.txtSenha.Text = "limpa123"
                                                       p.cmdConfirma.PerformClick()
                                                   End Sub)
        Ambiente.AoAbrir(Of frmLimparOrcamento)(Sub(l)
                                                    l.dteData.DateTime = New Date(2023, 1, 1)
                                                    l.cmdLimpar.PerformClick()
                                                End Sub)
        Dim f = abre_principal()

        clica(f.lstManutencao, "lstLimpeza")

        Assert.True(recusada)
        Assert.Equal("Senha inválida.", Ambiente.Mensagens(0))
        ' Only CARLA's quote remains, the removed quotes' items are gone too, and the open main
        ' window's dataset is refreshed to match.
        Assert.Equal({recente}, Ambiente.Consulta("select codorc from orcamento").Rows.Cast(Of DataRow).Select(Function(r) CInt(r(0))).ToArray())
        Assert.Equal(0, CInt(Ambiente.Consulta("select count(*) from orcitens where codorc in (?, ?)", antigo1, antigo2).Rows(0)(0)))
        Assert.Equal({"CARLA"}, f.DsRelatorio.orcamentos.Rows.Cast(Of DataRow).Select(Function(r) CStr(r("cliente"))).ToArray())
    End Sub

    <Fact>
    Public Sub BackupRestauradoSobreOBancoAlteradoTrazOsDadosAntigos()
        Ambiente.Inicia()
        novo_orcamento("ANA", "2024-05-10")
        Dim destino As String = nova_pasta()
        Ambiente.AoAbrir(Of frmBackup)(Sub(b)
                                           b.txtPasta.Text = destino
                                           b.cmdBackup.PerformClick()
                                       End Sub)
        clica(abre_principal().lstManutencao, "lstBackup")
        ' Single requires exactly one .mdb in the new folder, so a missing backup or an extra file
        ' fails here.
        Dim copia As String = IO.Directory.GetFiles(destino, "*.mdb").Single()

        ' BRUNO is added after the backup, so a real restore has to drop it.
        novo_orcamento("BRUNO", "2024-05-11")
        Ambiente.AoAbrir(Of frmRestore)(Sub(r)
                                            r.txtArquivo.Text = copia
                                            r.cmdRestaurar.PerformClick()
                                        End Sub)
        Dim f = abre_principal()
        clica(f.lstManutencao, "lstRestaurar")

        ' The restore is confirmed and the main window is closed, leaving only ANA in the
        ' database.
        Assert.True(wl_confirma)
        Assert.True(f.IsDisposed)
        Assert.Equal({"ANA"}, Ambiente.Consulta("select cliente from orcamento").Rows.Cast(Of DataRow).Select(Function(r) CStr(r(0))).ToArray())
    End Sub

    <Fact>
    Public Sub CompactacaoEncolheOBancoQueSegueLegivel()
        Ambiente.Inicia()
        ' 200 quotes with 2000-character client names grow the file. Deleting them all leaves free
        ' space, so compaction must produce a smaller file.
        For i = 1 To 200
            novo_orcamento(New String("X"c, 2000), "2024-05-10")
        Next
        Ambiente.Executa("delete from orcitens")
        Ambiente.Executa("delete from orcamento")
        Dim antes As Long = New IO.FileInfo(wc_pathfile).Length

        clica(abre_principal().lstManutencao, "lstCompacta")

        Assert.Equal("Operação realizada com sucesso.", Ambiente.Mensagens.Last)
        Assert.True(New IO.FileInfo(wc_pathfile).Length < antes)
        ' The temporary file used during compaction is removed, and ramos still returns its 5
        ' rows, showing that the compacted file opens and reads.
        Assert.False(IO.File.Exists(wc_pathfile_temp))
        Assert.Equal(5, CInt(Ambiente.Consulta("select count(*) from ramos").Rows(0)(0)))
    End Sub

    <Fact>
    Public Sub PastasDoWinSegEDoSegFlexEscolhidasEGuardadas()
        Ambiente.Inicia()
        ' Clearing both globals first proves that the values checked below come from the dialogs.
        wc_pastawinseg = ""
        wc_pastasegflex = ""
        Dim winseg As String = nova_pasta(), segflex As String = nova_pasta()
        Ambiente.AoAbrir(Of frmWinSeg)(Sub(w)
                                           w.txtPasta.Text = winseg
                                           w.cmdSalvar.PerformClick()
                                       End Sub)
        Ambiente.AoAbrir(Of frmSegFlex)(Sub(s)
                                            s.txtPasta.Text = segflex
                                            s.cmdSalvar.PerformClick()
                                        End Sub)
        Dim f = abre_principal()

        ' Both items are clicked on the same main window, one after the other, each opening the
        ' dialog answered above.
        clica(f.lstManutencao, "lstWinseg")
        clica(f.lstManutencao, "lstSegFlex")

        Assert.Equal(winseg, wc_pastawinseg)
        Assert.Equal(segflex, wc_pastasegflex)
        Dim parametros As DataRow = Ambiente.Consulta("select pastawinseg, pastasegflex from parametros").Rows(0)
        ' The chosen folders are kept both in the globals and in the parametros row.
        Assert.Equal(winseg, parametros("pastawinseg"))
        Assert.Equal(segflex, parametros("pastasegflex"))
    End Sub

    <Fact>
    Public Sub SuporteRemotoPedeASenhaDoAdministrador()
        Ambiente.Inicia()
        ' The administrator (code 1) now has a password, which the remote-support dialog checks
        ' against.
        Ambiente.Executa("update produtores set senha = ? where codigo = 1", criptSenha("adm"))
        Dim recusada As Boolean = False
        Ambiente.AoAbrir(Of frmSenhaRemoto)(Sub(s)
                                                s.txtSenha.Text = "errada"
                                                s.cmdConfirma.PerformClick()
                                                ' The first, wrong attempt leaves wl_confirma False;
                                                ' the second, with the admin's password, sets it.
                                                recusada = Not wl_confirma
                                                s.txtSenha.Text = "adm"
                                                s.cmdConfirma.PerformClick()
                                            End Sub)

        clica(abre_principal().lstManutencao, "lstSuporteRemoto")

        Assert.True(recusada)
        Assert.True(wl_confirma)
        ' After the accepted password, the remote-access file is not found in the test folder, so
        ' that message follows the rejection.
        Assert.Equal({"Senha inválida.", "Não foi possível encontrar o arquivo de acesso remoto."}, Ambiente.Mensagens)
    End Sub

    <Fact>
    Public Sub SenhaDeLiberacaoErradaERecusada()
        Ambiente.Inicia()
        Dim abriu As Boolean = False
        Ambiente.AoAbrir(Of frmSenhaLiberacao)(Sub(s)
                                                   abriu = True
                                                   s.txtSenha.Text = "SENHA-ERRADA"
                                                   s.cmdConfirma.PerformClick()
                                                   ' After the rejected password, Sair closes the
                                                   ' dialog so the click can return.
                                                   s.cmdSair.PerformClick()
                                               End Sub)

        clica(abre_principal().lstManutencao, "lstLiberacao")

        Assert.True(abriu)
        Assert.Equal({"Senha de liberação inválida."}, Ambiente.Mensagens)
        ' Appending "" turns a DBNull into an empty string, so both the database and the cached
        ' controle row must still hold no release value.
        Assert.Equal("", Ambiente.Consulta("select liberacao from controle").Rows(0)(0) & "")
        Assert.Equal("", dsParametros.Tables("controle").Rows(0)("liberacao") & "")
    End Sub

    <Fact>
    Public Sub DesconectarEstacaoLimpaAPastaDoServidorEAProximaEntradaPedeDeNovo()
        Ambiente.Inicia()
        ' A separate station folder gets its own copy of conexao.mdb, whose tabela.nomepasta is
        ' pointed at the server folder Ambiente.Pasta through SQLite.
        Dim estacao As String = nova_pasta()
        Dim conexao As String = IO.Path.Combine(estacao, "conexao.mdb")
        IO.File.Copy(IO.Path.Combine(Ambiente.Pasta, "conexao.mdb"), conexao)
        Using con As New Mono.Data.Sqlite.SqliteConnection("Data Source=" & conexao), cmd As New Mono.Data.Sqlite.SqliteCommand("update tabela set nomepasta = ?", con)
            cmd.Parameters.Add(New Mono.Data.Sqlite.SqliteParameter With {.Value = Ambiente.Pasta})
            con.Open()
            cmd.ExecuteNonQuery()
        End Using
        ' Opening connections from the station folder marks the machine type as "E".
        Global.PrisaTec.My.MyProject.Forms.frmLogin.abre_conexoes(estacao)
        Assert.Equal("E", wc_tipodemaquina)
        Dim f = abre_principal()

        clica(f.lstManutencao, "lstDesconectar")

        ' Disconnecting closes the main window and empties nomepasta in the station's own
        ' conexao.mdb.
        Assert.True(f.IsDisposed)
        Using con As New Mono.Data.Sqlite.SqliteConnection("Data Source=" & conexao), cmd As New Mono.Data.Sqlite.SqliteCommand("select nomepasta from tabela", con)
            con.Open()
            Assert.Equal("", cmd.ExecuteScalar() & "")
        End Using
        ' The next start asks for the server folder; the dialog is closed without one.
        Global.PrisaTec.My.MyProject.Forms.frmLogin.abre_conexoes(estacao)
        ' The empty nomepasta makes the next abre_conexoes ask for a folder; closed without one,
        ' it leaves wc_pathfile empty.
        Assert.Equal("", wc_pathfile)
    End Sub

End Class
