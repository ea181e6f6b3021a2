''' <summary>
''' Adds or edits one bonus class description in the apoiobonus table, choosing the mode from the
''' shared flag wc_auxoperacao. With "A" the form edits the row selected in frmBonus's grid: it
''' fills the text box from frmBonus's dataset at that row and updates it by codigo. With "I" it
''' inserts a new row. A successful save sets wl_confirma to True and disposes the form. A failure
''' closes the shared connection cn and reports the error, leaving the form open.
''' </summary>
Public Class frmBonusManutencao

    Private Sub frmBonusManutencao_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated


        txtDescr.Focus()
        ' Clears any selection that focusing might leave, so the existing description is not
        ' highlighted.
        txtDescr.SelectionLength = 0
    End Sub

    Private Sub frmBonusManutencao_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Only "A" copies the current grid row's descricao. Any other mode starts with an empty
        ' box.
        If wc_auxoperacao = "A" Then
            With frmBonus.ds.Tables(0).Rows(frmBonus.dbg.CurrentRow.Index())
                txtDescr.Text = .Item("descricao")
            End With
        Else
            txtDescr.Clear()
        End If

    End Sub

    Private Sub cmdSair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSair.Click
        Me.Dispose()
    End Sub

    Private Sub cmdAjuda_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdAjuda.Click

        ' Stores this form's name in wc_formhelp before frmHelp is shown.
        wc_formhelp = Me.Name.ToString
        frmHelp.Show()
    End Sub

    Private Sub cmdSalvar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSalvar.Click

        Dim cm As New OleDb.OleDbCommand

        ' Only a fully empty description is rejected. Whitespace passes.
        If txtDescr.Text = "" Then
            mensagem("Descrição da Classe de Bônus deve ser preenchida.")
            Exit Sub
        End If

        If wc_auxoperacao = "I" Then

            cm.Connection = cn
            ' OleDb binds parameters by position, so they are added in placeholder order: codigo,
            ' descricao, ordem.
            cm.CommandText = "insert into apoiobonus (codigo,descricao,ordem) values (@pcodigo,@pdescricao,@pordem)"
            cm.Parameters.Add("pcodigo", OleDb.OleDbType.VarChar)
            cm.Parameters.Add("pdescricao", OleDb.OleDbType.VarChar)
            cm.Parameters.Add("pordem", OleDb.OleDbType.Integer)
            cm.Parameters("pdescricao").Value = txtDescr.Text

            Dim cmValor As New OleDb.OleDbCommand
            cmValor.CommandText = "select top 1 ordem from apoiobonus order by ordem desc"
            cmValor.Connection = cn
            cn.Open()
            Dim Trans As OleDb.OleDbTransaction
            ' One transaction covers both the max-ordem lookup and the insert.
            Trans = cn.BeginTransaction
            cm.Transaction = Trans
            cmValor.Transaction = Trans
            Try
                Dim wn_valor As Integer
                ' The new value is the highest ordem plus one, floored at 22. A max of 15 gives
                ' 16, raised to 22; a max of 30 gives 31. The same number is stored as codigo text
                ' and as ordem.
                wn_valor = cmValor.ExecuteScalar() + 1
                If wn_valor < 22 Then
                    wn_valor = 22
                End If
                cm.Parameters("pcodigo").Value = wn_valor.ToString
                cm.Parameters("pordem").Value = wn_valor
                cm.ExecuteNonQuery()
                Trans.Commit()
                cn.Close()
                wl_confirma = True
                Dispose()
            Catch ex As Exception
                Trans.Rollback()
                If cn.State = ConnectionState.Open Then
                    cn.Close()
                End If
                mensagem_erro2(Err.Description, Err.GetException.ToString, Err.Number)
                Exit Sub
            End Try

        Else
            cm.CommandText = "update apoiobonus set descricao=@pdescricao where codigo=@pcodigo"
            ' Added in placeholder order, descricao then codigo.
            cm.Parameters.Add("pdescricao", OleDb.OleDbType.VarChar)
            cm.Parameters.Add("pcodigo", OleDb.OleDbType.VarChar)
            cm.Parameters("pdescricao").Value = txtDescr.Text
            ' The row to update is found by the codigo of the grid's current row.
            cm.Parameters("pcodigo").Value = frmBonus.ds.Tables(0).Rows(frmBonus.dbg.CurrentRow.Index())("codigo")
            cm.Connection = cn
            Try
                cn.Open()
                cm.ExecuteNonQuery()
                cn.Close()
                wl_confirma = True
                Dispose()
            Catch ex As Exception
                If cn.State = ConnectionState.Open Then
                    cn.Close()
                End If
                mensagem_erro2(Err.Description, Err.GetException.ToString, Err.Number)
                Exit Sub
            End Try
        End If
    End Sub
End Class
