''' <summary>
''' Quotes: auto, RE, Pessoas and Saúde quote forms driven through their own
''' handlers, with the dialogs they open (vehicle catalogue, clause options, different
''' installments, total and average) answered through Ambiente.AoAbrir.
''' </summary>
Public Class OrcamentoTests

    ''' <summary>Two insurers with a product each in the auto (1) and RE (2) branches, two payment forms with interest, a coverage and a clause with two options per branch.</summary>
    Private Sub semeia_ramos_elementares()
        ' ALFA is code 1 and BETA code 2, and their ordem fields put ALFA first.
        Ambiente.Executa("insert into seguradoras (codigo, descricao, saude, situacao, metodo, ordem) values (1, 'ALFA SEGUROS', 'N', 'A', 1, 1), (2, 'BETA SEGUROS', 'N', 'A', 1, 2)")
        ' Products 1 and 2 are the auto ones, with policy costs of 50 and 40 used in the expected
        ' prices; only product 3 uses tipoparcela 'D'.
        Ambiente.Executa("insert into produto (codigo, descricao, ramo, seguradora, tipoparcela, valorca) values (1, 'AUTO ALFA', 1, 1, 'N', 50), (2, 'AUTO BETA', 1, 2, 'N', 40), (3, 'RESIDENCIAL ALFA', 2, 1, 'D', 30), (4, 'RESIDENCIAL BETA', 2, 2, 'N', 30)")
        Ambiente.Executa("insert into formapag (codigo, descricao, qtd, padraoexibe, pessoas, ordem) values (1, 'À VISTA', 1, 'S', 'N', 1), (2, '3 VEZES', 3, 'S', 'N', 2)")
        ' Interest is set only for the auto products: 3 for ALFA's three-installment plan, 2 for
        ' BETA's, and none for cash.
        Ambiente.Executa("insert into prod_juros (produto, codformapag, juros, juros2, existe) values (1, 1, 0, 0, 'S'), (1, 2, 3, 3, 'S'), (2, 1, 0, 0, 'S'), (2, 2, 2, 2, 'S')")
        Ambiente.Executa("insert into coberturas (codigo, ramo, descricao, situacao, padrao, padraoexibe, ordem) values (1, 1, 'COMPREENSIVA', 'C', 'VALOR DE MERCADO', 'S', 1), (2, 2, 'INCÊNDIO', 'C', '100.000,00', 'S', 1)")
        Ambiente.Executa("insert into clausulas (codigo, ramo, descricao, padraoexibe, ordem) values (1, 1, 'ASSISTÊNCIA 24 HORAS', 'S', 1), (2, 2, 'ASSISTÊNCIA RESIDENCIAL', 'S', 1)")
        ' Clause options exist only for insurer 1. Clause 1 gets two, ordered 200 KM then 500 KM,
        ' so BETA has none to choose from.
        Ambiente.Executa("insert into detclausula (codclausula, codseguradora, descr, ordem) values (1, 1, 'REBOQUE 200 KM', 1), (1, 1, 'REBOQUE 500 KM', 2), (2, 1, 'BÁSICA', 1)")
    End Sub

    ''' <summary>
    ''' Mono re-enables the forms that ShowDialog disabled only when the dialog is closed, not when
    ''' it is disposed (the program's dialogs end with Me.Dispose()), so the caller is enabled again.
    ''' </summary>
    Private Sub reabilita(ByVal f As Form)
        ' Turning the form back on lets the test keep clicking its controls after a nested dialog
        ' has been disposed.
        f.Enabled = True
    End Sub

    <Fact>
    Public Sub Orcamento_auto_novo_salvo_e_reaberto()
        Ambiente.Inicia()
        semeia_ramos_elementares()
        ' Selects the auto branch; wn_codorc = 0 makes the form start a new quote, while a saved
        ' code set later reopens that quote instead.
        escolhe_ramo(1)
        wn_codorc = 0
        Dim calculado As String = ""

        Ambiente.AoAbrir(Of frmVeiculosSelecionar)(Sub(v)
                                                       ' Picks the first catalogue row.
                                                       v.dbgVeiculos.CurrentCell = v.dbgVeiculos(0, 0)
                                                       v.cmdConfirma.PerformClick()
                                                   End Sub)
        Ambiente.AoAbrir(Of frmPossibilidadeClausula)(Sub(p)
                                                          ' Picks the second option row, which is REBOQUE 500
                                                          ' KM by its ordem.
                                                          p.dbgOpcoes.CurrentCell = p.dbgOpcoes(0, 1)
                                                          p.cmdConfirma.PerformClick()
                                                      End Sub)
        Ambiente.AoAbrir(Of frmOrcamentoAuto)(Sub(f)
                                                  ' Each insurer is added by typing part of its name
                                                  ' and clicking include, ALFA first, so ALFA takes
                                                  ' insurer column 2 and BETA column 3.
                                                  f.txtSeguradora.Text = "ALFA"
                                                  f.cmdIncluiSeguradora.PerformClick()
                                                  f.txtSeguradora.Text = "BETA"
                                                  f.cmdIncluiSeguradora.PerformClick()
                                                  f.tabOrcamento.SelectedIndex = 1
                                                  f.txtCliente.Text = "JOSÉ DA SILVA"
                                                  f.cmbTipo.SelectedIndex = 1
                                                  f.tabOrcamento.SelectedIndex = 2
                                                  f.txtAnoFab.Text = "2020"
                                                  f.txtAnoMod.Text = "2021"
                                                  f.txtVeiculo.Text = "corolla"
                                                  ' busca_veiculo opens the catalogue dialog answered
                                                  ' above; the form is re-enabled before more input.
                                                  f.busca_veiculo()
                                                  reabilita(f)
                                                  f.txtPortas.Text = "4"
                                                  f.cmdIncluiBem.PerformClick()
                                                  f.tabOrcamento.SelectedIndex = 3
                                                  ' Checks the first coverage row.
                                                  f.dbgCoberturas("CHKCOBERTURA", 0).Value = True
                                                  f.tabOrcamento.SelectedIndex = 4
                                                  ' Opens the option list for column 2, row 0 (ALFA's
                                                  ' cell of the first clause), which the handler above
                                                  ' answers.
                                                  f.possibilidades_clausulas(2, 0)
                                                  reabilita(f)
                                                  f.tabOrcamento.SelectedIndex = 5
                                                  ' Deductibles: ALFA 1500 and BETA 1800. Below, the
                                                  ' net values are ALFA 1000 and BETA 900.
                                                  f.dbgFranquias(1, 0).Value = dinheiro(1500)
                                                  f.dbgFranquias(2, 0).Value = dinheiro(1800)
                                                  f.tabOrcamento.SelectedIndex = 6
                                                  f.dbgPL(1, 0).Value = dinheiro(1000)
                                                  f.dbgPL(2, 0).Value = dinheiro(900)
                                                  f.tabOrcamento.SelectedIndex = 7
                                                  f.cmdCalcular.PerformClick()
                                                  f.tabOrcamento.SelectedIndex = 0
                                                  ' Menor Preço reorders the insurers so the cheapest
                                                  ' comes first.
                                                  f.cmdMenorPreco.PerformClick()
                                                  ' Captures the first insurer and cash row columns 2
                                                  ' and 3. For example, BETA 940 × 1.0738 = 1009.37
                                                  ' and ALFA 1050 × 1.0738 = 1127.49.
                                                  calculado = f.dbgSel("SEGURADORASEL", 0).Value & "|" & f.dbgFormas(2, 0).Value & "|" & f.dbgFormas(3, 0).Value
                                                  f.cmdSalvar.PerformClick()
                                                  ' Dispose only when saving has not already done so,
                                                  ' so the ShowDialog below returns.
                                                  If Not f.IsDisposed Then f.Dispose()
                                              End Sub)
        ' ShowDialog on the default instance raises the open event that runs the handler above.
        Global.PrisaTec.My.MyProject.Forms.frmOrcamentoAuto.ShowDialog()

        ' The collected messages become the failure text if saving did not confirm.
        Assert.True(wl_confirma And calculado <> "", String.Join(" / ", Ambiente.Mensagens))
        ' Menor Preço put the cheaper insurer first: BETA, 900 net + 40 policy cost, plus IOF 7.38%.
        Assert.Equal("BETA SEGUROS|" & dinheiro((900 + 40) * 1.0738) & "|" & dinheiro((1000 + 50) * 1.0738), calculado)
        Dim orc As DataTable = Ambiente.Consulta("select codorc, cliente from orcamento")
        Assert.Equal("JOSÉ DA SILVA", orc.Rows(0)("cliente"))
        ' The catalogue vehicle chosen for "corolla" is saved as the item description.
        Assert.Equal("TOYOTA COROLLA 2.0 4P", Ambiente.Consulta("select descr from orcitens").Rows(0)("descr"))

        ' Setting wn_codorc to the saved code makes the next ShowDialog load that quote.
        wn_codorc = orc.Rows(0)("codorc")
        Dim reaberto As String = ""
        Ambiente.AoAbrir(Of frmOrcamentoAuto)(Sub(f)
                                                  reaberto = f.txtCliente.Text & "|" & f.dbgBens("DESCRICAO", 0).Value & "|" & f.dbgSel("SEGURADORASEL", 0).Value &
                                                      "|" & f.dbgClausulas(2, 0).Value & "|" & f.dbgClausulas(3, 0).Value & "|" & f.dbgFranquias(2, 0).Value & "|" & f.dbgPL(1, 0).Value
                                                  f.cmdSair.PerformClick()
                                              End Sub)
        Global.PrisaTec.My.MyProject.Forms.frmOrcamentoAuto.ShowDialog()
        ' Columns follow the saved order (BETA, ALFA): ALFA's clause option REBOQUE 500 KM is now in column 3.
        Assert.Equal("JOSÉ DA SILVA|TOYOTA COROLLA 2.0 4P|BETA SEGUROS|SIM|REBOQUE 500 KM|" & dinheiro(1500) & "|" & dinheiro(900), reaberto)
    End Sub

    <Fact>
    Public Sub Orcamento_sem_seguradora_ou_sem_cliente_e_recusado()
        Ambiente.Inicia()
        semeia_ramos_elementares()
        escolhe_ramo(1)
        wn_codorc = 0
        Ambiente.AoAbrir(Of frmOrcamentoAuto)(Sub(f)
                                                  ' Saving with nothing filled gives the insurer
                                                  ' message; saving again with ALFA but no client
                                                  ' gives the client message, and no quote is written.
                                                  f.cmdSalvar.PerformClick()
                                                  f.txtSeguradora.Text = "ALFA"
                                                  f.cmdIncluiSeguradora.PerformClick()
                                                  f.cmdSalvar.PerformClick()
                                                  f.Dispose()
                                              End Sub)
        Global.PrisaTec.My.MyProject.Forms.frmOrcamentoAuto.ShowDialog()
        Assert.Equal({"Selecione as seguradoras para seu orçamento.", "Informe o nome do cliente."}, Ambiente.Mensagens.ToArray())
        Assert.Equal(0, Ambiente.Consulta("select codorc from orcamento").Rows.Count)
    End Sub

    <Fact>
    Public Sub Orcamento_saude_calcula_por_faixa_etaria_mostra_total_e_media_e_salva()
        Ambiente.Inicia()
        ' One health insurer with two plans, each priced by age band: 0–29, 30–59 and 60–99.
        Ambiente.Executa("insert into seguradoras (codigo, descricao, saude, situacao, metodo, ordem) values (3, 'GAMA SAÚDE', 'S', 'A', 1, 1)")
        Ambiente.Executa("insert into produto (codigo, descricao, ramo, seguradora, tipoparcela) values (5, 'PLANO BÁSICO', 5, 3, 'N'), (6, 'PLANO MASTER', 5, 3, 'N')")
        Ambiente.Executa("insert into tabsaude (codproduto, inicio, final, preco) values (5, 0, 29, 100), (5, 30, 59, 200), (5, 60, 99, 400), (6, 0, 29, 150), (6, 30, 59, 300), (6, 60, 99, 600)")
        Ambiente.Executa("insert into coberturas (codigo, ramo, descricao, situacao, padrao, padraoexibe, ordem) values (1, 5, 'CONSULTAS', 'C', 'ILIMITADAS', 'S', 1)")
        escolhe_ramo(5)
        wn_codorc = 0
        Dim recusa As Integer = 0
        Dim precos As String = ""
        Dim totais As String = ""
        ' The totals dialog lists each plan's total and average, for example BÁSICO 100 + 200 +
        ' 400 = 700 with an average of 700 / 3, and MASTER 1050 with an average of 350.
        Ambiente.AoAbrir(Of frmTotalMediaSaude)(Sub(t)
                                                    For i As Integer = 0 To t.dbgTotal.RowCount - 1
                                                        totais &= t.dbgTotal("PLANO", i).Value & "=" & t.dbgTotal("TOTAL", i).Value & "/" & t.dbgTotal("MEDIA", i).Value & ";"
                                                    Next
                                                    t.cmdSair.PerformClick()
                                                End Sub)
        Ambiente.AoAbrir(Of frmOrcamentoSaude)(Sub(f)
                                                   For Each plano As String In {"PLANO BÁSICO", "PLANO MASTER"}
                                                       f.txtSeguradora.Text = "GAMA"
                                                       ' Selects row 0 or row 1 of the search grid, so each
                                                       ' plan is included once.
                                                       f.dbg.CurrentCell = f.dbg("SEGURADORA", If(plano = "PLANO BÁSICO", 0, 1))
                                                       f.cmdIncluiSeguradora.PerformClick()
                                                   Next
                                                   mostra(f.cmdIncluiBem)
                                                   f.txtBem.Text = "NASCIDO AMANHÃ"
                                                   ' A birth date of tomorrow is refused, so recusa
                                                   ' captures zero item rows.
                                                   f.dteNascimento.DateTime = Today.AddDays(1)
                                                   f.cmdIncluiBem.PerformClick()
                                                   recusa = f.dbgBens.RowCount
                                                   ' The ages 20, 45 and 70 fall once into each band,
                                                   ' so payment rows 0–2 follow the bands in order.
                                                   For Each idade As Integer In {20, 45, 70}
                                                       f.txtBem.Text = "VIDA " & idade
                                                       f.dteNascimento.DateTime = Today.AddYears(-idade)
                                                       f.txtIdade.Text = idade
                                                       f.cmdIncluiBem.PerformClick()
                                                   Next
                                                   mostra(f.cmdCalcular)
                                                   f.cmdCalcular.PerformClick()
                                                   For i As Integer = 0 To 2
                                                       ' Column 2 holds the BÁSICO price and column 3 the
                                                       ' MASTER price.
                                                       precos &= f.dbgFormas(2, i).Value & "/" & f.dbgFormas(3, i).Value & ";"
                                                   Next
                                                   f.cmdTotalMedia.PerformClick()
                                                   mostra(f.txtCliente)
                                                   f.txtCliente.Text = "FAMÍLIA SOUZA"
                                                   f.cmbTipo.SelectedIndex = 1
                                                   mostra(f.dbgCoberturas)
                                                   f.dbgCoberturas("CHKCOBERTURA", 0).Value = True
                                                   f.cmdSalvar.PerformClick()
                                                   If Not f.IsDisposed Then f.Dispose()
                                               End Sub)
        Global.PrisaTec.My.MyProject.Forms.frmOrcamentoSaude.ShowDialog()
        sem_falhas()
        ' The single saved quote's code is used to reopen it.
        wn_codorc = CInt(lista("select codorc from orcamento"))
        Dim reaberto As String = ""
        Ambiente.AoAbrir(Of frmOrcamentoSaude)(Sub(f)
                                                   reaberto = f.txtCliente.Text & "|"
                                                   For i As Integer = 0 To 2
                                                       reaberto &= f.dbgFormas(2, i).Value & "/" & f.dbgFormas(3, i).Value & ";"
                                                   Next
                                                   f.Dispose()
                                               End Sub)
        Global.PrisaTec.My.MyProject.Forms.frmOrcamentoSaude.ShowDialog()
        ' The reopened quote shows the same client and the same per-band prices as before saving.
        Assert.Equal("FAMÍLIA SOUZA|" & precos, reaberto)
        Assert.Equal(0, recusa)
        Assert.Contains("Data de nascimento não pode ser maior que a data de hoje.", Ambiente.Mensagens)
        Assert.Equal(String.Format("{0}/{1};{2}/{3};{4}/{5};", dinheiro(100), dinheiro(150), dinheiro(200), dinheiro(300), dinheiro(400), dinheiro(600)), precos)
        Assert.Equal(String.Format("GAMA SAÚDE - PLANO BÁSICO={0}/{1};GAMA SAÚDE - PLANO MASTER={2}/{3};", dinheiro(700), dinheiro(700 / 3), dinheiro(1050), dinheiro(350)), totais)
    End Sub

    <Fact>
    Public Sub Orcamento_re_com_item_alterado_e_parcelas_diferentes_salvo_e_reaberto()
        Ambiente.Inicia()
        semeia_ramos_elementares()
        escolhe_ramo(2)
        wn_codorc = 0
        ' This dialog renames the selected item to APARTAMENTO 302.
        Ambiente.AoAbrir(Of frmAlteraRE)(Sub(a)
                                             a.txtBem.Text = "APARTAMENTO 302"
                                             a.cmdConfirma.PerformClick()
                                         End Sub)
        ' A first installment of 500 and further installments of 450 are confirmed.
        Ambiente.AoAbrir(Of frmParcelasDiferentes)(Sub(p)
                                                       p.calPrimeira.Value = 500
                                                       p.calDemais.Value = 450
                                                       p.cmdConfirma.PerformClick()
                                                   End Sub)
        Ambiente.AoAbrir(Of frmOrcamentoRE)(Sub(f)
                                                f.txtSeguradora.Text = "ALFA"
                                                f.cmdIncluiSeguradora.PerformClick()
                                                mostra(f.txtCliente)
                                                f.txtCliente.Text = "MARIA SOUZA"
                                                f.cmbTipo.SelectedIndex = 1
                                                mostra(f.cmdIncluiBem)
                                                For Each bem As String In {"CASA", "APARTAMENTO"}
                                                    f.txtBem.Text = bem
                                                    f.cmdIncluiBem.PerformClick()
                                                Next
                                                ' The second item (APARTAMENTO) is selected before
                                                ' Alterar opens the rename dialog.
                                                f.dbgBens.CurrentCell = f.dbgBens("DESCRICAO", 1)
                                                f.cmdAlterarItem.PerformClick()
                                                reabilita(f)
                                                mostra(f.dbgCoberturas)
                                                f.dbgCoberturas("CHKCOBERTURA", 0).Value = True
                                                mostra(f.dbgFormas)
                                                ' The user's clicks on the insurer's cells of the "À VISTA" and "3 VEZES" rows.
                                                For linha As Integer = 0 To 1
                                                    f.dbgFormas.CurrentCell = f.dbgFormas(2, linha)
                                                    ' The protected OnCellClick is reached through
                                                    ' reflection, so the grid raises CellClick as a
                                                    ' mouse click would.
                                                    GetType(DataGridView).GetMethod("OnCellClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(f.dbgFormas, {New DataGridViewCellEventArgs(2, linha)})
                                                    reabilita(f)
                                                Next
                                                f.cmdSalvar.PerformClick()
                                                If Not f.IsDisposed Then f.Dispose()
                                            End Sub)
        Global.PrisaTec.My.MyProject.Forms.frmOrcamentoRE.ShowDialog()

        Assert.True(wl_confirma, String.Join(" / ", Ambiente.Mensagens))
        Dim itens As DataTable = Ambiente.Consulta("select item, descr from orcitens order by item")
        ' The renamed item keeps item number 00002.
        Assert.Equal("00002 APARTAMENTO 302", itens.Rows(1)("item") & " " & itens.Rows(1)("descr"))
        Dim pagto As DataRow = Ambiente.Consulta("select valor, valordemais from orcpagto where codformapag = 2").Rows(0)
        ' The three-installment row stores 500 and 450.
        Assert.Equal("500|450", CDbl(pagto("valor")) & "|" & CDbl(pagto("valordemais")))

        wn_codorc = CInt(lista("select codorc from orcamento"))
        Dim reaberto As String = ""
        Ambiente.AoAbrir(Of frmOrcamentoRE)(Sub(f)
                                                reaberto = f.txtCliente.Text & "|" & f.dbgBens("DESCRICAO", 0).Value & "|" & f.dbgBens("DESCRICAO", 1).Value & "|" & f.dbgFormas(2, 1).Value
                                                f.Dispose()
                                            End Sub)
        Global.PrisaTec.My.MyProject.Forms.frmOrcamentoRE.ShowDialog()
        ' The reopened three-installment cell shows both amounts joined by " | ".
        Assert.Equal("MARIA SOUZA|CASA|APARTAMENTO 302|" & dinheiro(500) & " | " & dinheiro(450), reaberto)
    End Sub

    <Fact>
    Public Sub Orcamento_re_traz_o_contato_do_cliente_escolhido_e_guarda_os_centavos()
        Ambiente.Inicia()
        semeia_ramos_elementares()
        ' Two earlier quotes with different phones, ANA MARIA's first, for the client lookup.
        Ambiente.Executa("insert into orcamento (codramo, cliente, fone, chktrato) values (2, 'ANA MARIA', '1111', 1), (2, 'ANA', '2222', 1)")
        escolhe_ramo(2)
        wn_codorc = 0
        Dim lido As String = ""
        Ambiente.AoAbrir(Of frmOrcamentoRE)(Sub(f)
                                                mostra(f.txtCliente)
                                                f.txtCliente.Text = "ANA"
                                                ' Selects the row whose CLIENTE is exactly ANA, then
                                                ' raises the protected OnDoubleClick through
                                                ' reflection to pick it.
                                                seleciona(f.dbgClientes, "CLIENTE", "ANA")
                                                GetType(Control).GetMethod("OnDoubleClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(f.dbgClientes, {EventArgs.Empty})
                                                lido = f.txtCliente.Text & "|" & f.txtFone.Text
                                                f.txtSeguradora.Text = "ALFA"
                                                f.cmdIncluiSeguradora.PerformClick()
                                                mostra(f.cmdIncluiBem)
                                                f.txtBem.Text = "CASA"
                                                f.cmdIncluiBem.PerformClick()
                                                mostra(f.dbgPL)
                                                ' Typing "1234567,89" with a comma and then ending
                                                ' the edit must keep the cents in the formatted
                                                ' value.
                                                f.dbgPL(1, 0).Value = "1234567,89"
                                                GetType(DataGridView).GetMethod("OnCellEndEdit", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(f.dbgPL, {New DataGridViewCellEventArgs(1, 0)})
                                                lido &= "|" & f.dbgPL(1, 0).Value
                                                f.Dispose()
                                            End Sub)
        Global.PrisaTec.My.MyProject.Forms.frmOrcamentoRE.ShowDialog()
        sem_falhas()
        ' ANA MARIA's quote comes first, so a lookup by the start of the name would bring her phone.
        Assert.Equal("ANA|2222|" & dinheiro(1234567.89), lido)
    End Sub

    <Fact>
    Public Sub Orcamento_pessoas_com_grupo_segurado_salvo_e_reaberto()
        Ambiente.Inicia()
        semeia_ramos_elementares()
        ' A life product in branch 4 with no policy cost, plus its coverage.
        Ambiente.Executa("insert into produto (codigo, descricao, ramo, seguradora, tipoparcela, valorca) values (7, 'VIDA ALFA', 4, 1, 'N', 0)")
        Ambiente.Executa("insert into coberturas (codigo, ramo, descricao, situacao, padrao, padraoexibe, ordem) values (3, 4, 'MORTE', 'C', '50.000,00', 'S', 1)")
        escolhe_ramo(4)
        wn_codorc = 0
        Ambiente.AoAbrir(Of frmOrcamentoPessoas)(Sub(f)
                                                     f.txtSeguradora.Text = "ALFA"
                                                     f.cmdIncluiSeguradora.PerformClick()
                                                     mostra(f.txtCliente)
                                                     f.txtCliente.Text = "CARLOS LIMA"
                                                     completa_pessoas(f)
                                                     f.cmdSalvar.PerformClick()
                                                     If Not f.IsDisposed Then f.Dispose()
                                                 End Sub)
        Global.PrisaTec.My.MyProject.Forms.frmOrcamentoPessoas.ShowDialog()
        Assert.True(wl_confirma, String.Join(" / ", Ambiente.Mensagens))

        ' The saved quote is reopened; the client, the insured person's name, the age of 40 and
        ' the first price of 1000 must come back as entered.
        wn_codorc = Ambiente.Consulta("select codorc from orcamento").Rows(0)("codorc")
        Dim reaberto As String = ""
        Ambiente.AoAbrir(Of frmOrcamentoPessoas)(Sub(f)
                                                     reaberto = f.txtCliente.Text & "|" & f.dbgBens("NOME", 0).Value & "|" & f.dbgBens("IDADE", 0).Value & "|" & f.dbgFormas(2, 0).Value
                                                     f.Dispose()
                                                 End Sub)
        Global.PrisaTec.My.MyProject.Forms.frmOrcamentoPessoas.ShowDialog()
        Assert.Equal("CARLOS LIMA|CARLOS LIMA|40|" & dinheiro(1000), reaberto)
    End Sub

End Class
