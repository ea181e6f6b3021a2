''' <summary>
''' Shows each non-health insurer with its price calculation method and changes it one insurer at a
''' time. carrega_grid fills dsSeguradoras and adds grid rows in the same order, so grid row i and
''' table row i are the same insurer. mostra_metodo copies the selected insurer's method to the two
''' option buttons on every selection change. Salvar writes the chosen option back, reloads the grid
''' and reselects the same row.
''' </summary>
Public Class frmMetodo

    ''' <summary>
    ''' Keeps codigo and the raw metodo, which are looked up by grid row index.
    ''' </summary>
    Public dsSeguradoras As New DataSet

    Private Sub frmMetodo_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        carrega_grid()
        trava_grid(dbgSeguradoras)
        dbgSeguradoras.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        mostra_metodo()
    End Sub

    Function carrega_grid()
        ' Health insurers take prices from the plan tables, so only the others have a method.
        Dim cmd As New OleDb.OleDbCommand("select codigo,descricao,metodo from seguradoras where saude<>'S' order by ordem", cn)
        dsSeguradoras.Clear()
        Dim da As New OleDb.OleDbDataAdapter(cmd)
        da.Fill(dsSeguradoras)
        cn.Close()

        dbgSeguradoras.Rows.Clear()
        For i As Integer = 0 To dsSeguradoras.Tables(0).Rows.Count - 1
            dbgSeguradoras.Rows.Add()
            With dsSeguradoras.Tables(0).Rows(i)
                dbgSeguradoras.Item("NOME", i).Value = .Item("descricao")
                ' 1 = rate over the financed amount (policy fee taken off), otherwise rate over
                ' the cash price, as frmAssistente and CALCULAR read it.
                dbgSeguradoras.Item("METODO", i).Value = IIf(Val(.Item("metodo").ToString) = 1, "1 - JUROS SOBRE VALOR FINANCIADO", "2 - JUROS SOBRE VALOR À VISTA")
            End With
        Next
        dbgSeguradoras.Select()
        Return True
    End Function

    Sub mostra_metodo()
        If dbgSeguradoras.CurrentRow Is Nothing Then Exit Sub
        ' Any metodo other than 1, including NULL or 0, selects option 2, matching the text shown
        ' in the grid.
        If Val(dsSeguradoras.Tables(0).Rows(dbgSeguradoras.CurrentRow.Index).Item("metodo").ToString) = 1 Then
            optMetodo1.Checked = True
        Else
            optMetodo2.Checked = True
        End If
    End Sub

    Private Sub dbgSeguradoras_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dbgSeguradoras.SelectionChanged
        mostra_metodo()
    End Sub

    Private Sub cmdSalvar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSalvar.Click
        ' With no rows there is no current row to save.
        If dsSeguradoras.Tables(0).Rows.Count = 0 Then Exit Sub
        ' Kept so the same row can be reselected after the reload.
        Dim wn_linha As Integer = dbgSeguradoras.CurrentRow.Index

        Dim cmd As New OleDb.OleDbCommand("update seguradoras set metodo=@pmetodo where codigo=@pcodigo", cn)
        cmd.Parameters.Add("pmetodo", OleDb.OleDbType.Integer)
        cmd.Parameters.Add("pcodigo", OleDb.OleDbType.Integer)
        ' Always writes 1 or 2, so a NULL or 0 metodo becomes 2 once saved.
        cmd.Parameters("pmetodo").Value = IIf(optMetodo1.Checked, 1, 2)
        cmd.Parameters("pcodigo").Value = dsSeguradoras.Tables(0).Rows(wn_linha).Item("codigo")

        cn.Open()
        Dim iTran As OleDb.OleDbTransaction = cn.BeginTransaction()
        cmd.Transaction = iTran
        Try
            cmd.ExecuteNonQuery()
            iTran.Commit()
            cn.Close()
            ' The reload clears and rebuilds the rows, which resets the selection. The next line
            ' restores it by index, since the rows keep their order by ordem.
            carrega_grid()
            dbgSeguradoras.CurrentCell = dbgSeguradoras.Item("NOME", wn_linha)
        Catch ex As Exception
            ' After Commit the transaction's Connection is Nothing. An error raised by the reload
            ' therefore skips Rollback and only shows the message.
            If iTran.Connection IsNot Nothing Then iTran.Rollback()
            If cn.State = ConnectionState.Open Then cn.Close()
            mensagem_erro2(Err.Description, Err.GetException.ToString, Err.Number)
        End Try
    End Sub

    Private Sub cmdVoltar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdVoltar.Click
        Me.Dispose()
    End Sub

    Private Sub cmdAjuda_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAjuda.Click
        wc_formhelp = Me.Name.ToString
        frmHelp.Show()
    End Sub
End Class
