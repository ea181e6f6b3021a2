''' <summary>
''' Steps that the tests of several areas repeat as the user does them: the main window opened, an
''' item of one of its lists clicked, a grid row picked, a dialog filled, the branch chosen; and the
''' database read back as one short text.
''' </summary>
Public Module Telas

    Public Function abre_principal() As frmPrincipal
        Dim f As frmPrincipal = Global.PrisaTec.My.MyProject.Forms.frmPrincipal
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    ''' <summary>Selects the item with this Tag in one of frmPrincipal's lists and clicks it.</summary>
    Public Sub clica(ByVal lista As ListView, ByVal tag As String)
        Assert.True(lista.Items.Cast(Of ListViewItem).Any(Function(i) i.Tag = tag), "no item with Tag " & tag)
        For Each item As ListViewItem In lista.Items
            item.Selected = (item.Tag = tag)
        Next
        GetType(Control).GetMethod("OnMouseClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(lista, {New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0)})
    End Sub

    ''' <summary>Makes the row whose cell in coluna shows texto the grid's current row.</summary>
    Public Sub seleciona(ByVal g As DataGridView, ByVal coluna As String, ByVal texto As String)
        For Each r As DataGridViewRow In g.Rows
            If r.Cells(coluna).Value & "" = texto Then
                g.CurrentCell = r.Cells(coluna)
                Exit Sub
            End If
        Next
        Throw New Exception("linha não encontrada: " & texto)
    End Sub

    ''' <summary>Shows the form as frmPrincipal does (ShowDialog), runs acao in it, leaves with Voltar; no error came up.</summary>
    Public Sub abre(Of L As Form)(ByVal lista_form As L, ByVal acao As Action(Of L))
        Ambiente.AoAbrir(Of L)(Sub(f)
                                   acao(f)
                                   botao(f, "cmdVoltar").PerformClick()
                               End Sub)
        lista_form.ShowDialog()
        sem_falhas()
    End Sub

    ''' <summary>The form's button of this name, or Nothing.</summary>
    Public Function botao(ByVal f As Form, ByVal nome As String) As Button
        Return CType(f.Controls.Find(nome, True).FirstOrDefault, Button)
    End Function

    ''' <summary>Clicks botao, which opens dialog T, and fills the dialog with preenche (which saves it).</summary>
    Public Sub mantem(Of T As Form)(ByVal botao As Button, ByVal preenche As Action(Of T))
        Ambiente.AoAbrir(Of T)(preenche)
        botao.PerformClick()
    End Sub

    ''' <summary>
    ''' What a new Pessoas quote needs after its insurer and client before Salvar: a new insurance,
    ''' the client as insured (Usar Segurado) aged 40, the first coverage, a net premium of 1.000,00.
    ''' </summary>
    Public Sub completa_pessoas(ByVal f As frmOrcamentoPessoas)
        f.cmbTipo.SelectedIndex = 1
        mostra(f.cmdIncluiBem)
        f.cmdUsarSeguro.PerformClick()
        f.dteNascimento.DateTime = Today.AddYears(-40)
        f.txtIdade.Text = "40"
        f.cmdIncluiBem.PerformClick()
        mostra(f.dbgCoberturas)
        f.dbgCoberturas("CHKCOBERTURA", 0).Value = True
        mostra(f.dbgFormas)
        f.dbgFormas(2, 0).Value = dinheiro(1000)
    End Sub

    ''' <summary>stRamo as frmRamosSelecionar leaves it, and the size that frmPrincipal gives the quote forms.</summary>
    Public Sub escolhe_ramo(ByVal codigo As Integer)
        wn_widthform = 800 : wn_heightform = 600
        Dim r As DataRow = Ambiente.Consulta("select codigo, descricao, auto, pessoas, saude, poriof from ramos where codigo = ?", codigo).Rows(0)
        stRamo.CODIGO = r("codigo") : stRamo.DESCRICAO = r("descricao") : stRamo.AUTO = r("auto")
        stRamo.PESSOAS = r("pessoas") : stRamo.SAUDE = r("saude") : stRamo.PORIOF = r("poriof")
    End Sub

    ''' <summary>Selects the tab that holds ctl, as the user does before using it.</summary>
    Public Sub mostra(ByVal ctl As Control)
        While Not TypeOf ctl Is TabPage
            ctl = ctl.Parent
        End While
        CType(ctl.Parent, TabControl).SelectedTab = CType(ctl, TabPage)
    End Sub

    ''' <summary>Money as the program writes it (in the machine's culture).</summary>
    Public Function dinheiro(ByVal v As Double) As String
        Return Format(v, "###,###,##0.00")
    End Function

    ''' <summary>The first column of the query's rows, joined with "|".</summary>
    Public Function lista(ByVal sql As String, ParamArray valores() As Object) As String
        Return String.Join("|", Ambiente.Consulta(sql, valores).Rows.Cast(Of DataRow).Select(Function(r) r(0).ToString))
    End Function

    ''' <summary>No error message came up.</summary>
    Public Sub sem_falhas()
        For Each m In Ambiente.Mensagens
            Assert.False(m.StartsWith("Falha") OrElse m.StartsWith("Erro"), m)
        Next
    End Sub

End Module
