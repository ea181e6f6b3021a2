''' <summary>
''' Print, e-mail and HTML file of a saved auto quote with two insurers, from the main
''' window's Imprimir and Enviar por Email, through frmCentraldeImpressao, frmCentraldeEmail and
''' frmEnvioEmail.
''' </summary>
Public Class ImpressaoEmailTests

    ''' <summary>An auto quote for JOÃO DA SILVA: one car, two insurers, two coverages, two payment options.</summary>
    Private Shared Function orcamento_auto() As Integer
        ' Two insurers, each with one auto product, give the quote two columns of prices.
        Ambiente.Executa("insert into seguradoras (codigo, descricao) values (1, 'SEGURADORA ALFA'), (2, 'SEGURADORA BETA')")
        Ambiente.Executa("insert into produto (codigo, descricao, ramo, seguradora) values (1, 'AUTO ALFA', 1, 1), (2, 'AUTO BETA', 1, 2)")
        Ambiente.Executa("insert into coberturas (codigo, ramo, descricao, ordem) values (1, 1, 'CASCO', 1), (2, 1, 'DANOS MATERIAIS', 2)")
        Ambiente.Executa("insert into formapag (codigo, descricao, qtd, ordem) values (1, 'À VISTA', 1, 1), (2, '4 PARCELAS', 4, 2)")
        ' The date is passed as text in a form the database reads back as a date. The quote's code
        ' is assigned by the database and read back with max.
        Ambiente.Executa("insert into orcamento (dataorc, codramo, codprodutor, pessoa, cliente, fone, fax, email, seguronovo, tipocobertura) " & _
                         "values (?, 1, 1, 'F', 'JOÃO DA SILVA', '1133334444', '1133335555', 'joao@cliente.test', 1, 1)", Today.ToString("yyyy-MM-dd 00:00:00"))
        Dim codorc As Integer = CInt(Ambiente.Consulta("select max(codorc) from orcamento").Rows(0)(0))
        Ambiente.Executa("insert into orcitens (codorc, item, descr, anofab, anomod) values (?, '001', 'GOL 1.0', '2020', '2021')", codorc)
        ' seq gives each insurer's position among the columns: 0 for product 1 and 1 for product
        ' 2. Each coverage therefore has one value per insurer.
        Ambiente.Executa("insert into orccoberturas (codorc, codproduto, codcobertura, descr, seq) values " & _
                         "(?, 1, 1, '100% FIPE', 0), (?, 2, 1, '105% FIPE', 1), (?, 1, 2, '50.000,00', 0), (?, 2, 2, '80.000,00', 1)", codorc, codorc, codorc, codorc)
        Ambiente.Executa("insert into orcpagto (codorc, codproduto, codformapag, valor, tipoparcela, seq) values " & _
                         "(?, 1, 1, 2500, 'N', 0), (?, 2, 1, 2300, 'N', 1), (?, 1, 2, 640, 'N', 0), (?, 2, 2, 590, 'N', 1)", codorc, codorc, codorc, codorc)
        Return codorc
    End Function

    ''' <summary>The text of the report preview window that Imprimir left open, which is then closed.</summary>
    Private Shared Function texto_da_visualizacao() As String
        ' Single throws unless exactly one preview window is open. This is why each preview is
        ' disposed before the next print.
        Dim janela As Form = Application.OpenForms.Cast(Of Form).Single(Function(j) j.Text = "Visualização de impressão")
        Dim texto As String = janela.Controls.OfType(Of TextBox).Single.Text
        janela.Dispose()
        Return texto
    End Function

    Private Shared Function historico(ByVal codorc As Integer, ByVal tipo As Integer) As Long
        ' tipo tells the history rows apart: 2 for print, 3 for e-mail and 5 for the HTML file, as
        ' the tests use them.
        Return CLng(Ambiente.Consulta("select count(*) from historicoarq where codorc = ? and tipo = ?", codorc, tipo).Rows(0)(0))
    End Function

    <Fact>
    Public Sub Imprimir_lista_o_orcamento_com_e_sem_folha_de_fax()
        Ambiente.Inicia()
        Dim codorc = orcamento_auto()
        Dim f = abre_principal()
        ' The lambda captures the variable itself, not its value. Setting fax before each click
        ' decides whether that print gets the cover page.
        Dim fax As Boolean
        Ambiente.AoAbrir(Of frmCentraldeImpressao)(Sub(c)
                                                       c.chkFAX.Checked = fax
                                                       c.cmbAvisos.Text = "URGENTE"
                                                       c.txtComentarios.Text = "SEGUE O ORÇAMENTO PEDIDO"
                                                       c.cmdImprimir.PerformClick()
                                                   End Sub)
        fax = False
        clica(f.lstView, "lstImprimir")
        Dim sem_fax As String = texto_da_visualizacao()
        fax = True
        clica(f.lstView, "lstImprimir")
        Dim com_fax As String = texto_da_visualizacao()

        For Each esperado In {"JOÃO DA SILVA", "GOL 1.0", "SEGURADORA ALFA", "SEGURADORA BETA", "CASCO", "100% FIPE", "105% FIPE", _
                              "DANOS MATERIAIS", "À VISTA", dinheiro(2500), dinheiro(2300), "4 PARCELAS", dinheiro(640), dinheiro(590)}
            Assert.Contains(esperado, sem_fax)
            Assert.Contains(esperado, com_fax)
        Next
        ' The fax cover page: its own labels and what was typed for it.
        For Each da_folha_de_fax In {"Para:", "(incluindo esta)", "URGENTE", "SEGUE O ORÇAMENTO PEDIDO"}
            Assert.DoesNotContain(da_folha_de_fax, sem_fax)
            Assert.Contains(da_folha_de_fax, com_fax)
        Next
        ' Each print adds one history row, so the two prints make 2.
        Assert.Equal(2L, historico(codorc, 2))
        ' The colour scheme chosen (the broker's default for print) is kept with the quote.
        Assert.Equal(1L, CLng(Ambiente.Consulta("select corimp from orcamento where codorc = ?", codorc).Rows(0)(0)))
        f.Close()
    End Sub

    ''' <summary>Decodes the quoted-printable HTML part of a message that the SMTP stand-in stored.</summary>
    Private Shared Function html_da_mensagem(ByVal bruto As String) As String
        ' Line endings are normalised first, so the searches below only have to look for LF.
        bruto = bruto.Replace(vbCrLf, vbLf)
        ' The body of the HTML part starts after the first blank line that follows its
        ' Content-Type header.
        Dim inicio As Integer = bruto.IndexOf("text/html", StringComparison.OrdinalIgnoreCase)
        Dim corpo As String = bruto.Substring(bruto.IndexOf(vbLf & vbLf, inicio) + 2)
        ' The part ends just before the next MIME boundary line, which starts with "--".
        corpo = corpo.Substring(0, corpo.IndexOf(vbLf & "--"))
        ' An "=" at the end of a line is a soft break. Removing it and its newline rejoins the
        ' split line.
        corpo = corpo.Replace("=" & vbLf, "")
        Dim bytes As New List(Of Byte)
        Dim i As Integer = 0
        While i < corpo.Length
            ' "=XX" becomes one byte from its two hex digits, and any other character becomes its
            ' own code. For example, "=C3=83" turns into bytes C3 and 83, which decode as "Ã". An
            ' "=" within the last two characters is kept as a literal.
            If corpo(i) = "="c AndAlso i + 2 < corpo.Length Then
                bytes.Add(Convert.ToByte(corpo.Substring(i + 1, 2), 16))
                i += 3
            Else
                bytes.Add(AscW(corpo(i)))
                i += 1
            End If
        End While
        ' The collected bytes are decoded as UTF-8 only at the end, because one accented letter
        ' spans several escaped bytes.
        Return Text.Encoding.UTF8.GetString(bytes.ToArray)
    End Function

    <Fact>
    Public Sub Email_entrega_ao_servidor_o_orcamento_em_HTML_com_o_anexo()
        Ambiente.Inicia()
        Dim codorc = orcamento_auto()
        Dim caixa As String = Path.Combine(Ambiente.Pasta, "correio")
        Dim anexo As String = Path.Combine(Ambiente.Pasta, "condicoes.txt")
        File.WriteAllText(anexo, "CONDICOES GERAIS")
        ' The SMTP server is another program: Debian's aiosmtpd on the port that parametros names.
        Dim servidor As Process = Process.Start(New ProcessStartInfo("/usr/bin/python3", "-m aiosmtpd -n -l 127.0.0.1:2525 -c aiosmtpd.handlers.Mailbox """ & caixa & """") With {.UseShellExecute = False})
        Try
            ' The loop waits up to 10 seconds, in 100 ms steps, until the server accepts a
            ' connection. After that, the socket error is rethrown.
            Dim limite As Date = Now.AddSeconds(10)
            Do
                Try
                    Using tcp As New Net.Sockets.TcpClient("127.0.0.1", 2525)
                    End Using
                    Exit Do
                Catch ex As Net.Sockets.SocketException
                    If Now > limite Then Throw
                    Threading.Thread.Sleep(100)
                End Try
            Loop
            Dim f = abre_principal()
            ' frmEnvioEmail sends by itself and closes; it is left to run.
            Ambiente.AoAbrir(Of frmEnvioEmail)(Sub(e)
                                               End Sub)
            Ambiente.AoAbrir(Of frmCentraldeEmail)(Sub(c)
                                                       ' The attachment is entered as a new grid row in the
                                                       ' ANEXO column.
                                                       c.dbg.Rows.Add()
                                                       c.dbg.Item("ANEXO", c.dbg.Rows.Count - 1).Value = anexo
                                                       c.cmdEnviar.PerformClick()
                                                   End Sub)
            clica(f.lstView, "lstEmail")

            Assert.Contains("Email enviado com sucesso.", Ambiente.Mensagens)
            Dim mensagens() As String = Directory.GetFiles(Path.Combine(caixa, "new"))
            Assert.Single(mensagens)
            Dim bruto As String = File.ReadAllText(mensagens(0))
            Assert.Contains("To: joao@cliente.test", bruto)
            Assert.Contains("filename=condicoes.txt", bruto)
            Dim html As String = html_da_mensagem(bruto)
            For Each esperado In {"JOÃO DA SILVA", "SEGURADORA ALFA", "SEGURADORA BETA", "CASCO", "100% FIPE", dinheiro(2500), dinheiro(590), "4 PARCELAS"}
                Assert.Contains(esperado, html)
            Next
            ' One e-mail adds one history row of tipo 3.
            Assert.Equal(1L, historico(codorc, 3))
            f.Close()
        Finally
            ' The server is stopped even when an assertion fails, so it cannot keep the port busy
            ' for the next run.
            servidor.Kill()
            servidor.WaitForExit()
        End Try
    End Sub

    <Fact>
    Public Sub Email_sem_destinatario_e_recusado()
        Ambiente.Inicia()
        Dim codorc = orcamento_auto()
        Dim f = abre_principal()
        Ambiente.AoAbrir(Of frmCentraldeEmail)(Sub(c)
                                                   ' An empty To field must stop the send before
                                                   ' anything is recorded.
                                                   c.txtPara.Text = ""
                                                   c.cmdEnviar.PerformClick()
                                                   c.cmdCancela.PerformClick()
                                               End Sub)

        clica(f.lstView, "lstEmail")

        ' The refusal must be the only message shown.
        Assert.Equal({"Digite o endereço do destinatário da mensagem antes de enviá-la."}, Ambiente.Mensagens)
        ' No history row of any tipo is written for the refused send.
        Assert.Equal(0L, CLng(Ambiente.Consulta("select count(*) from historicoarq where codorc = ?", codorc).Rows(0)(0)))
        f.Close()
    End Sub

    <Fact>
    Public Sub Arquivo_HTML_grava_a_mesma_pagina()
        Ambiente.Inicia()
        Dim codorc = orcamento_auto()
        ' The program writes c:\prisatec\ORCAMENTO.HTM; under Mono that is a path below the
        ' current folder.
        Dim anterior As String = Directory.GetCurrentDirectory
        Directory.SetCurrentDirectory(Ambiente.Pasta)
        ' The folders are named "c:" and "prisatec" under the test folder, so the relative path
        ' the program writes to exists.
        Directory.CreateDirectory(Path.Combine(Ambiente.Pasta, "c:", "prisatec"))
        Try
            Dim f = abre_principal()
            Ambiente.AoAbrir(Of frmCentraldeEmail)(Sub(c)
                                                       c.optEnvio2.Checked = True
                                                       c.cmdEnviar.PerformClick()
                                                       c.cmdCancela.PerformClick()
                                                   End Sub)

            clica(f.lstView, "lstEmail")

            Dim pagina As String = File.ReadAllText(Path.Combine(Ambiente.Pasta, "c:", "prisatec", "ORCAMENTO.HTM"))
            ' The file must equal the page held in VariaveisPublicas.htm, followed by a newline,
            ' which is the same page the e-mail carries.
            Assert.Equal(VariaveisPublicas.htm & Environment.NewLine, pagina)
            For Each esperado In {"JOÃO DA SILVA", "SEGURADORA ALFA", "SEGURADORA BETA", "CASCO", dinheiro(2500), dinheiro(590)}
                Assert.Contains(esperado, pagina)
            Next
            Assert.Contains("Arquivo ORCAMENTO.HTM gravado na pasta C:\PRISATEC.", Ambiente.Mensagens)
            ' Writing the file adds one history row of tipo 5.
            Assert.Equal(1L, historico(codorc, 5))
            f.Close()
        Finally
            ' The current folder is restored even on failure, because other tests resolve paths
            ' against it.
            Directory.SetCurrentDirectory(anterior)
        End Try
    End Sub

End Class
