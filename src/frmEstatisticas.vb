''' <summary>
''' Counts the quotes (orcamento rows) dated within a period, grouped by branch, producer, status or
''' sales channel. carrega_grid picks the query from cmbAgrupar's index, fills dsEstatistica and
''' reads the period total with a separate count. It then copies each group's name and count into
''' the grid. Load sets the defaults and runs it once, and Atualizar reruns it after checking that
''' the start date is not after the end date.
''' </summary>
Public Class frmEstatisticas

    ''' <summary>
    ''' Rebuilt on each carrega_grid call. Its table is dropped as well as emptied, so Fill creates
    ''' it anew from the current query.
    ''' </summary>
    Public dsEstatistica As New DataSet

    Private Sub frmEstatisticas_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The quotes of the current month, counted by branch, until the user picks otherwise.
        dteInicio.Value = DateSerial(Today.Year, Today.Month, 1)
        ' Both bounds are compared by date only (.Date) and are inclusive.
        dteFinal.Value = Today
        cmbAgrupar.Items.Clear()
        ' The item order must match the Case numbers in carrega_grid: 0 is branch, 1 producer, 2
        ' status, and anything else is channel.
        cmbAgrupar.Items.AddRange(New Object() {"Ramo", "Produtor", "Status", "Canal de Venda"})
        cmbAgrupar.SelectedIndex = 0
        carrega_grid()
    End Sub

    ''' <summary>
    ''' The return value is always True.
    ''' </summary>
    Function carrega_grid()
        Dim cmd As New OleDb.OleDbCommand
        ' Every grouping counts the quotes whose date falls in the period; a quote without a
        ' status or channel counts under an empty name.
        Select Case cmbAgrupar.SelectedIndex
            ' The left join keeps every quote in the period. When codigo is unique in the joined
            ' table, the group counts add up to the total shown in lblTotal.
            Case 0
                cmd.CommandText = "select ramos.descricao as grupo,count(*) as quantidade from orcamento left join ramos on orcamento.codramo=ramos.codigo " & _
                                  "where dataorc >= @pinicio and dataorc <= @pfinal group by ramos.descricao order by ramos.descricao"
            Case 1
                cmd.CommandText = "select produtores.descricao as grupo,count(*) as quantidade from orcamento left join produtores on orcamento.codprodutor=produtores.codigo " & _
                                  "where dataorc >= @pinicio and dataorc <= @pfinal group by produtores.descricao order by produtores.descricao"
            Case 2
                cmd.CommandText = "select status.descricao as grupo,count(*) as quantidade from orcamento left join status on orcamento.codstatus=status.codigo " & _
                                  "where dataorc >= @pinicio and dataorc <= @pfinal group by status.descricao order by status.descricao"
            Case Else
                cmd.CommandText = "select canais.descricao as grupo,count(*) as quantidade from orcamento left join canais on orcamento.codcanal=canais.codigo " & _
                                  "where dataorc >= @pinicio and dataorc <= @pfinal group by canais.descricao order by canais.descricao"
        End Select
        ' OleDb binds parameters by position, so they are added in the order @pinicio, @pfinal
        ' that they appear in the SQL.
        cmd.Parameters.Add("pinicio", OleDb.OleDbType.Date)
        cmd.Parameters.Add("pfinal", OleDb.OleDbType.Date)
        cmd.Parameters("pinicio").Value = dteInicio.Value.Date
        cmd.Parameters("pfinal").Value = dteFinal.Value.Date
        cmd.Connection = cn

        Dim cmdTotal As New OleDb.OleDbCommand("select count(*) from orcamento where dataorc >= @pinicio and dataorc <= @pfinal", cn)
        cmdTotal.Parameters.Add("pinicio", OleDb.OleDbType.Date)
        cmdTotal.Parameters.Add("pfinal", OleDb.OleDbType.Date)
        cmdTotal.Parameters("pinicio").Value = dteInicio.Value.Date
        cmdTotal.Parameters("pfinal").Value = dteFinal.Value.Date

        dsEstatistica.Clear()
        dsEstatistica.Tables.Clear()
        Dim da As New OleDb.OleDbDataAdapter(cmd)
        cn.Open()
        da.Fill(dsEstatistica)
        ' count(*) always returns one row, so an empty period shows 0.
        lblTotal.Text = "Total de orçamentos no período: " & cmdTotal.ExecuteScalar.ToString
        cn.Close()

        dbg.Rows.Clear()
        For i As Integer = 0 To dsEstatistica.Tables(0).Rows.Count - 1
            ' ToString turns the NULL group name of unmatched quotes into an empty cell.
            dbg.Rows.Add(dsEstatistica.Tables(0).Rows(i).Item("grupo").ToString, dsEstatistica.Tables(0).Rows(i).Item("quantidade").ToString)
        Next
        Return True
    End Function

    Private Sub cmdAtualizar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAtualizar.Click
        ' Example: a start of the 10th and an end of the 1st of the same month shows the message
        ' and leaves the grid as it was.
        If dteInicio.Value.Date > dteFinal.Value.Date Then
            mensagem("Período inválido.")
            Exit Sub
        End If
        carrega_grid()
    End Sub

    Private Sub cmdVoltar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdVoltar.Click
        Me.Dispose()
    End Sub

    Private Sub cmdAjuda_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAjuda.Click
        wc_formhelp = Me.Name.ToString
        frmHelp.Show()
    End Sub
End Class
