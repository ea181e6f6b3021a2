''' <summary>
''' Edits one clause description, either adding a row to the clausulas table or changing the
''' description of the row selected in frmClausulas, depending on the shared wc_auxoperacao flag. In
''' edit mode, loading copies the description from the grid's current row. On save, an empty
''' description is refused. An insert runs inside one transaction with the identity read and the
''' ordem update, while an edit runs as a single update. Success sets wl_confirma to True and
''' disposes the form; a failure closes the shared connection cn, reports the error and leaves the
''' form open.
''' </summary>
Public Class frmClausulasManutencao
    Private Sub frmClausulasManutencao_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        txtNome.Focus()
        ' This runs on every activation, not just the first, so the caret always returns to the
        ' description box with nothing selected.
        txtNome.SelectionLength = 0
    End Sub

    Private Sub frmClausulasManutencao_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim linha As DataRow

        If wc_auxoperacao = "A" Then

            ' The grid's current row index is used directly as a row index into ds.Tables(0), so
            ' this assumes the grid shows the table's rows in the same order.
            linha = frmClausulas.ds.Tables(0).Rows(frmClausulas.dbg.CurrentRow.Index)

            txtNome.Text = linha.Item("descricao")
        Else
            ' Any mode other than "A" starts with an empty description.
            txtNome.Clear()
        End If

    End Sub

    Private Sub cmdSalvar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSalvar.Click
        Dim cm As New OleDb.OleDbCommand
        ' Only an exact empty string is refused; a description of spaces passes and is saved.
        If txtNome.Text = "" Then
            mensagem("Descrição da Cláusula deve ser preenchida.")
        Else
            ' Only "I" inserts; every other value of wc_auxoperacao takes the update branch on the
            ' selected grid row.
            If wc_auxoperacao = "I" Then
                cm.Connection = cn
                ' A new clause gets its ramo from stRamo.CODIGO and padraoexibe fixed to 'N';
                ' codigo is not supplied, so the database generates it.
                cm.CommandText = "insert into clausulas " & _
                              "(ramo,descricao,padraoexibe) " & _
                              "values " & _
                              "(@pramo,@pdescricao,'N')"
                cm.Parameters.Add("pramo", OleDb.OleDbType.Integer)
                cm.Parameters.Add("pdescricao", OleDb.OleDbType.VarChar)

                cm.Parameters("pramo").Value = stRamo.CODIGO
                cm.Parameters("pdescricao").Value = txtNome.Text

                'PARA PEGAR PROXIMO VALOR CODIGO
                Dim cm_selecao As New OleDb.OleDbCommand
                ' This runs inside the same transaction right after the insert and reads the new
                ' row's codigo, the identity that insert generated.
                cm_selecao.CommandText = "select @@IDENTITY"
                cm_selecao.Connection = cn

                'para atualizar ordem ===================================
                Dim cm_ordem As New OleDb.OleDbCommand
                cm_ordem.Connection = cn
                ' This sets ordem equal to codigo on the new row, e.g. a clause that receives
                ' codigo 57 also gets ordem 57.
                cm_ordem.CommandText = "update clausulas set ordem=@pordem where codigo=@pordem"
                cm_ordem.Parameters.Add("pordem", OleDb.OleDbType.Integer)

                'rotina para iniciar transacao =============================
                Dim tr As OleDb.OleDbTransaction
                cn.Open()
                ' The insert, identity read and ordem update share this transaction, so a failure
                ' in any of them rolls back all three and leaves no new row without its ordem.
                tr = cn.BeginTransaction()
                cm.Transaction = tr
                cm_selecao.Transaction = tr
                cm_ordem.Transaction = tr
                Try
                    cm.ExecuteNonQuery()

                    'obter valor codigo
                    Dim proximo_valor As Integer
                    proximo_valor = CInt(cm_selecao.ExecuteScalar())
                    'fim obter codigo

                    'atualizando ordem
                    cm_ordem.Parameters("pordem").Value = proximo_valor
                    cm_ordem.ExecuteNonQuery()
                    tr.Commit()

                    cn.Close()

                    ' wl_confirma reports the successful save to the calling code, and disposing
                    ' closes this form.
                    wl_confirma = True
                    Me.Dispose()
                Catch ex As Exception
                    ' On failure the insert is undone, the connection is closed if still open, and
                    ' the form stays open with the typed text for another try.
                    tr.Rollback()
                    If cn.State = ConnectionState.Open Then
                        cn.Close()
                    End If
                    mensagem_erro2(Err.Description, Err.GetException.ToString, Err.Number)
                End Try

            Else
                cm.CommandText = "update clausulas set " & _
                                 "descricao=@pdescricao " & _
                                 "where codigo=@pcodigo"

                cm.Parameters.Add("pdescricao", OleDb.OleDbType.VarChar)
                cm.Parameters.Add("pcodigo", OleDb.OleDbType.Integer)

                cm.Parameters("pdescricao").Value = txtNome.Text
                ' The codigo comes from the same grid row the description was loaded from, so it
                ' relies on the same grid-to-table index match.
                cm.Parameters("pcodigo").Value = frmClausulas.ds.Tables(0).Rows(frmClausulas.dbg.CurrentRow.Index).Item("codigo")

                cm.Connection = cn
                Try
                    cn.Open()
                    cm.ExecuteNonQuery()
                    cn.Close()

                    wl_confirma = True
                    Me.Dispose()
                Catch ex As Exception
                    If cn.State = ConnectionState.Open Then
                        cn.Close()
                    End If
                    mensagem_erro2(Err.Description, Err.GetException.ToString, Err.Number)
                End Try
            End If
        End If

    End Sub

    Private Sub cmdSair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSair.Click
        Me.Dispose()
    End Sub


    Private Sub txtNome_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtNome.KeyPress
        muda_enter(e, cmdSalvar)
    End Sub

    Private Sub cmdAjuda_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAjuda.Click
        ' Records this form's name in the shared wc_formhelp before showing frmHelp.
        wc_formhelp = Me.Name.ToString
        frmHelp.Show()
    End Sub
End Class
