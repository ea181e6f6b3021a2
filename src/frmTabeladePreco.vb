''' <summary>
''' Edits the age-band price table (tabsaude) of the plan selected in the frmCadastrodePlanos grid.
''' Load copies that row's codigo_pro into wn_codproduto and fills the grid with the plan's bands
''' ordered by inicio. Saving validates every filled row, then replaces all of the plan's bands in
''' one transaction: first a delete, then one insert per band. The save writes to the plan read at
''' load, even if the other grid's selection moves meanwhile. wl_confirma becomes True only after a
''' successful save.
''' </summary>
Public Class frmTabeladePreco

    Dim wn_codproduto As Integer

    Private Sub frmTabeladePreco_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' With no plan listed there is no table to open: the window leaves as soon as it shows.
        If frmCadastrodePlanos.dbg.CurrentRow Is Nothing Then
            ' Dispose is posted rather than called, so it runs only after Load has returned.
            BeginInvoke(New MethodInvoker(AddressOf Dispose))
            Exit Sub
        End If
        ' The visible row index is used as a table row index, so grid row i must show table row i.
        With frmCadastrodePlanos.ds.Tables(0).Rows(frmCadastrodePlanos.dbg.CurrentRow.Index)
            wn_codproduto = .Item("codigo_pro")
            lblPlano.Text = .Item("descricao_seg") & " - " & .Item("descricao_pro")
        End With

        ' cn is not opened here: Fill opens a closed connection and closes it again itself.
        Dim cmd As New OleDb.OleDbCommand("select inicio,final,preco from tabsaude where codproduto=@pcodproduto order by inicio", cn)
        cmd.Parameters.Add("pcodproduto", OleDb.OleDbType.Integer)
        cmd.Parameters("pcodproduto").Value = wn_codproduto
        Dim ds As New DataSet
        Dim da As New OleDb.OleDbDataAdapter(cmd)
        da.Fill(ds)
        cn.Close()

        dbg.Rows.Clear()
        For i As Integer = 0 To ds.Tables(0).Rows.Count - 1
            With ds.Tables(0).Rows(i)
                ' The price is shown with grouping and two decimals; for example, 1234.5 appears
                ' as 1.234,50 or 1,234.50, depending on culture.
                dbg.Rows.Add(.Item("inicio"), .Item("final"), Format(.Item("preco"), "###,###,##0.00"))
            End With
        Next
    End Sub

    Private Sub cmdSalvar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSalvar.Click
        ' EndEdit commits a cell still being typed in, so the loop sees its value.
        dbg.EndEdit()

        ' Each filled row is one age band, inicio to final inclusive, as the Saúde quote reads
        ' it. Bands may not overlap, or an age would match two prices.
        Dim faixas As New List(Of Object())
        For i As Integer = 0 To dbg.Rows.Count - 1
            If dbg.Rows(i).IsNewRow Then Continue For
            ' Appending "" turns an empty (Nothing) cell into an empty string before Trim.
            Dim wc_inicio As String = Trim(dbg("INICIO", i).Value & "")
            Dim wc_final As String = Trim(dbg("FINAL", i).Value & "")
            Dim wc_preco As String = Trim(dbg("PRECO", i).Value & "")
            ' Wholly blank rows are skipped, but a partly filled row must pass every check.
            If wc_inicio = "" And wc_final = "" And wc_preco = "" Then Continue For
            ' Both ages must be numbers with inicio not above final; for example, 30 to 18 is
            ' refused.
            If Not IsNumeric(wc_inicio) Or Not IsNumeric(wc_final) Or Val(wc_inicio) > Val(wc_final) Then
                mensagem("Faixa de idade inválida na linha " & (i + 1) & ".")
                Exit Sub
            End If
            If valor(wc_preco) <= 0 Then
                mensagem("Informe o preço da faixa na linha " & (i + 1) & ".")
                Exit Sub
            End If
            For Each faixa As Object() In faixas
                ' Inclusive bands overlap when each starts no later than the other ends: with 0–18
                ' kept, 18–29 is refused (18 ≤ 18 and 29 ≥ 0), while 19–29 passes.
                If Val(wc_inicio) <= faixa(1) And Val(wc_final) >= faixa(0) Then
                    mensagem("A faixa da linha " & (i + 1) & " sobrepõe outra faixa da tabela.")
                    Exit Sub
                End If
            Next
            ' Kept as {inicio, final, price}, both for the overlap checks of later rows and for
            ' the inserts, in grid order.
            faixas.Add(New Object() {CInt(Val(wc_inicio)), CInt(Val(wc_final)), valor(wc_preco)})
        Next

        ' An empty grid is refused, so a save never leaves the plan without bands.
        If faixas.Count = 0 Then
            mensagem("Informe ao menos uma faixa de idade.")
            Exit Sub
        End If

        Dim cmdDeleta As New OleDb.OleDbCommand("delete from tabsaude where codproduto=@pcodproduto", cn)
        cmdDeleta.Parameters.Add("pcodproduto", OleDb.OleDbType.Integer)
        cmdDeleta.Parameters("pcodproduto").Value = wn_codproduto

        Dim cmdInsere As New OleDb.OleDbCommand("insert into tabsaude (codproduto,inicio,final,preco) values (@pcodproduto,@pinicio,@pfinal,@ppreco)", cn)
        cmdInsere.Parameters.Add("pcodproduto", OleDb.OleDbType.Integer)
        cmdInsere.Parameters.Add("pinicio", OleDb.OleDbType.Integer)
        cmdInsere.Parameters.Add("pfinal", OleDb.OleDbType.Integer)
        cmdInsere.Parameters.Add("ppreco", OleDb.OleDbType.Double)
        ' codproduto is set once; only the band parameters change for each insert.
        cmdInsere.Parameters("pcodproduto").Value = wn_codproduto

        cn.Open()
        ' Delete and inserts share this transaction, so any failed insert rolls back and the old
        ' bands remain.
        Dim iTran As OleDb.OleDbTransaction = cn.BeginTransaction()
        cmdDeleta.Transaction = iTran
        cmdInsere.Transaction = iTran
        Try
            cmdDeleta.ExecuteNonQuery()
            For Each faixa As Object() In faixas
                cmdInsere.Parameters("pinicio").Value = faixa(0)
                cmdInsere.Parameters("pfinal").Value = faixa(1)
                cmdInsere.Parameters("ppreco").Value = faixa(2)
                cmdInsere.ExecuteNonQuery()
            Next
            iTran.Commit()
            cn.Close()
            wl_confirma = True
            Me.Dispose()
        Catch ex As Exception
            iTran.Rollback()
            If cn.State = ConnectionState.Open Then cn.Close()
            mensagem_erro2(Err.Description, Err.GetException.ToString, Err.Number)
        End Try
    End Sub

    Private Sub cmdVoltar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdVoltar.Click
        ' Leaving discards every edit not yet saved.
        If MsgBox("Pode sair sem salvar ?", vbYesNo, "Sair") = MsgBoxResult.Yes Then
            Me.Dispose()
        End If
    End Sub

    Private Sub cmdAjuda_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAjuda.Click
        wc_formhelp = Me.Name.ToString
        frmHelp.Show()
    End Sub
End Class
