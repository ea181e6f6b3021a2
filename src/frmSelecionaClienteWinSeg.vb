''' <summary>
''' Searches the clients of an external program's database by name prefix and copies the chosen
''' client into the open quote form. The database path comes from the overridable banco_clientes, so
''' a subclass can point the same search at another file; the connection string is built once on
''' load. Each change to txtNome reruns the query. Confirming writes the fields into the quote form
''' picked by wn_tipoorcamento, found by control name, then closes the form.
''' </summary>
Public Class frmSelecionaClienteWinSeg
    Dim cnClientes As New OleDb.OleDbConnection
    Dim dsClientes As DataSet = New DataSet

    Private Sub frmSelecionaClienteWinSeg_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' banco_clientes is called here, after construction, so an override can use the current
        ' settings and change the caption.
        cnClientes.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & banco_clientes()
        carrega_clientes()
    End Sub

    ' O banco de dados é o do programa WinSeg, na pasta escolhida em Manutenção; frmSelecionaClienteSegFlex escolhe o do seu programa.
    Protected Overridable Function banco_clientes() As String
        Return IO.Path.Combine(wc_pastawinseg, "dados.mdb")
    End Function

    Function carrega_clientes()
        Dim cmd As New OleDb.OleDbCommand

        cmd.Connection = cnClientes
        cmd.CommandText = "select nome,tipopessoa,contato,departamento,telefone,fax,email from clientes where nome like @pnome order by nome"
        cmd.Parameters.Add("pnome", OleDb.OleDbType.Char)
        ' Typed text becomes a prefix pattern: "Ana" gives "Ana%", and an empty box gives "%",
        ' which matches every client.
        cmd.Parameters("pnome").Value = Trim(txtNome.Text) & "%"

        dsClientes.Clear()
        Dim adapter As OleDb.OleDbDataAdapter = New OleDb.OleDbDataAdapter(cmd)
        adapter.Fill(dsClientes)
        cnClientes.Close()

        dbgClientes.DataSource = dsClientes.Tables(0)
        dbgClientes.Columns(0).HeaderText = "Cliente"
        dbgClientes.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        For i As Integer = 1 To dbgClientes.Columns.Count - 1
            dbgClientes.Columns(i).Visible = False
        Next
        dbgClientes.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        dbgClientes.RowHeadersVisible = False
        trava_grid(dbgClientes)

        Return True
    End Function

    Function confirmar_cliente()
        Dim frm As Form

        ' There is no current row when the search found nothing.
        If dbgClientes.CurrentRow Is Nothing Then
            Return False
        End If

        ' O cliente vai para o orçamento que abriu a busca.
        Select Case wn_tipoorcamento
            Case 1
                frm = frmOrcamentoAuto
            Case 2
                frm = frmOrcamentoRE
            Case 3
                frm = frmOrcamentoPessoas
            ' Any value other than 1 to 3 goes to the health quote form.
            Case Else
                frm = frmOrcamentoSaude
        End Select

        Dim linha As DataRow = dsClientes.Tables(0).Rows(dbgClientes.CurrentRow.Index)
        ' Controls.Find with True searches nested containers and (0) takes the first match, so
        ' each quote form needs controls with these names.
        frm.Controls.Find("txtCliente", True)(0).Text = linha("nome")
        frm.Controls.Find("txtResponsavel", True)(0).Text = linha("contato")
        frm.Controls.Find("txtDepartamento", True)(0).Text = linha("departamento")
        frm.Controls.Find("txtFone", True)(0).Text = linha("telefone")
        frm.Controls.Find("txtFAX", True)(0).Text = linha("fax")
        frm.Controls.Find("txtEmail", True)(0).Text = linha("email")
        ' tipopessoa "F" checks optPF, and any other value checks optPJ.
        CType(frm.Controls.Find(IIf(linha("tipopessoa") = "F", "optPF", "optPJ"), True)(0), RadioButton).Checked = True

        Me.Dispose()

        Return True
    End Function

    Private Sub txtNome_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNome.TextChanged
        carrega_clientes()
    End Sub

    Private Sub cmdConfirma_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdConfirma.Click
        confirmar_cliente()
    End Sub

    Private Sub dbgClientes_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles dbgClientes.DoubleClick
        confirmar_cliente()
    End Sub

    Private Sub cmdCancela_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancela.Click
        Me.Dispose()
    End Sub

    Private Sub cmdAjuda_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdAjuda.Click
        wc_formhelp = Me.Name.ToString
        frmHelp.Show()
    End Sub

End Class
