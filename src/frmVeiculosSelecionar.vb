''' <summary>
''' Lets the user pick a vehicle from the catalogue in the support database whose description
''' contains the text typed in the calling form, then writes the chosen description back there.
''' wc_tipoveiculoselecionar decides the form both when the text is read and when the result is
''' written: "A" means frmAlteraVeiculo, any other value frmOrcamentoAuto. The caller must set it
''' before showing this form. Confirm and double-click both go through confirmar_veiculo, which sets
''' wl_confirma only when a row exists.
''' </summary>
Public Class frmVeiculosSelecionar
    ''' <summary>
    ''' Held at form level so confirmar_veiculo reads from the same table the grid is bound to.
    ''' </summary>
    Dim dsVeiculos As DataSet = New DataSet

    Private Sub frmVeiculosSelecionar_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim cmd As New OleDb.OleDbCommand
        Dim wc_busca As String

        ' "I" busca para a inclusão em frmOrcamentoAuto; "A" para a alteração em frmAlteraVeiculo.
        If wc_tipoveiculoselecionar = "A" Then
            wc_busca = Trim(frmAlteraVeiculo.txtVeiculo.Text)
        Else
            wc_busca = Trim(frmOrcamentoAuto.txtVeiculo.Text)
        End If

        ' O catálogo de veículos fica no banco de suporte.
        cmd.Connection = cnSuporte
        cmd.CommandText = "select descricao from veiculos where descricao like @pdescricao order by descricao"
        cmd.Parameters.Add("pdescricao", OleDb.OleDbType.Char)
        ' The wildcards on both sides match the text anywhere in the description; an empty search
        ' lists the whole catalogue.
        cmd.Parameters("pdescricao").Value = "%" & wc_busca & "%"

        dsVeiculos.Clear()
        Dim adapter As OleDb.OleDbDataAdapter = New OleDb.OleDbDataAdapter(cmd)
        adapter.Fill(dsVeiculos)
        cnSuporte.Close()

        dbgVeiculos.DataSource = dsVeiculos.Tables(0)
        dbgVeiculos.Columns(0).HeaderText = "Veículo"
        dbgVeiculos.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        dbgVeiculos.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        dbgVeiculos.RowHeadersVisible = False
        trava_grid(dbgVeiculos)
        dbgVeiculos.Select()
    End Sub

    Function confirmar_veiculo()
        ' Nenhum veículo encontrado: nada a escolher.
        If dbgVeiculos.CurrentRow Is Nothing Then
            Return False
        End If

        ' The grid row index is used on the table it is bound to.
        Dim linha As DataRow = dsVeiculos.Tables(0).Rows(dbgVeiculos.CurrentRow.Index)

        If wc_tipoveiculoselecionar = "A" Then
            frmAlteraVeiculo.txtVeiculo.Text = linha("descricao")
        Else
            frmOrcamentoAuto.txtVeiculo.Text = linha("descricao")
        End If

        ' This tells the calling form that a vehicle was written into its text box.
        wl_confirma = True

        Me.Dispose()

        ' Both handlers ignore this result; the code after Dispose still runs.
        Return True
    End Function

    Private Sub cmdConfirma_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdConfirma.Click
        confirmar_veiculo()
    End Sub

    Private Sub dbgVeiculos_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles dbgVeiculos.DoubleClick
        confirmar_veiculo()
    End Sub

    Private Sub cmdCancela_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancela.Click
        Me.Dispose()
    End Sub

    Private Sub cmdAjuda_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdAjuda.Click
        wc_formhelp = Me.Name.ToString
        frmHelp.Show()
    End Sub

End Class
