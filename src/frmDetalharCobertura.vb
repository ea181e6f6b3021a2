' Lists the active insurers and, for the coverage currently selected on frmCoberturas, the
' default-value detail rows that the selected insurer has for that coverage. Load rebuilds the two
' tables in ds, fills the insurer grid and calls monta_detalhe. Clicks and key releases on the
' insurer grid, confirmed include or alter dialogs, deletion and reordering all reload the details
' through monta_detalhe. Each grid is filled row by row in its DataTable's order, so a grid row
' index is used directly as a table row index. frmCoberturas must have a current row whenever the
' label or the details are loaded.
Imports System.Data.OleDb
Public Class frmDetalharCobertura
    Public ds As New DataSet

    Private Sub frmDetalharCobertura_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' montagem dos detalhes de coberturas
        If ds.Tables.Count <> 0 Then
            ' Drops the tables from an earlier load so both are created again from scratch.
            ds.Tables.Clear()
        End If
        criar_tabela("seguradoras", ds)
        criar_tabela("detalhe", ds)
        carrega_grid()
        ' Selects the first active insurer, when there is one.
        If dbgSeguradoras.Rows.Count > 0 Then
            dbgSeguradoras.CurrentCell = dbgSeguradoras.Item(0, 0)
        End If
        trava_grid(dbgSeguradoras)

        With frmCoberturas
            ' Reads the coverage description using frmCoberturas' grid row index as its table
            ' index, which relies on that grid matching its table's order.
            lblCobertura.Text = .ds.Tables(0).Rows(.dbg.CurrentRow.Index).Item("descricao")
        End With
        monta_detalhe()
    End Sub

    Function carrega_grid()

        ' seguradoras
        Dim cmd As New OleDbCommand
        ' Only insurers with situacao 'A' are listed, ordered by ordem.
        cmd.CommandText = "select * from seguradoras where situacao='A' order by ordem"
        cmd.Connection = cn
        ds.Tables("seguradoras").Rows.Clear()
        Dim da As New System.Data.OleDb.OleDbDataAdapter(cmd)
        da.Fill(ds.Tables("seguradoras"))
        ' Fill opens and closes a closed connection by itself, and this Close also covers a
        ' connection that was already open.
        cn.Close()
        dbgSeguradoras.Rows.Clear()
        For i As Integer = 0 To ds.Tables("seguradoras").Rows.Count - 1
            dbgSeguradoras.Rows.Add()
            Dim dr As DataRow = ds.Tables("seguradoras").Rows(i)
            dbgSeguradoras.Item("NOME", i).Value = dr("DESCRICAO")
            dr = Nothing
        Next
        dbgSeguradoras.Select()
        Return True

    End Function

    Private Sub dbgSeguradoras_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles dbgSeguradoras.Click
        monta_detalhe()
    End Sub

    Private Sub dbgSeguradoras_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dbgSeguradoras.KeyUp
        monta_detalhe()
    End Sub

    Function monta_detalhe()
        ' With no insurer rows there is no current row, so this returns False and leaves the
        ' detail grid untouched.
        If dbgSeguradoras.CurrentRow Is Nothing Then Return False
        'montar detalhe
        Dim cmd As New OleDbCommand
        ' OleDb binds parameters by position, not by name, so the two Add calls must stay in the
        ' same order as the placeholders.
        cmd.CommandText = "select * from detcobertura where codcobertura=@pcodcobertura and codseguradora=@pcodseguradora order by ordem"
        cmd.Parameters.Add("pcodcobertura", OleDbType.Integer)
        cmd.Parameters.Add("pcodseguradora", OleDbType.Integer)
        With frmCoberturas
            cmd.Parameters("pcodcobertura").Value = .ds.Tables(0).Rows(.dbg.CurrentRow.Index).Item("codigo")
        End With
        ' The insurer's table row is taken from the grid's current row index.
        cmd.Parameters("pcodseguradora").Value = ds.Tables("seguradoras").Rows(dbgSeguradoras.CurrentRow.Index).Item("codigo")
        cmd.Connection = cn
        ds.Tables("detalhe").Rows.Clear()
        Dim da As New System.Data.OleDb.OleDbDataAdapter(cmd)
        da.Fill(ds.Tables("detalhe"))
        cn.Close()
        dbg.Rows.Clear()
        For i As Integer = 0 To ds.Tables("detalhe").Rows.Count - 1
            dbg.Rows.Add()
            Dim dr As DataRow = ds.Tables("detalhe").Rows(i)
            dbg.Item("DESCR", i).Value = dr("DESCR")
            dbg.Item("CODIGO", i).Value = dr("CODIGO")
            dbg.Item("ORDEM", i).Value = dr("ORDEM")
            dr = Nothing
        Next
        dbg.Select()
        Return True
    End Function

    Private Sub cmdVoltar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdVoltar.Click
        Me.Dispose()
    End Sub

    Private Sub cmdIncluir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdIncluir.Click
        ' só poderá exisitir um detalhamento como valor padrão de cada seguradora
        If dbg.Rows.Count > 0 Then
            mensagem("Só pode existir um valor padrão de cobertura para cada seguradora.")
            Exit Sub
        End If
        ' The mode flag tells the maintenance dialog what to do. The confirm flag is reset so the
        ' details reload only if the dialog sets it to True.
        wc_auxoperacao = "I"
        wl_confirma = False
        frmDetalheCoberturasManutencao.ShowDialog()
        If wl_confirma = True Then
            monta_detalhe()
        End If
    End Sub

    Private Sub cmdAlterar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAlterar.Click
        ' Alter needs an existing detail row to work on.
        If ds.Tables("detalhe").Rows.Count = 0 Then
            Exit Sub
        End If
        wc_auxoperacao = "A"
        wl_confirma = False
        frmDetalheCoberturasManutencao.ShowDialog()
        If wl_confirma = True Then
            monta_detalhe()
        End If
    End Sub

    Private Sub cmdExcluir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExcluir.Click
        If ds.Tables("detalhe").Rows.Count = 0 Then
            Exit Sub
        End If
        ' The selected grid row index is used as the index into the detail table.
        If MsgBox("Pode excluir o valor padrão: " & ds.Tables("detalhe").Rows(dbg.CurrentRow.Index).Item("descr") & " ?", MsgBoxStyle.YesNo, "Excluir") = MsgBoxResult.No Then
            Exit Sub
        End If
        Dim cmd As New OleDbCommand
        cmd.Connection = cn
        cmd.CommandText = "delete from detcobertura where codigo=@pcodigo"
        cmd.Parameters.Add("pcodigo", OleDbType.Integer)
        cmd.Parameters("pcodigo").Value = ds.Tables("detalhe").Rows(dbg.CurrentRow.Index).Item("codigo")
        Try
            ' Unlike Fill, ExecuteNonQuery needs the connection opened explicitly.
            cn.Open()
            cmd.ExecuteNonQuery()
            cn.Close()
            monta_detalhe()
        Catch ex As Exception
            ' Closes the connection only if the failure left it open, then reports the error.
            If cn.State = ConnectionState.Open Then
                cn.Close()
            End If
            mensagem_erro2(Err.Description, Err.GetException.ToString, Err.Number)
        End Try

    End Sub

    Private Sub cmdCima_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCima.Click
        ' After a successful move the details reload and the row one above wn_reg_move is
        ' selected. For example, wn_reg_move 3 selects row 2.
        If Rotinas.move_para_cima(dbg, "codigo", "ordem", "detcobertura") = True Then
            monta_detalhe()
            dbg.CurrentCell = dbg(0, wn_reg_move - 1)
        End If

    End Sub

    Private Sub cmdBaixo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBaixo.Click
        If Rotinas.move_para_baixo(dbg, "codigo", "ordem", "detcobertura") = True Then
            monta_detalhe()
            ' Moving down selects one below wn_reg_move instead. For example, wn_reg_move 3
            ' selects row 4.
            dbg.CurrentCell = dbg(0, wn_reg_move + 1)
        End If
    End Sub

    Private Sub cmdAjuda_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAjuda.Click
        ' The help form receives this form's name through wc_formhelp.
        wc_formhelp = Me.Name.ToString
        frmHelp.Show()
    End Sub
End Class
