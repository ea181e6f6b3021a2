' Lists the colour schemes stored in the cores table, marks which ones parametros names as the
' print and email defaults, and paints a preview panel with the selected scheme's colours.
' carrega_grid refills dsCores and rebuilds the grid row by row, so grid row i always matches
' dsCores.Tables(0).Rows(i); deletion, preview and acerta_grid all rely on that match. Inclusion
' and alteration hand off to frmCoresManutencao through the shared wc_auxoperacao and wl_confirma
' variables, and reload only when the dialog confirms. Deletion passes several blocking checks
' before running inside a transaction, and clicking the two checkbox columns writes a new default
' straight to parametros.
Imports System.Data.DataTable
Imports System.Drawing
Imports System.Data
Imports System.Data.OleDb

Public Class frmCores

    ''' <summary>
    ''' Filled by carrega_grid in descricao order; its row indices are the grid's row indices.
    ''' </summary>
    Public dsCores As New DataSet
    ''' <summary>
    ''' Default codes read from parametros; they start at 0 and keep their previous values if
    ''' parametros returns no row.
    ''' </summary>
    Private wn_cori As Integer = 0
    Private wn_core As Integer = 0

    Private Sub frmCores_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated

    End Sub

    Private Sub frmCores_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        carrega_grid()

        trava_grid(dbgCores)

        dbgCores.Columns(0).ReadOnly = True

        ' Selecting the first cell gives carrega_preview a CurrentRow to read.
        dbgCores.CurrentCell = dbgCores(0, 0)

        carrega_preview()

    End Sub

    Function carrega_grid()

        Dim cmd As New OleDbCommand
        ' Sorting by descricao keeps the dataset order identical to the grid order built below.
        cmd.CommandText = "select descricao,* from cores order by descricao"
        cmd.Connection = cn

        Dim cmd1 As New OleDbCommand
        cmd1.Connection = cn
        cmd1.CommandText = "select corpadraoimp,corpadraoemail from parametros"

        ' Clearing first stops Fill from appending a second copy of the rows on reload.
        dsCores.Clear()

        ' One open covers both the parametros reader and the Fill; the reader is closed before
        ' Fill uses the same connection.
        cn.Open()
        Dim dr1 As OleDbDataReader = cmd1.ExecuteReader
        If dr1.Read Then
            wn_cori = dr1.GetInt32(0)
            wn_core = dr1.GetInt32(1)
        End If
        dr1.Close()

        Dim da_aux As New OleDbDataAdapter(cmd)
        da_aux.Fill(dsCores)

        cn.Close()

        dbgCores.Rows.Clear()

        Dim a As Integer
        ' For example, if a row's codigo is 3 and corpadraoimp is 3, that row gets PADRAOIMP
        ' checked; with no match the column stays unchecked on every row.
        For a = 0 To dsCores.Tables(0).Rows.Count - 1
            dbgCores.Rows.Add()
            dbgCores.Item("COR", a).Value = dsCores.Tables(0).Rows(a).Item("descricao")
            If wn_cori = dsCores.Tables(0).Rows(a).Item("codigo") Then
                dbgCores.Item("PADRAOIMP", a).Value = True
            Else
                dbgCores.Item("PADRAOIMP", a).Value = False
            End If
            If wn_core = dsCores.Tables(0).Rows(a).Item("codigo") Then
                dbgCores.Item("PADRAOEMAIL", a).Value = True
            Else
                dbgCores.Item("PADRAOEMAIL", a).Value = False
            End If
        Next

        dbgCores.Select()

        carrega_preview()

        Return True

    End Function

    Private Sub cmdIncluir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdIncluir.Click
        wc_auxoperacao = "I"
        ' Reset so a reload happens only if frmCoresManutencao sets wl_confirma to True.
        wl_confirma = False
        frmCoresManutencao.ShowDialog()
        If wl_confirma Then
            carrega_grid()
        End If
    End Sub

    Private Sub cmdAlterar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAlterar.Click

        If dsCores.Tables(0).Rows.Count = 0 Then Exit Sub

        wc_auxoperacao = "A"
        wl_confirma = False
        frmCoresManutencao.ShowDialog()
        If wl_confirma Then
            carrega_grid()
        End If

    End Sub

    Private Sub cmdVoltar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdVoltar.Click
        ' Disposing closes the form and releases its controls.
        Me.Dispose()
    End Sub

    Private Sub cmdExcluir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExcluir.Click

        If dsCores.Tables(0).Rows.Count = 0 Then Exit Sub

        ' The default flags are the values carrega_grid derived from parametros, so a colour set
        ' as a print or email default cannot be removed.
        If dbgCores.Item("PADRAOIMP", dbgCores.CurrentRow.Index).Value = True Then
            mensagem("Esta cor está definida com padrão para impressão. Não pode ser excluída.")
            Exit Sub
        End If

        If dbgCores.Item("PADRAOEMAIL", dbgCores.CurrentRow.Index).Value = True Then
            mensagem("Esta cor está definida com padrão para email. Não pode ser excluída.")
            Exit Sub
        End If

        ' A padrao value of "S" marks a built-in colour.
        If dsCores.Tables(0).Rows(dbgCores.CurrentRow.Index).Item("padrao") = "S" Then
            mensagem("Esta é uma cor padrão do sistema. Não pode ser excluída.")
            Exit Sub
        End If

        ' Usage is checked separately for the print and email colour columns of orcamento; either
        ' match blocks deletion.
        If verifica_utilizacao("orcamento", "corimp", dsCores.Tables(0).Rows(dbgCores.CurrentRow.Index).Item("codigo")) Then
            mensagem("Esta cor esta sendo utilizada em algum orçamento. Não pode ser excluída.")
            Exit Sub
        End If

        If verifica_utilizacao("orcamento", "coremail", dsCores.Tables(0).Rows(dbgCores.CurrentRow.Index).Item("codigo")) Then
            mensagem("Esta cor esta sendo utilizada em algum orçamento. Não pode ser excluída.")
            Exit Sub
        End If

        If MsgBox("Pode excluir " & dsCores.Tables(0).Rows(dbgCores.CurrentRow.Index).Item("descricao") & " ?", MsgBoxStyle.YesNo, "Excluir") = MsgBoxResult.No Then
            Exit Sub
        End If

        Dim comm As New OleDbCommand
        comm.Connection = cn
        comm.CommandText = "delete from cores where codigo=@pcodcor"
        comm.Parameters.Add("pcodcor", OleDbType.Integer)
        comm.Parameters("pcodcor").Value = dsCores.Tables(0).Rows(dbgCores.CurrentRow.Index).Item("codigo")

        cn.Open()

        ' The connection is closed after Commit because carrega_grid opens cn itself, and opening
        ' an already open connection throws.
        Dim tr As OleDbTransaction = cn.BeginTransaction()
        comm.Transaction = tr

        Try
            comm.ExecuteNonQuery()
            tr.Commit()
            cn.Close()
            carrega_grid()
        Catch ex As Exception
            ' After a commit the transaction has no connection, so an error raised later during
            ' the reload skips the rollback.
            If tr.Connection IsNot Nothing Then tr.Rollback()
            If cn.State = ConnectionState.Open Then cn.Close()
            mensagem_erro(Err.Description)
        End Try


    End Sub


    Function carrega_preview()
        Try
            ' Reads the dataset row at the grid's current index; any exception, such as having no
            ' current row, is swallowed and leaves the previous colours in place.
            With dsCores.Tables(0).Rows(dbgCores.CurrentRow.Index)
                pnlLinha1.BackColor = Color.FromName(.Item("borda"))
                pnlLinha2.BackColor = Color.FromName(.Item("borda"))
                pnlLinha3.BackColor = Color.FromName(.Item("borda"))
                pnlColuna1.BackColor = Color.FromName(.Item("borda"))
                pnlColuna2.BackColor = Color.FromName(.Item("borda"))
                lblTit.ForeColor = Color.FromName(.Item("letratit"))
                lblDes.ForeColor = Color.FromName(.Item("letrades"))
                pnlTit.BackColor = Color.FromName(.Item("fundotit"))
                pnlDes.BackColor = Color.FromName(.Item("fundodes"))
            End With
        Catch ex As Exception

        End Try
        Return True
    End Function

    ''' <summary>
    ''' Both click and key release refresh the preview, so arrow-key navigation updates it too.
    ''' </summary>
    Private Sub dbgCores_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles dbgCores.Click
        carrega_preview()
    End Sub
    Private Sub dbgCores_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dbgCores.KeyUp
        carrega_preview()
    End Sub

    Private Sub dbgCores_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dbgCores.CellContentClick
        ' Header cells report RowIndex -1, which has no dataset row.
        If e.RowIndex < 0 Then Exit Sub

        acerta_grid(e.RowIndex, e.ColumnIndex)
    End Sub

    Private Sub dbgCores_CellContentDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dbgCores.CellContentDoubleClick
        If e.RowIndex < 0 Then Exit Sub

        acerta_grid(e.RowIndex, e.ColumnIndex)
    End Sub


    ''' <summary>
    ''' wn_l is the row index and wn_c the column index; only columns 1 (print) and 2 (email) do
    ''' anything. Both updates have no WHERE clause, so every parametros row receives the code.
    ''' Example: clicking column 2 on row 4 stores row 4's codigo in corpadraoemail, reloads, and
    ''' reselects row 4.
    ''' </summary>
    Function acerta_grid(ByVal wn_l As Integer, ByVal wn_c As Integer)

        Dim comm As New OleDbCommand
        comm.Connection = cn
        comm.CommandText = "update parametros set corpadraoimp=@pcorpadraoimp"
        comm.Parameters.Add("pcorpadraoimp", OleDbType.Integer)

        Dim comm1 As New OleDbCommand
        comm1.Connection = cn
        comm1.CommandText = "update parametros set corpadraoemail=@pcorpadraoemail"
        comm1.Parameters.Add("pcorpadraoemail", OleDbType.Integer)

        Select Case wn_c
            Case 1
                comm.Parameters("pcorpadraoimp").Value = dsCores.Tables(0).Rows(wn_l).Item("codigo")
                cn.Open()
                comm.ExecuteNonQuery()
                cn.Close()
                carrega_grid()
                ' carrega_grid cleared and rebuilt the rows, so the clicked row is selected again
                ' before the preview is repainted.
                dbgCores.CurrentCell = dbgCores(0, wn_l)
                carrega_preview()
            Case 2
                comm1.Parameters("pcorpadraoemail").Value = dsCores.Tables(0).Rows(wn_l).Item("codigo")
                cn.Open()
                comm1.ExecuteNonQuery()
                cn.Close()
                carrega_grid()
                dbgCores.CurrentCell = dbgCores(0, wn_l)
                carrega_preview()
        End Select

        Return True

    End Function

    Private Sub cmdAjuda_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAjuda.Click
        ' frmHelp learns which form asked for help through wc_formhelp.
        wc_formhelp = Me.Name.ToString
        frmHelp.Show()
    End Sub

End Class
