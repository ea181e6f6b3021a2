' Checks the budget form before it is saved and opens the external client-lookup and help windows.
' consiste_campos walks the tabs in a fixed order: insurers, client, due date, vehicles,
' coverages, payment forms and then, for new budgets only, the franchise and net-premium display
' flags. It stops at the first failing check with a message, and even when every check passes it
' still asks the user to confirm. The WinSeg and SegFlex buttons check that the program's database
' file exists in the configured folder before opening their client-selection dialogs. The help
' button builds a help key from the form name and the current tab.
Imports System.IO

Partial Public Class frmOrcamentoAuto
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns True only when every check passes and the user answers Yes to the last question;
    ''' because each check returns at once, the user only ever sees the message of the first problem
    ''' found.
    ''' </summary>
    Public Function consiste_campos() As Boolean

        If dbgSel.RowCount = 0 Then
            mensagem("Selecione as seguradoras para seu orçamento.")
            Return False
        End If

        ' Only more than one recommended row is rejected; zero recommendations is allowed. Two
        ' checked RECOMENDAR cells, for example, give a count of 2, the message and False.
        Dim arecomendar As Integer = 0
        For a As Integer = 0 To dbgSel.RowCount - 1
            If dbgSel("RECOMENDAR", a).Value = True Then
                arecomendar += 1
            End If
        Next
        If arecomendar > 1 Then
            mensagem("Você deve recomendar apenas uma seguradora.")
            Return False
        End If


        If txtCliente.Text = "" Then
            mensagem("Informe o nome do cliente.")
            Return False
        End If

        ' Only the first cmbTipo entry (index 0) requires a valid due date; other types skip this
        ' check and also skip the 60-day check further down.
        If cmbTipo.SelectedIndex = 0 Then
            If Not myisdate(dteVencimento.DateTime) Then
                mensagem("Data de vencimento do seguro inválida !")
                Return False
            End If
        End If

        If dbgBens.RowCount = 0 Then
            mensagem("Você deve incluir o veículo a ser segurado para gravar o orçamento. Veja guia VEÍCULOS.")
            Return False
        End If

        Dim achou As Boolean

        ' With standard coverage, one checked row in dbgCoberturas is enough. Otherwise at least
        ' one item must have a coverage description that is not blank after trimming.
        If optCoberturaPadrao.Checked = True Then

            achou = False
            For n As Integer = 0 To dbgCoberturas.RowCount - 1
                If dbgCoberturas("CHKCOBERTURA", n).Value = True Then
                    achou = True
                    Exit For
                End If
            Next
            If Not achou Then
                mensagem("Você deve habilitar pelo menos uma das coberturas na guia COBERTURAS para que o orçamento seja gravado.")
                Return False
            End If

        Else
            achou = False
            For a As Integer = 0 To dbgCoberturasItem.RowCount - 1
                If Trim(dbgCoberturasItem("DESCRITEMCOBERTURA", a).Value) <> "" Then
                    achou = True
                    Exit For
                End If
            Next
            If Not achou Then
                mensagem("Você deve informar a cobertura para os itens segurados na guia COBERTURAS.")
                Return False
            End If
        End If


        ' This first pass only needs any payment form to be checked; the pass below also requires
        ' an amount on a checked form.
        achou = False
        For n As Integer = 0 To dbgFormas.RowCount - 1
            If dbgFormas("CHKFORMA", n).Value = True Then
                achou = True
                Exit For
            End If
        Next
        If Not achou Then
            mensagem("Você deve habilitar pelo menos uma das formas de pagamento na guia FORMAS DE PAGAMENTO para que o orçamento seja gravado.")
            Return False
        End If

        ' A checked row counts only if one of its visible columns 2 to 7 holds a non-zero amount.
        ' Hidden columns are ignored, so a checked row with 500 in a hidden column 3 and zeros
        ' elsewhere still fails.
        achou = False
        With dbgFormas
            For n As Integer = 0 To .RowCount - 1
                If .Item("CHKFORMA", n).Value = True Then
                    If (.Columns.Item(2).Visible = True And valor(Trim(CStr(.Item(2, n).Value))) <> 0) Or _
                        (.Columns.Item(3).Visible = True And valor(Trim(CStr(.Item(3, n).Value))) <> 0) Or _
                        (.Columns.Item(4).Visible = True And valor(Trim(CStr(.Item(4, n).Value))) <> 0) Or _
                        (.Columns.Item(5).Visible = True And valor(Trim(CStr(.Item(5, n).Value))) <> 0) Or _
                        (.Columns.Item(6).Visible = True And valor(Trim(CStr(.Item(6, n).Value))) <> 0) Or _
                        (.Columns.Item(7).Visible = True And valor(Trim(CStr(.Item(7, n).Value))) <> 0) Then
                        achou = True
                        Exit For
                    End If
                End If
            Next
        End With
        If Not achou Then
            mensagem("Você deve digitar o valor a pagar para pelo menos uma das formas de pagamento. Veja guia FORMAS DE PAGAMENTO.")
            Return False
        End If


        ' para orçamentos novos
        If wn_codorc = 0 Then
            If chkExibeFranquia.Checked = True Then
                'se for marcado para exibir franquia na proposta, verificar se o usuarios digitou algum valor 
                'em algum dos itens das franquias, caso nao tenha digitado desmarcar franquias para nao gravar 
                ' com valores zerados, e informar ao usuário
                achou = False
                With dbgFranquias
                    For n As Integer = 0 To .RowCount - 1
                        ' Same visible-column test as for payments, but over columns 1 to 6, and
                        ' the cell text is passed to valor without trimming.
                        If (.Columns.Item(1).Visible = True And valor(CStr(.Item(1, n).Value)) <> 0) Or _
                            (.Columns.Item(2).Visible = True And valor(CStr(.Item(2, n).Value)) <> 0) Or _
                            (.Columns.Item(3).Visible = True And valor(CStr(.Item(3, n).Value)) <> 0) Or _
                            (.Columns.Item(4).Visible = True And valor(CStr(.Item(4, n).Value)) <> 0) Or _
                            (.Columns.Item(5).Visible = True And valor(CStr(.Item(5, n).Value)) <> 0) Or _
                            (.Columns.Item(6).Visible = True And valor(CStr(.Item(6, n).Value)) <> 0) Then
                            achou = True
                            Exit For
                        End If
                    Next
                End With
                ' This is not a failure: the flag is unchecked and validation continues, so the
                ' budget is saved without displaying franchises.
                If Not achou Then
                    mensagem("A opção para exibição de franquias na guia FRANQUIAS foi marcada, porém nenhum valor foi informado. A exibição de franquias será desmarcada para este orçamento.")
                    chkExibeFranquia.Checked = False
                End If
            End If

            If chkExibePL.Checked = True Then
                'se for marcado para exibir premios liquidos na proposta, verificar se o usuarios digitou algum valor 
                'em algum dos itens de premios liquidos, caso nao tenha digitado desmarcar premios liquidos para nao gravar 
                ' com valores zerados, e informar ao usuário
                achou = False
                With dbgPL
                    For n As Integer = 0 To .RowCount - 1
                        If (.Columns.Item(1).Visible = True And valor(CStr(.Item(1, n).Value)) <> 0) Or _
                            (.Columns.Item(2).Visible = True And valor(CStr(.Item(2, n).Value)) <> 0) Or _
                            (.Columns.Item(3).Visible = True And valor(CStr(.Item(3, n).Value)) <> 0) Or _
                            (.Columns.Item(4).Visible = True And valor(CStr(.Item(4, n).Value)) <> 0) Or _
                            (.Columns.Item(5).Visible = True And valor(CStr(.Item(5, n).Value)) <> 0) Or _
                            (.Columns.Item(6).Visible = True And valor(CStr(.Item(6, n).Value)) <> 0) Then
                            achou = True
                            Exit For
                        End If
                    Next
                End With
                ' As with franchises, empty net premiums only uncheck the display flag and do not
                ' stop the save.
                If Not achou Then
                    mensagem("A opção para exibição de prêmios líquidos na guia PRÊMIOS LÍQUIDOS foi marcada, porém nenhum valor foi informado. A exibição de prêmios líquidos será desmarcada para este orçamento.")
                    chkExibePL.Checked = False
                End If
            End If
        End If


        If cmbTipo.SelectedIndex = 0 Then
            ' Math.Abs makes the window work in both directions: a due date 61 days before or
            ' after today triggers the question, while 60 days passes silently. Answering No moves
            ' to tab 1 and focuses the date field.
            If Math.Abs(DateDiff(DateInterval.Day, dteVencimento.DateTime, Today)) > 60 Then
                If MsgBox("A data de vencimento do seguro (" & dteVencimento.DateTime & ") não está próxima a data atual. Deseja continuar assim mesmo ?", MsgBoxStyle.YesNo, "Data de Vencimento") = MsgBoxResult.No Then
                    tabOrcamento.SelectedIndex = 1
                    dteVencimento.Focus()
                    Return False
                End If
            End If
        End If

        ' Final confirmation, asked even after a display flag was unchecked above, so the user can
        ' still cancel at this point.
        If MsgBox("Pode gravar orçamento ?", MsgBoxStyle.YesNo, "Salvar") = MsgBoxResult.No Then
            Return False
        End If

        Return True

    End Function

    Private Sub cmdWinSeg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdWinSeg.Click

        ' WinSeg is treated as available only when dados.mdb exists in wc_pastawinseg; if it is
        ' missing, the selection dialog is not opened.
        Dim filewinseg As New FileInfo(wc_pastawinseg & "\dados.mdb")
        If Not filewinseg.Exists Then
            mensagem("A pasta do programa WinSeg selecionada encontra-se ausente no momento. Caso tenha selecionado uma pasta de um outro computador, verifique sua conexão com a rede.")
            Exit Sub
        End If

        frmSelecionaClienteWinSeg.ShowDialog()

    End Sub

    Private Sub cmdSegFlex_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSegFlex.Click

        ' Either database is enough to continue. When both exist, the ConecSeg check runs second,
        ' so wc_prefixosoftbusca ends as "16"; with only sfdb.mdb it stays "13".
        Dim filesegflex As New FileInfo(wc_pastasegflex & "\db\sfdb.mdb")
        Dim fileconecseg As New FileInfo(wc_pastasegflex & "\db\conecdb.mdb")

        Dim wn_segflex, wn_conecseg As Boolean

        If Not filesegflex.Exists Then
            wn_segflex = False
        Else
            wn_segflex = True
            wc_prefixosoftbusca = "13"
        End If

        If Not fileconecseg.Exists Then
            wn_conecseg = False
        Else
            wn_conecseg = True
            wc_prefixosoftbusca = "16"
        End If

        ' If neither file is found, the dialog is not opened and wc_prefixosoftbusca keeps
        ' whatever value it had before.
        If wn_segflex = False And wn_conecseg = False Then
            mensagem("A pasta do programa SegFlex ou ConecSeg selecionada encontra-se ausente no momento. Caso tenha selecionado uma pasta de um outro computador, verifique sua conexão com a rede.")
            Exit Sub
        End If

        frmSelecionaClienteSegFlex.ShowDialog()

    End Sub

    Private Sub dbg_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dbg.CellContentClick

    End Sub

    Private Sub cmdAjuda_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAjuda.Click

        ' Each tab index maps to a help key made of the form name plus a suffix. For an index
        ' outside 0 to 9, wc_formhelp keeps its previous value, but frmHelp is still shown.
        Select Case tabOrcamento.SelectedIndex
            Case 0
                wc_formhelp = Me.Name.ToString & "_Seguradoras"
            Case 1
                wc_formhelp = Me.Name.ToString & "_Cliente"
            Case 2
                wc_formhelp = Me.Name.ToString & "_Veiculos"
            Case 3
                wc_formhelp = Me.Name.ToString & "_Coberturas"
            Case 4
                wc_formhelp = Me.Name.ToString & "_Clausulas"
            Case 5
                wc_formhelp = Me.Name.ToString & "_Franquias"
            Case 6
                wc_formhelp = Me.Name.ToString & "_Premios"
            Case 7
                wc_formhelp = Me.Name.ToString & "_Pagamento"
            Case 8
                wc_formhelp = Me.Name.ToString & "_ObsItem"
            Case 9
                wc_formhelp = Me.Name.ToString & "_Obs"
        End Select
        frmHelp.Show()

    End Sub

End Class
