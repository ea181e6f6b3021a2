''' <summary>
''' The helpers of Module Rotinas as the forms call them: dates, ages, zero padding, numbers read
''' from pt-BR text and grid cells, key filters, and, through frmBasicos' own buttons, a row moved
''' up and down in the database. The administrator check, the password encoding and the delete
''' refused while in use are checked through the jobs that rest on them (PrincipalTests,
''' InicioTests, CadastrosTests).
''' </summary>
Public Class RotinasTests

    <Fact>
    Public Sub Datas_formatadas_e_comparadas_so_pelo_dia()
        Assert.Equal("05/03/2024", formatdate(New Date(2024, 3, 5, 17, 30, 0)))
        Assert.Equal("", formatdate(DBNull.Value))
        ' Licence expiry compares dtos texts; they must order as the dates do.
        Assert.True(dtos(New Date(2023, 12, 31)) < dtos(New Date(2024, 1, 1)))
        Assert.Equal(8, hora_atual().Length)
        ' An unset controle date (DBNull) is never "due".
        Assert.False(data_1_menorigual_2(DBNull.Value, Today))
        Assert.True(data_1_menorigual_2(Today.AddHours(23), Today))
        Assert.False(data_1_maior_2(Today.AddHours(23), Today))
        Assert.True(data_1_maior_2(Today.AddDays(1), Today))
        ' An empty DateEdit gives Date.MinValue.
        Assert.False(myisdate(Date.MinValue))
        Assert.True(myisdate(Today))
    End Sub

    <Fact>
    Public Sub Idade_conta_so_anos_completos()
        Assert.Equal(30, calcula_idade(Today.AddYears(-30)))
        Assert.Equal(29, calcula_idade(Today.AddYears(-30).AddDays(1)))
    End Sub

    <Fact>
    Public Sub Item_com_zeros_a_esquerda()
        Assert.Equal("00007", strzero("7", 5))
        ' A blank item stays blank, so the forms' "item must be filled" check still applies.
        Assert.Equal("", strzero("", 5))
        Assert.Equal("00008", strzeron(8, 5))
    End Sub

    <Fact>
    Public Sub Valores_lidos_de_texto_e_de_celulas_pt_BR()
        Dim cultura As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("pt-BR")
        Try
            Using dbg As New DataGridView
                dbg.Columns.Add("VALOR", "Valor")
                dbg.Rows.Add(Format(1234.5, "###,###,##0.00"))
                Assert.Equal(1234.5D, valor(dbg.Item(0, 0).Value))
            End Using
            Assert.Equal(1234.5D, valor("1.234,50"))
            Assert.Equal(0D, valor(""))
            Assert.Equal(0D, valor(Nothing))
            Assert.Equal(0D, valor(DBNull.Value))
            Assert.Equal(0D, valor("3x de 10,00 (demais)"))
            Assert.Equal(12.5D, numero_grid("12,5", 999999999))
            Assert.Equal(0D, numero_grid("1.000.000.000,00", 999999999))
            ' Different first instalment: "first | others".
            Assert.Equal(500D, valor(primeiro_Valor("500,00 | 450,00")))
            Assert.Equal(450D, valor(segundo_Valor("500,00 | 450,00")))
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = cultura
        End Try
    End Sub

    <Fact>
    Public Sub Filtros_de_teclas()
        Using txt As New TextBox
            Assert.True(so_numeros(New KeyPressEventArgs("a"c), txt))
            Assert.True(so_numeros(New KeyPressEventArgs(","c), txt))
            Assert.False(so_numeros(New KeyPressEventArgs("5"c), txt))
            Assert.False(so_numeros(New KeyPressEventArgs(ChrW(Keys.Back)), txt))
            ' Enter must pass so that muda_enter, called after, still sees it.
            Dim e As New KeyPressEventArgs(ChrW(Keys.Enter))
            e.Handled = so_numeros(e, txt)
            muda_enter(e, txt)
            Assert.True(e.Handled)
        End Using
        Assert.False(teclas_campo_numerico(New KeyPressEventArgs(","c)))
        Assert.False(teclas_campo_numerico(New KeyPressEventArgs("9"c)))
        Assert.True(teclas_campo_numerico(New KeyPressEventArgs("x"c)))
    End Sub

    Private Function ordem_de(ByVal descricao As String) As Integer
        Return CInt(Ambiente.Consulta("select ordem from canais where descricao = ?", descricao).Rows(0)("ordem"))
    End Function

    <Fact>
    Public Sub Linha_sobe_e_desce_no_banco()
        Ambiente.Inicia()
        Ambiente.Executa("insert into canais (descricao, ordem) values ('Canal Teste A', 901), ('Canal Teste B', 902)")
        stBasicos.TITULO = "Canais de Venda"
        stBasicos.TABELA = "canais"
        stBasicos.CAMPOCODIGO = "codcanal"
        stBasicos.CAMPOMAXLENGHT = 20
        Dim frm As New frmBasicos
        frm.Show()
        Dim ultima As Integer = frm.dbg.Rows.Count - 1
        frm.dbg.CurrentCell = frm.dbg.Item(1, ultima)

        frm.cmdCima.PerformClick()
        Assert.Equal(901, ordem_de("Canal Teste B"))
        Assert.Equal(902, ordem_de("Canal Teste A"))
        Assert.Equal(ultima - 1, frm.dbg.CurrentRow.Index)
        Assert.Equal("Canal Teste B", CStr(frm.dbg.CurrentRow.Cells("DESCRICAO").Value))

        frm.cmdBaixo.PerformClick()
        Assert.Equal(902, ordem_de("Canal Teste B"))
        Assert.Equal(ultima, frm.dbg.CurrentRow.Index)
        ' Already last: nothing moves.
        frm.cmdBaixo.PerformClick()
        Assert.Equal(902, ordem_de("Canal Teste B"))
        Assert.Empty(Ambiente.Mensagens)
    End Sub

End Class
