''' <summary>
''' Shows the quotes whose date falls in a chosen period, by default the first of this month through
''' today. The grid is bound to frmPrincipal's DsRelatorio.relatorio table, which carrega_relatorio
''' clears and refills on load and on each valid refresh. The left joins keep quotes without a
''' branch, producer or channel; those names then come out as empty text.
''' </summary>
Public Class frmRelatorio

    Private Sub frmRelatorio_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' DateSerial with day 1 gives the first day of the current month.
        dteInicio.Value = DateSerial(Today.Year, Today.Month, 1)
        dteFinal.Value = Today
        dbg.AutoGenerateColumns = True
        dbg.DataSource = frmPrincipal.DsRelatorio.relatorio
        carrega_relatorio()
    End Sub

    ''' <summary>
    ''' Fills dsRelatorio.relatorio with the quotes of the period, one row per quote.
    ''' </summary>
    Function carrega_relatorio()
        Dim cmd As New OleDb.OleDbCommand
        cmd.CommandText = "select codorc,cliente,dataorc,vencimento,ramos.descricao as descr_ramo,produtores.descricao as descr_produtor," & _
                          "canais.descricao as descr_canal,fone,fax from ((orcamento left join ramos on orcamento.codramo=ramos.codigo) " & _
                          "left join produtores on orcamento.codprodutor=produtores.codigo) left join canais on orcamento.codcanal=canais.codigo " & _
                          "where dataorc >= @pinicio and dataorc <= @pfinal order by codorc"
        cmd.Parameters.Add("pinicio", OleDb.OleDbType.Date)
        cmd.Parameters.Add("pfinal", OleDb.OleDbType.Date)
        ' .Date strips the picker's time of day, so both bounds are midnight values.
        cmd.Parameters("pinicio").Value = dteInicio.Value.Date
        cmd.Parameters("pfinal").Value = dteFinal.Value.Date
        cmd.Connection = cn

        Dim ds As New DataSet
        Dim da As New OleDb.OleDbDataAdapter(cmd)
        da.Fill(ds)
        cn.Close()

        With frmPrincipal.DsRelatorio.relatorio
            .Clear()
            For i As Integer = 0 To ds.Tables(0).Rows.Count - 1
                Dim linha As DataRow = ds.Tables(0).Rows(i)
                Dim wc_fones As String = Trim(linha("fone").ToString)
                ' The fax is appended only when present. Fone "1234" with fax "5678" gives "1234 /
                ' 5678", and an empty fone with fax "5678" gives "/ 5678" after the outer Trim.
                If Trim(linha("fax").ToString) <> "" Then
                    wc_fones = Trim(wc_fones & " / " & Trim(linha("fax").ToString))
                End If
                .AddrelatorioRow(linha("codorc").ToString, linha("cliente").ToString, formatdate(linha("dataorc")), _
                                 linha("vencimento").ToString, linha("descr_ramo").ToString, linha("descr_produtor").ToString, _
                                 linha("descr_canal").ToString, wc_fones)
            Next
            ' Counts the rows just added, one per quote returned by the query.
            lblTotal.Text = "Total de orçamentos no período: " & .Rows.Count
        End With
        Return True
    End Function

    Private Sub cmdAtualizar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAtualizar.Click
        ' A start date after the end date keeps the previous report.
        If dteInicio.Value.Date > dteFinal.Value.Date Then
            mensagem("Período inválido.")
            Exit Sub
        End If
        carrega_relatorio()
    End Sub

    Private Sub cmdVoltar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdVoltar.Click
        Me.Dispose()
    End Sub

    Private Sub cmdAjuda_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAjuda.Click
        wc_formhelp = Me.Name.ToString
        frmHelp.Show()
    End Sub
End Class
