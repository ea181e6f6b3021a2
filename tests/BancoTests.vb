''' <summary>
''' The Access database as the program reaches it: the program's own routines run their
''' Jet SQL unchanged on the shipped databases through the OleDb stand-in over SQLite: TOP, a bare
''' parameter joined with + in LIKE, dates and numbers read back with Jet's types, a transaction
''' rolled back after a failure. The parameter named twice is checked in CadastrosTests' basic
''' tables (ordem = codigo), the new key read back with "select top 1 ... desc" in PrincipalTests'
''' Salvar Cópia.
''' </summary>
Public Class BancoTests

    Private Sub orcamento(ByVal codorc As Integer, ByVal cliente As String, ByVal data As String)
        Ambiente.Executa("insert into orcamento (codorc, dataorc, codramo, codprodutor, codcanal, codstatus, cliente) values (?, ?, 1, 1, 1, 1, ?)", codorc, data, cliente)
    End Sub

    <Fact>
    Public Sub Busca_pelo_inicio_do_nome_traz_os_mais_novos_primeiro()
        Ambiente.Inicia()
        orcamento(1, "José Alves", "2024-01-10 00:00:00")
        orcamento(2, "MARIA JOSÉ", "2024-02-10 00:00:00")
        orcamento(3, "JOSÉ BRAGA", "2024-03-05 00:00:00")
        orcamento(4, "josé costa", "2024-04-20 00:00:00")
        Dim frm As New frmPrincipal

        ' Jet ignores the case of accented letters too; "top 2" keeps the two newest.
        frm.txtCliente.Text = "JOSÉ"
        frm.carrega_clientes(2)

        Dim linhas = frm.DsRelatorio.orcamentos.Rows
        Assert.Equal(2, linhas.Count)
        Assert.Equal(4, CInt(linhas(0)("codorc")))
        Assert.Equal(3, CInt(linhas(1)("codorc")))
        Assert.IsType(Of Integer)(frm.dsClientes.Tables(0).Rows(1)("codorc"))
        Assert.IsType(Of Date)(frm.dsClientes.Tables(0).Rows(1)("dataorc"))
        Assert.Equal(New Date(2024, 3, 5), CDate(frm.dsClientes.Tables(0).Rows(1)("dataorc")))
        Assert.Equal(ConnectionState.Closed, cn.State)
    End Sub

    <Fact>
    Public Sub Falha_na_copia_desfaz_o_orcamento_ja_gravado()
        Ambiente.Inicia()
        orcamento(1, "JOSÉ DA SILVA", "2024-03-05 00:00:00")
        Ambiente.Executa("insert into orcitens (codorc, item, descr) values (1, '00001', 'TOYOTA COROLLA 2.0 4P')")
        Ambiente.Executa("create trigger falha before insert on orcitens when new.codorc <> 1 begin select raise(abort, 'falha simulada'); end")
        Dim frm As New frmPrincipal
        frm.carrega_clientes(5000)

        Assert.False(frm.salvar_copia(1))

        ' The quote header was inserted before the item failed: the rollback takes it back.
        Assert.Equal(1, CInt(Ambiente.Consulta("select count(*) as total from orcamento").Rows(0)("total")))
        Assert.Equal(ConnectionState.Closed, cn.State)
        Assert.Contains(Ambiente.Mensagens, Function(m) m.Contains("falha simulada"))
    End Sub

End Class
