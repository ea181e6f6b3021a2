' Adds or edits the description of one row in a lookup table whose name, title and maximum length
' come from stBasicos. The shared wc_auxoperacao flag picks the mode: "A" loads the grid's current
' row from frmBasicos, and "I" saves an insert. On an insert, the row, its identity read and its
' ordem update run in one transaction on the shared connection cn. Any other value saves as an
' update of that same grid row. On success, either path sets wl_confirma and disposes the form.
Imports System.Data.OleDb

Public Class frmBasicosManutencao

    ''' <summary>
    ''' Runs each time the form regains focus, so the cursor returns to the text box with nothing
    ''' selected.
    ''' </summary>
    Private Sub frmBasicosManutencao_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        txtBasico.Focus()
        txtBasico.SelectionLength = 0
    End Sub

    Private Sub frmBasicosManutencao_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim dr As DataRow
        'define como título o nome da tabela selecionada em frmbasicos
        Me.Text = "Manutenção " & stBasicos.TITULO
        txtBasico.MaxLength = stBasicos.CAMPOMAXLENGHT

        ' Only "A" preloads text. Every other value, including "I", starts with an empty box.
        If wc_auxoperacao = "A" Then
            ' The row is found by the codigo of the grid's current row in frmBasicos, so the grid
            ' may be sorted.
            dr = frmBasicos.ds.Tables(0).Select("codigo = " & frmBasicos.dbg.CurrentRow.Cells("CODIGO").Value)(0)
            ' Select returns an array, and (0) takes its first match for that codigo.
            txtBasico.Text = CType(dr.Item("descricao"), String)
            dr = Nothing
        Else
            txtBasico.Clear()
        End If

    End Sub

    Private Sub cmdSalvar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSalvar.Click
        Dim cm As New OleDbCommand
        Dim cm_auxiliar As OleDbCommand
        Dim cm_novocodigo As OleDbCommand
        Dim tran As OleDbTransaction

        ' Only a truly empty box is rejected. Text made only of spaces still gets saved.
        If txtBasico.Text = "" Then
            mensagem("Descrição deve ser preenchida.")
            Exit Sub
        End If

        ' Any value other than "I" falls through to the update branch below.
        If wc_auxoperacao = "I" Then
            cm.Connection = cn
            cm.CommandText = "insert into " & stBasicos.TABELA & " (descricao) values (@pdescricao)"
            cm.Parameters.Add("pdescricao", OleDbType.VarChar)
            cm.Parameters.Item("pdescricao").Value = txtBasico.Text

            cm_novocodigo = New OleDbCommand
            cm_novocodigo.CommandText = "select @@IDENTITY"
            cm_novocodigo.Connection = cn

            cm_auxiliar = New OleDbCommand
            cm_auxiliar.Connection = cn
            cm_auxiliar.CommandText = "update " & stBasicos.TABELA & " set ordem=@pordem where codigo=@pordem"
            cm_auxiliar.Parameters.Add("pordem", OleDbType.Integer)

            ' If opening the connection or starting the transaction fails, nothing has been
            ' written yet. The connection is closed and the method returns.
            Try
                cn.Open()
                tran = cn.BeginTransaction
            Catch ex As Exception
                If cn.State = ConnectionState.Open Then
                    cn.Close()
                End If
                mensagem_erro2(Err.Description, Err.GetException.ToString(), Err.Number)
                Exit Sub
            End Try

            ' All three commands must carry the pending transaction, because OleDb refuses to
            ' execute a command on a connection with an open transaction unless it is attached.
            cm.Transaction = tran
            cm_novocodigo.Transaction = tran
            cm_auxiliar.Transaction = tran
            Try
                cm.ExecuteNonQuery()
                ' The new row's codigo is the identity this connection's insert just generated, read
                ' inside the same transaction. Its ordem is then set to that code, e.g. a
                ' new code of 12 gets ordem 12.
                Dim novocodigo As Integer = CInt(cm_novocodigo.ExecuteScalar)
                cm_auxiliar.Parameters.Item("pordem").Value = novocodigo
                cm_auxiliar.ExecuteNonQuery()
                tran.Commit()
                cn.Close()
                ' wl_confirma is set before the form is disposed, so the caller can tell that a
                ' save happened.
                wl_confirma = True
                Dispose()

            Catch ex As Exception
                ' Rolling back removes the inserted row if the identity read or the ordem update
                ' fails.
                tran.Rollback()
                If cn.State = ConnectionState.Open Then
                    cn.Close()
                End If
                mensagem_erro2(Err.Description, Err.GetException.ToString(), Err.Number)
            End Try
        Else
            cm.CommandText = "update " & stBasicos.TABELA & " set descricao=@pdescricao where codigo=@pcodigo"
            cm.Parameters.Add("pdescricao", OleDbType.VarChar)
            cm.Parameters.Add("pcodigo", OleDbType.Integer)

            cm.Parameters.Item("pdescricao").Value = txtBasico.Text
            ' The key is the codigo of the same grid row that Load read from.
            cm.Parameters.Item("pcodigo").Value = frmBasicos.dbg.CurrentRow.Cells("CODIGO").Value
            cm.Connection = cn

            ' The update is a single statement, so no transaction is opened here.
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
                mensagem_erro2(Err.Description, Err.GetException.ToString(), Err.Number)
            End Try
        End If

    End Sub

    Private Sub txtBasico_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtBasico.KeyPress
        muda_enter(e, cmdSalvar)
    End Sub

    Private Sub cmdSair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSair.Click
        ' Closes the form without touching wl_confirma.
        Me.Dispose()
    End Sub

    Private Sub cmdAjuda_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAjuda.Click
        ' The help key joins the form name and the table name, e.g. table T gives
        ' "frmBasicosManutencao_T".
        wc_formhelp = Me.Name.ToString() & "_" & stBasicos.TABELA
        frmHelp.Show()
    End Sub

End Class
