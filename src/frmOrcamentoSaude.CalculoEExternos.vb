' Checks a quote before it is saved, fills price cells from an age-range lookup, and sorts the
' chosen insurers by total price. Each row of dbgSel maps to a column of dbgFormas offset by two:
' insurer row 0 uses column 2, row 1 uses column 3, and so on. cmdCalcular_Click writes into those
' columns and soma_total reads them back. consiste_campos returns False at the first failing
' check, after showing its message, and returns True only after the user confirms the save. The
' cmdWinSeg and cmdSegFlex buttons first check that a database file exists before opening their
' client selection dialogs.
Imports System.Data.OleDb
Imports System.IO

Partial Public Class frmOrcamentoSaude
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The function's own return value is also used as a "found" flag inside the loops below. That
    ''' is why each loop sets it to False first and then tests it after the loop.
    ''' </summary>
    Public Function consiste_campos() As Boolean

        '########### verifica se foi selecionada alguma seguradora
        If dbgSel.RowCount = 0 Then
            mensagem("Selecione as seguradoras para seu orçamento.")
            consiste_campos = False
            Exit Function
        End If

        '########### verifica se o promotor nao recomendou mais de uma seguradora
        Dim wn_recomenda As Integer, ln_linha As Integer

        wn_recomenda = 0

        ' Zero recommendations is allowed. Only two or more rows with RECOMENDAR set to True fail
        ' this check.
        For ln_linha = 0 To dbgSel.RowCount - 1
            If dbgSel("RECOMENDAR", ln_linha).Value = True Then
                wn_recomenda = wn_recomenda + 1
            End If
        Next

        If wn_recomenda > 1 Then
            mensagem("Você deve recomendar apenas uma seguradora.")
            consiste_campos = False
            Exit Function
        End If

        '########### verifica se o cliente esta preenchido
        If txtCliente.Text = "" Then
            mensagem("Informe o nome do cliente.")
            consiste_campos = False
            Exit Function
        End If

        '########### verifica se a data de vencimento 
        If cmbTipo.SelectedIndex = 0 Then
            If Not myisdate(dteVencimento.DateTime) Then
                mensagem("Data de vencimento do seguro inválida !")
                consiste_campos = False
                Exit Function
            End If
        End If

        '########### verifica se o bem esta preenchido
        If dbgBens.RowCount = 0 Then
            mensagem("Você deve incluir o bem a ser segurado para gravar o orçamento. Veja guia BEM SEGURADO.")
            consiste_campos = False
            Exit Function
        End If

        Dim i As Integer
        Dim j As Integer

        '########### verifica se pelo menos uma cobertura prevista foi montada
        If optCoberturaPadrao.Checked Then
            consiste_campos = False
            For i = 0 To dbgCoberturas.RowCount - 1
                If dbgCoberturas("CHKCOBERTURA", i).Value = True Then
                    consiste_campos = True
                    Exit For
                End If
            Next
            If consiste_campos = False Then
                mensagem("Você deve habilitar pelo menos uma das coberturas na guia COBERTURAS para que o orçamento seja gravado.")
                consiste_campos = False
                Exit Function
            End If
        Else
            consiste_campos = False
            For i = 0 To dbgCoberturasItem.RowCount - 1
                If Trim(dbgCoberturasItem("DESCRITEMCOBERTURA", i).Value) <> "" Then
                    consiste_campos = True
                    Exit For
                End If
            Next
            If consiste_campos = False Then
                mensagem("Você deve informar a cobertura para os itens segurados na guia COBERTURAS.")
                consiste_campos = False
                Exit Function
            End If
        End If

        '########## verifica se o valor anual foi informado
        consiste_campos = False
        With dbgFormas
            For j = 0 To .RowCount - 1
                ' A row counts only if one of insurer columns 2 to 7 is visible and holds a
                ' nonzero amount. A nonzero value in a hidden column does not satisfy the check.
                If (.Columns(2).Visible = True And valor(Trim(.Item(2, j).Value)) <> 0) Or _
                   (.Columns(3).Visible = True And valor(Trim(.Item(3, j).Value)) <> 0) Or _
                   (.Columns(4).Visible = True And valor(Trim(.Item(4, j).Value)) <> 0) Or _
                   (.Columns(5).Visible = True And valor(Trim(.Item(5, j).Value)) <> 0) Or _
                   (.Columns(6).Visible = True And valor(Trim(.Item(6, j).Value)) <> 0) Or _
                   (.Columns(7).Visible = True And valor(Trim(.Item(7, j).Value)) <> 0) Then
                    consiste_campos = True
                    Exit For
                End If
            Next
        End With
        If consiste_campos = False Then
            mensagem("Você deve digitar o valor a pagar para pelo menos uma das formas de pagamento. Veja guia FORMAS DE PAGAMENTO.")
            consiste_campos = False
            Exit Function
        End If

        '########### opcoes
        ' verifica se se a opcao franquia foi marcada, caso tenha sido marcada
        ' deve verificar se ao menos um valor foi digitado, se nao houve foi, deve
        ' desmarcar a opcao.

        ' o mesmo vale para a opcao premio liquido.
        If wn_codorc = 0 Then
            If chkExibeFranquia.Checked Then
                consiste_campos = False
                With dbgFranquias
                    For j = 0 To .RowCount - 1
                        ' The franchise and net premium grids keep their values in columns 1 to 6,
                        ' one column lower than dbgFormas.
                        If (.Columns(1).Visible = True And valor(.Item(1, j).Value) <> 0) Or _
                           (.Columns(2).Visible = True And valor(.Item(2, j).Value) <> 0) Or _
                           (.Columns(3).Visible = True And valor(.Item(3, j).Value) <> 0) Or _
                           (.Columns(4).Visible = True And valor(.Item(4, j).Value) <> 0) Or _
                           (.Columns(5).Visible = True And valor(.Item(5, j).Value) <> 0) Or _
                           (.Columns(6).Visible = True And valor(.Item(6, j).Value) <> 0) Then
                            consiste_campos = True
                            Exit For
                        End If
                    Next
                End With
                If consiste_campos = False Then
                    mensagem("A opção para exibição de franquias na guia FRANQUIAS foi marcada, porém nenhum valor foi informado. A exibição de franquias será desmarcada para este orçamento.")
                    chkExibeFranquia.Checked = False
                End If
            End If
            If chkExibePL.Checked Then
                consiste_campos = False
                With dbgPL
                    For j = 0 To .RowCount - 1
                        If (.Columns(1).Visible = True And valor(.Item(1, j).Value) <> 0) Or _
                           (.Columns(2).Visible = True And valor(.Item(2, j).Value) <> 0) Or _
                           (.Columns(3).Visible = True And valor(.Item(3, j).Value) <> 0) Or _
                           (.Columns(4).Visible = True And valor(.Item(4, j).Value) <> 0) Or _
                           (.Columns(5).Visible = True And valor(.Item(5, j).Value) <> 0) Or _
                           (.Columns(6).Visible = True And valor(.Item(6, j).Value) <> 0) Then
                            consiste_campos = True
                            Exit For
                        End If
                    Next
                End With
                If consiste_campos = False Then
                    mensagem("A opção para exibição de prêmios líquidos na guia PRÊMIOS LÍQUIDOS foi marcada, porém nenhum valor foi informado. A exibição de prêmios líquidos será desmarcada para este orçamento.")
                    chkExibePL.Checked = False
                End If
            End If
        End If

        If cmbTipo.SelectedIndex = 0 Then
            ' The difference is taken in both directions. For example, a due date 75 days before
            ' or after today gives 75 > 60, so the user is asked. Exactly 60 days passes silently.
            ' Answering No switches to tab 1 and focuses the date.
            If Math.Abs(DateDiff(DateInterval.Day, dteVencimento.DateTime, Today)) > 60 Then
                If MsgBox("A data de vencimento do seguro (" & dteVencimento.DateTime & ") não está próxima a data atual. Deseja continuar assim mesmo ?", MsgBoxStyle.YesNo, "Data de Vencimento") = MsgBoxResult.No Then
                    tabOrcamento.SelectedIndex = 1
                    dteVencimento.Focus()
                    consiste_campos = False
                    Exit Function
                End If
            End If
        End If

        ' pergunta se pode gravar
        If MsgBox("Pode gravar orçamento ?", MsgBoxStyle.YesNo, "Salvar") = MsgBoxResult.No Then
            consiste_campos = False
        Else
            consiste_campos = True
        End If
    End Function

    Private Sub cmdWinSeg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdWinSeg.Click
        Dim fp_pasta As FileInfo
        ' Only the presence of dados.mdb in wc_pastawinseg is checked before the dialog opens.
        fp_pasta = New FileInfo(wc_pastawinseg & "\dados.mdb")
        If Not fp_pasta.Exists Then
            mensagem("A pasta do programa WinSeg selecionada encontra-se ausente no momento. Caso tenha selecionado uma pasta de um outro computador, verifique sua conexão com a rede.")
        Else
            frmSelecionaClienteWinSeg.ShowDialog()
        End If
    End Sub

    Private Sub cmdSegFlex_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSegFlex.Click
        Dim fp_pasta As FileInfo
        fp_pasta = New FileInfo(wc_pastasegflex & "\db\sfdb.mdb")
        If Not fp_pasta.Exists Then
            mensagem("A pasta do programa SegFlex selecionada encontra-se ausente no momento. Caso tenha selecionado uma pasta de um outro computador, verifique sua conexão com a rede.")
        Else
            ' wc_prefixosoftbusca is set to "13" only on this path; the WinSeg button does not set
            ' it.
            wc_prefixosoftbusca = "13"
            frmSelecionaClienteSegFlex.ShowDialog()
        End If
    End Sub

    Private Sub dteNascimento_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles dteNascimento.LostFocus
        ' The age is filled only for a non-empty birth date that is not after today. An age of 100
        ' or more leaves txtIdade with its previous text.
        If data_1_menorigual_2(dteNascimento.DateTime, Today) Then
            If dteNascimento.EditValue <> Nothing Then
                Dim wn_idade As Integer = calcula_idade(dteNascimento.DateTime)
                If wn_idade < 100 Then
                    txtIdade.Text = wn_idade
                End If
            End If
        End If
    End Sub

    Private Sub cmdUsarSeguro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUsarSeguro.Click
        ' Copies the client name into the insured item field.
        txtBem.Text = txtCliente.Text
    End Sub


    Private Sub cmdCalcular_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCalcular.Click
        'veja nos parametros
        Dim cmm As New OleDbCommand
        Dim rs As OleDbDataReader
        Dim i As Integer
        Dim j As Integer

        ' Returns the price of the range whose inicio and final bounds include the age; both
        ' bounds are inclusive.
        cmm.CommandText = "select preco from tabsaude where codproduto=@pcodproduto and @pidade >= inicio and @pidade <= final"
        cmm.Parameters.Add("pcodproduto", OleDbType.Integer)
        cmm.Parameters.Add("pidade", OleDbType.Integer)
        cmm.Connection = cn

        ' One connection serves every lookup in the loop. The Finally block closes it even when a
        ' query throws.
        cn.Open()
        Try

            For j = 0 To dbgSel.RowCount - 1
                ' Only insurers flagged "S" in TEMPARAMETRO are priced. Rows of dbgFormas whose
                ' age is not numeric are skipped.
                If dbgSel("TEMPARAMETRO", j).Value = "S" Then
                    For i = 0 To dbgFormas.RowCount - 1
                        If IsNumeric(dbgFormas("IDADESEGURADO", i).Value) Then

                            cmm.Parameters.Item("pcodproduto").Value = dbgSel("CODPROSEL", j).Value
                            ' Val turns the age cell into a number. For example, "45" gives 45,
                            ' which is matched against each range.
                            cmm.Parameters.Item("pidade").Value = Val(dbgFormas("IDADESEGURADO", i).Value)

                            rs = cmm.ExecuteReader()

                            If rs.Read Then
                                ' Insurer row j writes into column j+2. For example, j=1 and i=0
                                ' put a price of 1234.5 into cell (3, 0), formatted with two
                                ' decimals and group separators. When no range matches, the cell
                                ' keeps its old value.
                                dbgFormas(j + 2, i).Value = Format(rs.GetValue(0), "###,###,##0.00")
                            End If
                            ' The reader is closed on each pass because an OleDb connection allows
                            ' only one open reader at a time.
                            rs.Close()
                        End If
                    Next
                End If
            Next

        Finally
            If rs IsNot Nothing AndAlso Not rs.IsClosed Then rs.Close()
            cn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' This is a bubble sort. The outer loop repeats once per insurer row, and the inner loop moves
    ''' a row down whenever its dbgFormas total is larger than the next row's. Any exception stops
    ''' the sort and shows a message, and the function returns True either way.
    ''' </summary>
    Public Function ordena_valor()
        Dim i As Integer
        Dim ii As Integer

        Try
            For i = 0 To dbgSel.Rows.Count - 1
                For ii = 0 To dbgSel.Rows.Count - 1
                    ' Row ii is compared through columns ii+2 and ii+3. The ii guard stops the
                    ' last row from reading a column past the final insurer; with 3 rows, only
                    ' columns 2/3 and 3/4 are compared.
                    If ii < dbgSel.Rows.Count - 1 AndAlso soma_total(ii + 2) > soma_total(ii + 3) Then
                        dbgSel.CurrentCell = dbgSel.Item(1, ii)
                        If move_para_baixo_dbg(dbgSel) Then
                            ' After a successful move, the current cell follows the moved row,
                            ' using wn_reg_move as read after the call.
                            dbgSel.CurrentCell = dbgSel.Item(1, wn_reg_move + 1)
                        End If
                    End If
                Next
            Next


        Catch xx As Exception
            mensagem("Não foi possível fazer a ordenação por preço. Antes de fazer a ordenação, informe as seguradoras e os respectiovos preços.")
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Adds every row of one dbgFormas column through valor. For example, values of 100 and 250.5
    ''' give 350.5, and an empty grid gives 0.
    ''' </summary>
    Function soma_total(ByVal wn_coluna As Integer) As Single
        Dim iw As Integer
        Dim ww_total As Single
        ww_total = 0
        For iw = 0 To dbgFormas.Rows.Count - 1
            ww_total = ww_total + valor(dbgFormas.Item(wn_coluna, iw).Value)
        Next

        soma_total = ww_total
    End Function

    Private Sub cmdTotalMedia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTotalMedia.Click
        ' The totals dialog opens only when there are payment rows.
        If dbgFormas.Rows.Count = 0 Then
            Exit Sub
        End If

        frmTotalMediaSaude.ShowDialog()
    End Sub

    Private Sub cmdAjuda_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAjuda.Click
        ' The help key is the form name joined to the topic of the current tab. A tab index above
        ' 7 leaves wc_formhelp unchanged.
        Select Case tabOrcamento.SelectedIndex
            Case 0
                wc_formhelp = Me.Name.ToString & "_" & "Seguradoras"
            Case 1
                wc_formhelp = Me.Name.ToString & "_" & "Cliente"
            Case 2
                wc_formhelp = Me.Name.ToString & "_" & "Grupo"
            Case 3
                wc_formhelp = Me.Name.ToString & "_" & "Coberturas"
            Case 4
                wc_formhelp = Me.Name.ToString & "_" & "Clausulas"
            Case 5
                wc_formhelp = Me.Name.ToString & "_" & "Pagamento"
            Case 6
                wc_formhelp = Me.Name.ToString & "_" & "ObsItem"
            Case 7
                wc_formhelp = Me.Name.ToString & "_" & "Obs"
        End Select
        frmHelp.Show()
    End Sub

    Private Sub cmdMenorPreco_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMenorPreco.Click
        ' Without insurer rows there is nothing to compare, so the sort is not started.
        If dbgSel.Rows.Count = 0 Then
            mensagem("Informe as seguradoras e os valores antes de ordenar.")
            Exit Sub
        End If
        ordena_valor()
    End Sub

End Class
