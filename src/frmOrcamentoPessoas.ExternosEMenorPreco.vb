' Validates and confirms a quote before it is saved, opens client-selection dialogs backed by the
' data folders of two external programs, fills small helper fields, sorts insurers by price and
' picks a help topic for the current tab. consiste_campos reads the form's grids (dbgSel, dbgBens,
' the coverage grids, dbgformas, dbgFranquias, dbgPL) and stops at the first failed check.
' ordena_valor swaps rows in dbgSel but compares prices read from dbgformas, where each insurer's
' price sits in column index + 2 of the row chosen from the dsaux "formas" table.
Imports PrisaTec.rotinas
Partial Public Class frmOrcamentoPessoas
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Checks run in a fixed order, and the first failure shows a message and returns False. Two
    ''' franchise/net-premium checks only uncheck their option and let saving continue. Even when
    ''' every check passes, the user can still decline at the final prompt.
    ''' </summary>
    Public Overloads Function consiste_campos() As Boolean

        If dbgSel.RowCount = 0 Then
            mensagem("Selecione as seguradoras para seu orçamento.")
            Return False
        End If

        ' Counts insurers marked as recommended. Zero is accepted and more than one is rejected:
        ' with two rows checked, ctreco ends at 2 and the save is refused.
        Dim ctreco As Integer = 0
        Dim i As Integer
        For i = 0 To dbgSel.RowCount - 1
            If dbgSel.Item("RECOMENDAR", i).Value = True Then
                ctreco = ctreco + 1
            End If
        Next
        If ctreco > 1 Then
            mensagem("Você deve recomendar apenas uma seguradora.")
            Return False
        End If

        If txtCliente.Text = "" Then
            mensagem("Informe o nome do cliente.")
            Return False
        End If

        ' Index 0 is the renewal type (see the check further down), so only renewals need a valid
        ' due date.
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

        ' In standard-coverage mode at least one coverage must be checked. In per-item mode at
        ' least one item needs a description that is not blank after trimming.
        If optCoberturaPadrao.Checked Then
            Dim lgok As Boolean = False
            For i = 0 To dbgCoberturas.RowCount - 1
                If dbgcoberturas.item("CHKCOBERTURA", i).Value = True Then
                    lgok = True
                    Exit For
                End If
            Next
            If lgok = False Then
                mensagem("Você deve habilitar pelo menos uma das coberturas na guia COBERTURAS para que o orçamento seja gravado.")
                Return False
            End If
        Else
            Dim lgok As Boolean = False
            For i = 0 To dbgCoberturasItem.RowCount - 1
                If Trim(dbgcoberturasitem.item("DESCRITEMCOBERTURA", i).Value) <> "" Then
                    lgok = True
                    Exit For
                End If
            Next
            If lgok = False Then
                mensagem("Você deve informar a cobertura para os itens segurados na guia COBERTURAS.")
                Return False
            End If
        End If

        Dim lgc As Boolean = False
        For i = 0 To dbgformas.RowCount - 1
            If dbgformas.item("CHKFORMA", i).Value = True Then
                lgc = True
                Exit For
            End If
        Next
        If lgc = False Then
            mensagem("Você deve habilitar pelo menos uma das formas de pagamento na guia FORMAS DE PAGAMENTO para que o orçamento seja gravado.")
            Return False
        End If

        ' lgc is reused. A payment row counts only if it is checked and one of columns 2 to 7 is
        ' both visible and nonzero. And binds tighter than Or, so each visible/value pair is
        ' tested as a unit. Example: column 3 hidden holding 100 and column 2 visible holding 0
        ' does not count.
        lgc = False
        With Me.dbgformas
            For i = 0 To .RowCount - 1
                If .Item("CHKFORMA", i).Value = True Then
                    If .Columns.Item(2).Visible And valor(Trim(.Item(2, i).Value)) <> 0 Or _
                       .Columns.Item(3).Visible And valor(Trim(.Item(3, i).Value)) <> 0 Or _
                       .Columns.Item(4).Visible And valor(Trim(.Item(4, i).Value)) <> 0 Or _
                       .Columns.Item(5).Visible And valor(Trim(.Item(5, i).Value)) <> 0 Or _
                       .Columns.Item(6).Visible And valor(Trim(.Item(6, i).Value)) <> 0 Or _
                       .Columns.Item(7).Visible And valor(Trim(.Item(7, i).Value)) <> 0 Then
                        lgc = True
                        Exit For
                    End If
                End If
            Next
        End With
        If lgc = False Then
            mensagem("Você deve digitar o valor a pagar para pelo menos uma das formas de pagamento. Veja guia FORMAS DE PAGAMENTO.")
            Return False
        End If

        ' These display checks only run when wn_codorc is 0. When no visible value is found they
        ' clear the checkbox instead of blocking the save.
        If wn_codorc = 0 Then
            If chkExibeFranquia.Checked = True Then
                lgc = False
                Dim g As Integer
                With Me.dbgFranquias
                    For g = 0 To .RowCount - 1
                        If .Columns.Item(1).Visible And valor(.Item(1, g).Value) <> 0 Or _
                           .Columns.Item(2).Visible And valor(.Item(2, g).Value) <> 0 Or _
                           .Columns.Item(3).Visible And valor(.Item(3, g).Value) <> 0 Or _
                           .Columns.Item(4).Visible And valor(.Item(4, g).Value) <> 0 Or _
                           .Columns.Item(5).Visible And valor(.Item(5, g).Value) <> 0 Or _
                           .Columns.Item(6).Visible And valor(.Item(6, g).Value) <> 0 Then
                            lgc = True
                            Exit For
                        End If
                    Next
                End With
                If lgc = False Then
                    mensagem("A opção para exibição de franquias na guia FRANQUIAS foi marcada, porém nenhum valor foi informado. A exibição de franquias será desmarcada para este orçamento.")
                    chkExibeFranquia.Checked = False
                End If
            End If

            If chkExibePL.Checked = True Then
                lgc = False
                Dim g As Integer
                With Me.dbgPL
                    For g = 0 To .RowCount - 1
                        If .Columns.Item(1).Visible And valor(.Item(1, g).Value) <> 0 Or _
                           .Columns.Item(2).Visible And valor(.Item(2, g).Value) <> 0 Or _
                           .Columns.Item(3).Visible And valor(.Item(3, g).Value) <> 0 Or _
                           .Columns.Item(4).Visible And valor(.Item(4, g).Value) <> 0 Or _
                           .Columns.Item(5).Visible And valor(.Item(5, g).Value) <> 0 Or _
                           .Columns.Item(6).Visible And valor(.Item(6, g).Value) <> 0 Then
                            lgc = True
                            Exit For
                        End If
                    Next
                End With
                If lgc = False Then
                    mensagem("A opção para exibição de prêmios líquidos na guia PRÊMIOS LÍQUIDOS foi marcada, porém nenhum valor foi informado. A exibição de prêmios líquidos será desmarcada para este orçamento.")
                    chkExibePL.Checked = False
                End If
            End If
        End If

        If cmbTipo.SelectedIndex = 0 Then                                     'RENOVACAO
            ' The difference is taken as an absolute number of days, so a due date more than 60
            ' days in the past or the future asks for confirmation. Example: a date 75 days ahead
            ' triggers the prompt. Answering No returns to tab 1 with the date field focused.
            If Math.Abs(DateDiff(DateInterval.Day, dteVencimento.DateTime, Today)) > 60 Then   'dias
                If MsgBox("A data de vencimento do seguro (" & dteVencimento.DateTime & ") não está próxima a data atual. Deseja continuar assim mesmo ?", MsgBoxStyle.YesNo, "Data de Vencimento") = MsgBoxResult.No Then
                    tabOrcamento.SelectedIndex = 1
                    dteVencimento.Focus()
                    Return False
                End If
            End If
        End If

        ' The last gate: answering No cancels the save after all checks have already passed.
        If MsgBox("Pode gravar orçamento ?", MsgBoxStyle.YesNo, "Salvar") = MsgBoxResult.No Then
            Return False
        End If

        Return True

    End Function

    ''' <summary>
    ''' Opens the selection dialog only if the program's data file is found under the configured
    ''' folder, which may be on another machine.
    ''' </summary>
    Private Sub cmdWinSeg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdWinSeg.Click
        Dim arq As New System.IO.FileInfo(wc_pastawinseg & "\dados.mdb")
        If Not arq.Exists Then
            mensagem("A pasta do programa WinSeg selecionada encontra-se ausente no momento. Caso tenha selecionado uma pasta de um outro computador, verifique sua conexão com a rede.")
            Exit Sub
        End If
        frmSelecionaClienteWinSeg.ShowDialog()
    End Sub

    Private Sub cmdSegFlex_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSegFlex.Click
        Dim arq As New System.IO.FileInfo(wc_pastasegflex & "\db\sfdb.mdb")
        If Not arq.Exists Then
            mensagem("A pasta do programa SegFlex selecionada encontra-se ausente no momento. Caso tenha selecionado uma pasta de um outro computador, verifique sua conexão com a rede.")
            Exit Sub
        End If
        ' The prefix is set before the modal dialog opens so its value is already in place while
        ' the dialog runs.
        wc_prefixosoftbusca = "13"
        frmSelecionaClienteSegFlex.ShowDialog()
    End Sub

    ''' <summary>
    ''' The age is filled only for a set birth date that is not after today. Computed ages of 100 or
    ''' more leave txtIdade as it was.
    ''' </summary>
    Private Sub dteNascimento_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles dteNascimento.LostFocus
        If data_1_menorigual_2(dteNascimento.DateTime, Today) Then
            If dteNascimento.EditValue <> Nothing Then
                Dim ni As Integer = calcula_idade(dteNascimento.DateTime)
                If ni < 100 Then
                    txtIdade.Text = ni
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Copies the client name into the insured-item name field.
    ''' </summary>
    Private Sub cmdUsarSeguro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUsarSeguro.Click
        txtBem.Text = txtCliente.Text
    End Sub

    ''' <summary>
    ''' Bubble sort over insurers by price. Each outer pass compares neighbouring insurers j and j+1
    ''' and moves the dearer one down in dbgSel. With 3 insurers this gives 3 passes of 2
    ''' comparisons each. Returns True even when sorting fails.
    ''' </summary>
    Public Function ordena_valor()

        Dim nr_pos As Integer = 0
        Dim j As Integer

        ' Picks the first payment row whose qtd is 1 as the price row. If none matches, nr_pos
        ' stays 0 and the first row is used.
        For j = 0 To dsaux.Tables("formas").Rows.Count - 1
            With dsaux.Tables("formas").Rows.Item(j)
                If .Item("qtd") = 1 Then
                    nr_pos = j
                    Exit For
                End If
            End With
        Next

        Dim i As Integer
        Try
            For i = 0 To dbgSel.Rows.Count - 1
                For j = 0 To dbgSel.Rows.Count - 1
                    ' Skips the last insurer, which has no right-hand neighbour to compare with.
                    If j < dbgSel.Rows.Count - 1 Then
                        ' Prices are read from dbgformas again on every comparison, after any
                        ' earlier move and campos_calculo. Insurer j's price is in column j + 2.
                        If valor(dbgFormas.Item(j + 2, nr_pos).Value) > valor(dbgFormas.Item(j + 3, nr_pos).Value) Then
                            dbgSel.CurrentCell = dbgSel.Item(1, j)
                            If move_para_baixo_dbg(dbgSel) = True Then
                                ' After the move, the current cell is placed on row wn_reg_move +
                                ' 1 before campos_calculo runs.
                                dbgsel.CurrentCell = dbgsel.Item(1, wn_reg_move + 1)
                                campos_calculo()
                            End If
                        End If
                    End If
                Next
            Next
        Catch ex As Exception
            ' Any exception during the passes, such as a missing price column, ends the sort with
            ' this message. Rows already moved keep their new positions.
            mensagem("Não foi possível fazer a ordenação por preço. Antes de fazer a ordenação, informe as seguradoras e os respectiovos preços.")
        End Try

        Return True

    End Function

    Private Sub cmdAjuda_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAjuda.Click
        ' The help topic is the form name plus a suffix for the selected tab. A tab index outside
        ' 0 to 9 leaves wc_formhelp at its previous value.
        Select Case tabOrcamento.SelectedIndex
            Case 0
                wc_formhelp = Me.Name.ToString & "_Seguradoras"
            Case 1
                wc_formhelp = Me.Name.ToString & "_Cliente"
            Case 2
                wc_formhelp = Me.Name.ToString & "_Grupo"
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
        ' Refuses to sort an empty insurer list before calling ordena_valor.
        If dbgSel.Rows.Count = 0 Then
            mensagem("Informe as seguradoras e os valores antes de ordenar.")
            Exit Sub
        End If
        ordena_valor()
    End Sub

End Class
