''' <summary>
''' Cleanup: removes the quotes dated before the chosen date, each one with all its rows through
''' frmPrincipal.excluir_orcamento. wl_confirma = True when any was removed, so that frmPrincipal
''' reloads its grid.
''' </summary>
Public Class frmLimparOrcamento

    Private Sub frmLimparOrcamento_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        dteData.EditValue = Today.AddYears(-1)
    End Sub

    Private Sub cmdLimpar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLimpar.Click
        If Not IsDate(dteData.EditValue) Then
            mensagem("Informe a data.")
            dteData.Focus()
            Exit Sub
        End If

        Dim comando As New OleDb.OleDbCommand
        comando.Connection = cn
        comando.CommandText = "select codorc from orcamento where dataorc < @pdata"
        comando.Parameters.Add("pdata", OleDb.OleDbType.Date)
        comando.Parameters("pdata").Value = dteData.DateTime.Date

        Dim dsExcluir As New DataSet
        Dim adapter As New OleDb.OleDbDataAdapter(comando)
        Try
            cn.Open()
            adapter.Fill(dsExcluir)
            cn.Close()
        Catch ex As Exception
            If cn.State = ConnectionState.Open Then cn.Close()
            mensagem_erro2(Err.Description, Err.GetException.ToString, Err.Number)
            Exit Sub
        End Try

        Dim wn_qtd As Integer = dsExcluir.Tables(0).Rows.Count
        If wn_qtd = 0 Then
            mensagem("Não existem orçamentos anteriores a " & formatdate(dteData.DateTime) & ".")
            Exit Sub
        End If
        If MsgBox("Serão excluídos " & wn_qtd & " orçamento(s) anteriores a " & formatdate(dteData.DateTime) & ". Confirma a Operação ?", vbYesNo, "Limpeza") = MsgBoxResult.No Then Exit Sub

        ' excluir_orcamento opens and closes cn itself and shows its own error; the cleanup stops at
        ' the first quote that fails.
        Dim wn_excluidos As Integer = 0
        For Each linha As DataRow In dsExcluir.Tables(0).Rows
            If Not frmPrincipal.excluir_orcamento(linha("codorc")) Then Exit For
            wn_excluidos += 1
        Next

        If wn_excluidos > 0 Then wl_confirma = True
        mensagem(wn_excluidos & " orçamento(s) excluído(s).")
        Me.Dispose()
    End Sub

    Private Sub cmdSair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSair.Click
        Me.Dispose()
    End Sub

    Private Sub cmdAjuda_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAjuda.Click
        wc_formhelp = Me.Name.ToString
        frmHelp.Show()
    End Sub
End Class
