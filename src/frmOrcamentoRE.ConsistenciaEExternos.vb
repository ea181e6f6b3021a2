' Checks the quote form before it is saved, and links it to external client programs by testing
' for their database files before their picker dialogs open. consiste_campos runs its checks in a
' fixed order and stops at the first failure with a message. Two display options may be switched
' off quietly instead of failing. ordena_valor reorders the insurer grid by the single-payment
' price read from the payment grid, then recalculates through campos_calculo after each move. The
' help button chooses a topic from the active tab before showing the help form.
Imports System.Data.OleDb

Partial Public Class frmOrcamentoRE
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns True only when every check passes and the user confirms the save; any earlier
    ''' failure returns False at once, so later checks and prompts never run.
    ''' </summary>
    Function consiste_campos() As Boolean

        'Verifica se o cliente marcou pelo menos uma seguradora para fazer o orçamento
        If dbgSel.RowCount = 0 Then
            mensagem("Selecione as seguradoras para seu orçamento.")
            Return False
        End If

        Dim lisrec As Boolean
        Dim i As Integer
        Dim j As Integer
        Dim k As Integer
        Dim n_reg As Integer
        Dim dr As DataRow

        ' Counts rows marked for recommendation; zero is allowed and only more than one is
        ' rejected.
        n_reg = 0

        'Consiste se apenas uma seguradora foi marcada para recomendação
        For i = 0 To dbgSel.RowCount - 1
            If dbgSel("RECOMENDAR", i).Value = True Then
                n_reg = n_reg + 1
            End If
        Next

        If n_reg > 1 Then
            mensagem("Você deve recomendar apenas uma seguradora.")
            Return False
        End If

        'Verifica se foi informado o nome do cliente
        If txtCliente.Text = "" Then
            mensagem("Informe o nome do cliente.")
            Return False
        End If

        'Verifica se a data de vencimento foi informada corretamente
        If cmbTipo.SelectedIndex = 0 Then
            If Not myisdate(dteVencimento.DateTime) Then
                mensagem("Data de vencimento do seguro inválida !")
                Return False
            End If
        End If

        If dbgBens.RowCount = 0 Then
            mensagem("Você deve incluir o bem a ser segurado para gravar o orçamento. Veja guia BEM SEGURADO.")
            Return False
        End If

        ' The standard-coverage option needs at least one ticked coverage; otherwise at least one
        ' item coverage with a non-blank description is enough.
        If optCoberturaPadrao.Checked = True Then
            'Verifica se pelo menos uma cobertura foi habilitada para orçamento
            lisrec = False
            For i = 0 To dbgCoberturas.RowCount - 1
                If dbgCoberturas("CHKCOBERTURA", i).Value = True Then
                    lisrec = True
                    Exit For
                End If
            Next

            If Not lisrec Then
                mensagem("Você deve habilitar pelo menos uma das coberturas na guia COBERTURAS para que o orçamento seja gravado.")
                Return False
            End If
        Else
            'Verifica se pelo meno uam cobertura foi informada para o item
            lisrec = False
            For i = 0 To dbgCoberturasItem.RowCount - 1
                If Trim(dbgCoberturasItem("DESCRITEMCOBERTURA", i).Value) <> "" Then
                    lisrec = True
                    Exit For
                End If
            Next

            If Not lisrec Then
                mensagem("Você deve informar a cobertura para os itens segurados na guia COBERTURAS.")
                Return False
            End If

        End If


        'Verifica se pelo menos uma forma de parcelamento foi marcada para orçamento
        lisrec = False
        For i = 0 To dbgFormas.RowCount - 1
            If dbgFormas("CHKFORMA", i).Value = True Then
                lisrec = True
                Exit For
            End If
        Next

        If Not lisrec Then
            mensagem("Você deve habilitar pelo menos uma das formas de pagamento na guia FORMAS DE PAGAMENTO para que o orçamento seja gravado.")
            Return False
        End If

        'Verifica se pelo menos uma forma de parcelamento possui um valor a pagar
        lisrec = False
        ' A ticked payment form passes only if one of its visible amount columns 2 to 7 holds a
        ' nonzero value. For example, a row ticked with only column 3 visible and showing 0 fails,
        ' while the same row showing 150 passes.
        With dbgFormas
            For i = 0 To .RowCount - 1
                If .Item("CHKFORMA", i).Value = True Then
                    If (.Columns(2).Visible And Not valor(Trim(.Item(2, i).Value)) = 0) Or _
                        (.Columns(3).Visible And Not valor(Trim(.Item(3, i).Value)) = 0) Or _
                        (.Columns(4).Visible And Not valor(Trim(.Item(4, i).Value)) = 0) Or _
                        (.Columns(5).Visible And Not valor(Trim(.Item(5, i).Value)) = 0) Or _
                        (.Columns(6).Visible And Not valor(Trim(.Item(6, i).Value)) = 0) Or _
                        (.Columns(7).Visible And Not valor(Trim(.Item(7, i).Value)) = 0) Then
                        lisrec = True
                        Exit For
                    End If
                End If
            Next
        End With

        If Not lisrec Then
            mensagem("Você deve digitar o valor a pagar para pelo menos uma das formas de pagamento. Veja guia FORMAS DE PAGAMENTO.")
            Return False
        End If

        'Verifica se foi marcada a coluna exibe franquia, porém, não informou as franquias de empresas e consultor
        'Caso aconteça isso, a coluna será automaticamente desmarcada 
        If wn_codorc = 0 Then
            If chkExibeFranquia.Checked = True Then
                lisrec = False
                With dbgFranquias
                    For i = 0 To .RowCount - 1
                        If (.Columns(1).Visible And Not valor(.Item(1, i).Value) = 0) Or _
                            (.Columns(2).Visible And Not valor(.Item(2, i).Value) = 0) Or _
                            (.Columns(3).Visible And Not valor(.Item(3, i).Value) = 0) Or _
                            (.Columns(4).Visible And Not valor(.Item(4, i).Value) = 0) Or _
                            (.Columns(5).Visible And Not valor(.Item(5, i).Value) = 0) Or _
                            (.Columns(6).Visible And Not valor(.Item(6, i).Value) = 0) Then
                            lisrec = True
                            Exit For
                        End If
                    Next
                End With

                If Not lisrec Then
                    mensagem("A opção para exibição de franquias na guia FRANQUIAS foi marcada, porém nenhum valor foi informado. A exibição de franquias será desmarcada para este orçamento.")
                    chkExibeFranquia.Checked = False
                End If
            End If
        End If

        ' Same rule as for deductibles, applied to the net premium grid and its display option.
        If wn_codorc = 0 Then
            If chkExibePL.Checked = True Then
                lisrec = False
                With dbgPL
                    For i = 0 To .RowCount - 1
                        If (.Columns(1).Visible And Not valor(.Item(1, i).Value) = 0) Or _
                            (.Columns(2).Visible And Not valor(.Item(2, i).Value) = 0) Or _
                            (.Columns(3).Visible And Not valor(.Item(3, i).Value) = 0) Or _
                            (.Columns(4).Visible And Not valor(.Item(4, i).Value) = 0) Or _
                            (.Columns(5).Visible And Not valor(.Item(5, i).Value) = 0) Or _
                            (.Columns(6).Visible And Not valor(.Item(6, i).Value) = 0) Then
                            lisrec = True
                            Exit For
                        End If
                    Next
                End With

                If Not lisrec Then
                    mensagem("A opção para exibição de prêmios líquidos na guia PRÊMIOS LÍQUIDOS foi marcada, porém nenhum valor foi informado. A exibição de prêmios líquidos será desmarcada para este orçamento.")
                    chkExibePL.Checked = False
                End If

            End If
        End If

        'Consiste se a data de vencimento não difere mais de 60 dias da data atual
        If cmbTipo.SelectedIndex = 0 Then
            ' Uses the absolute day gap, so dates in the past and the future are treated the same.
            ' For example, a due date 70 days either side of today gives 70 > 60 and asks the
            ' user; on No, the form switches to tab 1 and focuses the date field.
            If Math.Abs(DateDiff(DateInterval.Day, dteVencimento.DateTime, Today)) > 60 Then
                If MsgBox("A data de vencimento do seguro (" & dteVencimento.DateTime & ") não está próxima a data atual. Deseja continuar assim mesmo ?", MsgBoxStyle.YesNo, "Data de Vencimento") = MsgBoxResult.No Then
                    tabOrcamento.SelectedIndex = 1
                    dteVencimento.Focus()
                    Return False
                End If
            End If
        End If

        ' The final confirmation comes after all checks, so the user only sees it when the data is
        ' already valid.
        If MsgBox("Pode gravar orçamento ?", MsgBoxStyle.YesNo, "Salvar") = MsgBoxResult.No Then
            Return False
        End If


        Return True
    End Function


    Private Sub cmdWinSeg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdWinSeg.Click
        ' The client picker opens only if dados.mdb exists in the configured WinSeg folder, which
        ' can be a network path.
        Dim dbpath_F As New System.IO.FileInfo(wc_pastawinseg & "\dados.mdb")
        If Not dbpath_F.Exists Then
            mensagem("A pasta do programa WinSeg selecionada encontra-se ausente no momento. Caso tenha selecionado uma pasta de um outro computador, verifique sua conexão com a rede.")
            Exit Sub
        End If
        frmSelecionaClienteWinSeg.ShowDialog()
    End Sub

    Private Sub cmdSegFlex_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSegFlex.Click
        Dim dbpath_F As System.IO.FileInfo
        Dim dbpath_C As System.IO.FileInfo

        dbpath_F = New System.IO.FileInfo(wc_pastasegflex & "\db\sfdb.mdb")
        dbpath_C = New System.IO.FileInfo(wc_pastasegflex & "\db\conecdb.mdb")

        Dim bol_segflex As Boolean
        Dim bol_conecseg As Boolean

        'Verifica se utiliza o segflex
        If Not dbpath_F.Exists Then
            bol_segflex = False
        Else
            bol_segflex = True
            wc_prefixosoftbusca = "13"
        End If

        'Verifica se utiliza o conecseg
        If Not dbpath_C.Exists Then
            bol_conecseg = False
        Else
            bol_conecseg = True
            wc_prefixosoftbusca = "16"
        End If

        ' The dialog is skipped only when neither database file is found.
        If Not bol_segflex And Not bol_conecseg Then
            mensagem("A pasta do programa SegFlex ou ConecSeg selecionada encontra-se ausente no momento. Caso tenha selecionado uma pasta de um outro computador, verifique sua conexão com a rede.")
            Exit Sub
        End If

        frmSelecionaClienteSegFlex.ShowDialog()
    End Sub

    ''' <summary>
    ''' Uses the first "formas" row with qtd = 1; if none exists, n_f_parc stays 0 and the first row
    ''' is used. Insurer l's price is read from dbgFormas column l + 2 on that row.
    ''' </summary>
    Public Function ordena_valor()
        Dim n_f_parc As Integer
        Dim i As Integer
        Dim j As Integer
        Dim l As Integer
        Dim dr As DataRow

        n_f_parc = 0
        For j = 0 To dsaux.Tables("formas").Rows.Count - 1
            dr = dsaux.Tables("formas").Rows(j)
            If dr("qtd") = 1 Then
                n_f_parc = j
                Exit For
            End If
        Next

        Try

            ' Runs an adjacent-pair pass once for each insurer. With three insurers, l takes 0 and
            ' 1 and compares columns 2 with 3 and 3 with 4, so the pass repeats enough times for
            ' the largest price to reach the bottom.
            For i = 0 To dbgSel.Rows.Count - 1
                For l = 0 To dbgSel.Rows.Count - 1
                    If (l < dbgSel.Rows.Count - 1) Then
                        ' When the left price is higher, the insurer row is selected and passed to
                        ' move_para_baixo_dbg. On True, the current cell goes to the row after
                        ' wn_reg_move and campos_calculo runs again so the payment grid matches
                        ' the new order before the next comparison.
                        If valor(dbgFormas.Item(l + 2, n_f_parc).Value) > valor(dbgFormas.Item(l + 3, n_f_parc).Value) Then
                            dbgSel.CurrentCell = dbgSel(1, l)
                            If move_para_baixo_dbg(dbgSel) Then
                                dbgSel.CurrentCell = dbgSel(1, wn_reg_move + 1)
                                campos_calculo()
                            End If
                        End If
                    End If
                Next
            Next

        Catch ex As Exception
            mensagem("Não foi possível fazer a ordenação por preço. Antes de fazer a ordenação, informe as seguradoras e os respectiovos preços.")
        End Try

        ' Always returns True, including after the error message.
        Return True
    End Function

    Private Sub cmdAjuda_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAjuda.Click
        ' Tab indexes 0 to 9 each set a topic name built from the form name; any other index
        ' leaves wc_formhelp with its previous value.
        Select Case tabOrcamento.SelectedIndex
            Case 0
                wc_formhelp = Me.Name.ToString & "_Seguradoras"
            Case 1
                wc_formhelp = Me.Name.ToString & "_Cliente"
            Case 2
                wc_formhelp = Me.Name.ToString & "_Bem"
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

    Private Sub cmdMenorPreco_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMenorPreco.Click
        ' Stops before ordena_valor when no insurer rows exist.
        If dbgSel.Rows.Count = 0 Then
            mensagem("Informe as seguradoras e os valores antes de ordenar.")
            Exit Sub
        End If
        ordena_valor()
    End Sub

    ''' <summary>
    ''' Empty handler; content clicks in the coverage grid do nothing here.
    ''' </summary>
    Private Sub dbgCoberturas_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dbgCoberturas.CellContentClick

    End Sub

End Class
