' Lists the bonus classes stored in apoiobonus in the dbg grid and lets the user add, change or
' delete them. carrega_grid refills the shared ds DataSet and copies each row's DESCRICAO into the
' grid in the same order, so grid row i maps to ds.Tables(0).Rows(i), which the delete handler
' relies on. Adding and changing open frmBonusManutencao modally, passing the operation through
' wc_auxoperacao and reloading only when wl_confirma is True afterwards. Deletion is refused while
' orcitens still references the bonus code.
Imports Microsoft.VisualBasic
Imports System.Data.OleDb

Public Class frmBonus

    ''' <summary>
    ''' Holds the last query result; every carrega_grid call clears and refills it, and its first
    ''' table supplies the code and description of the selected grid row.
    ''' </summary>
    Public ds As New DataSet

    Private Sub frmBonus_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        carrega_grid()
        trava_grid(Me.dbg)
        Me.dbg.Columns.Item("DESCRICAO").ReadOnly = True
        Me.dbg.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        ' With an empty grid Item(0, 0) would throw; setting the current cell gives CurrentRow a
        ' value before the user presses Excluir.
        If Me.dbg.Rows.Count <> 0 Then
            Me.dbg.CurrentCell() = Me.dbg.Item(0, 0)
        End If
    End Sub

    Public Function carrega_grid()
        Dim cmd As New OleDbCommand

        'carrega os dados
        '--------------------------------
        cmd.CommandText = "select * from apoiobonus order by ordem,codigo desc"
        cmd.Parameters.Add("pramo", OleDbType.Integer)
        cmd.Parameters("pramo").Value = stRamo.CODIGO
        cmd.Connection = cn

        ' Cleared before Fill so a reload replaces the rows instead of appending a second copy.
        ds.Clear()
        Dim da As New OleDbDataAdapter(cmd)
        da.Fill(ds)
        cn.Close()
        Me.dbg.Rows.Clear()
        ' One grid row is added per DataSet row with the same index i, keeping grid and DataSet
        ' positions aligned.
        For i As Integer = 0 To ds.Tables(0).Rows.Count - 1
            Me.dbg.Rows.Add()
            With ds.Tables(0).Rows(i)
                Me.dbg.Item("DESCRICAO", i).Value = .Item("DESCRICAO")
            End With
        Next
        Me.dbg.Select()
        Return True
    End Function

    Private Sub cmdIncluir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdIncluir.Click
        ' The operation code travels in the shared wc_auxoperacao variable; wl_confirma is reset
        ' first so a dialog closed without confirming leaves the grid untouched.
        wc_auxoperacao = "I"          'operação para a tela a ser chamada
        wl_confirma = False
        frmBonusManutencao.ShowDialog()      'chama a tela
        If wl_confirma = True Then
            carrega_grid()            'preenche o grid
        End If

    End Sub

    Private Sub cmdAlterar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAlterar.Click
        ' Nothing to change when the list is empty.
        If ds.Tables(0).Rows.Count = 0 Then
            Exit Sub
        End If
        wc_auxoperacao = "A"          'operação para a tela a ser chamada
        wl_confirma = False
        frmBonusManutencao.ShowDialog()      'chama a tela
        If wl_confirma = True Then
            carrega_grid()            'preenche o grid
        End If

    End Sub

    Private Sub cmdVoltar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdVoltar.Click
        ' Disposing the form closes it.
        Me.Dispose()
    End Sub

    Private Sub cmdExcluir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExcluir.Click
        If ds.Tables(0).Rows.Count = 0 Then
            Exit Sub
        End If

        Dim wc_cod As String
        Dim cmd As OleDbCommand

        ' The code comes from the DataSet row at the grid's current index, which matches only
        ' because carrega_grid adds rows in DataSet order.
        wc_cod = ds.Tables(0).Rows(Me.dbg.CurrentRow.Index)("codigo").ToString

        'pesquisa no banco para ver se pode excluir o bônus - não pode excluir o bônus se estiver sendo usado por algum orçamento
        '------------------------------------------------------------------------------------------------------
        If verifica_utilizacao_bonus("orcitens", "codbonus", wc_cod) = True Then
            mensagem("Esta classe de bônus está sendo utilizada em um ou mais orçamentos. Para excluir a classe você primeiramente deverá excluir todos os orçamentos que utilizam esta classe.")
            Exit Sub
        End If
        '-----------------------------------------------------------------------------------------------------

        If MsgBox("Você tem certeza que deseja excluir a classe de bônus : " & ds.Tables(0).Rows(Me.dbg.CurrentRow.Index)("descricao") & " ?", MsgBoxStyle.YesNo, "Excluir Classe de Bônus") = MsgBoxResult.No Then
            Exit Sub
        End If

        ' Reached only after the usage check found no orçamento and the user answered Yes.
        cmd = New OleDbCommand
        cmd.Connection = cn
        cmd.CommandText = "delete from apoiobonus where codigo=@pcodigo"
        cmd.Parameters.Add("pcodigo", OleDbType.VarChar)
        cmd.Parameters("pcodigo").Value = wc_cod

        Try
            cn.Open()
            cmd.ExecuteNonQuery()
            cn.Close()
            carrega_grid()          'preenche o grid
        Catch ex As Exception
            ' Closing here keeps the next cn.Open from failing on an already open connection; the
            ' grid is not reloaded after an error.
            If cn.State = ConnectionState.Open Then
                cn.Close()
            End If
            mensagem_erro2(Err.Description, Err.GetException.ToString, Err.Number)
        End Try
    End Sub

    Public Function verifica_utilizacao_bonus(ByVal wc_nometabela As String, ByVal wc_nomecampo As String, ByVal pVar As String) As Boolean
        'verifica se um bônus está sendo utilizada por algum orçamento
        '-----------------------------------------------------------------
        Dim cmd As New OleDbCommand
        Dim rs As OleDbDataReader
        'Verifica o bônus
        cmd.Connection = cn
        ' Table and column names are concatenated because identifiers cannot be parameters; only
        ' the compared value is a parameter, and top 1 stops at the first match since only
        ' existence matters.
        cmd.CommandText = "select top 1 " + wc_nomecampo + " from " + wc_nometabela + " where " + wc_nomecampo & "=@pVar"
        cmd.Parameters.Add("pVar", OleDbType.VarChar)
        cmd.Parameters("pVar").Value = pVar

        cn.Open()
        rs = cmd.ExecuteReader

        ' True when at least one row matches; the connection is closed on both paths.
        If rs.Read = True Then
            cn.Close()
            Return True
        Else
            cn.Close()
            Return False
        End If

    End Function

    Private Sub cmdAjuda_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAjuda.Click
        ' Passes this form's name to frmHelp through the shared wc_formhelp variable; Show opens
        ' it without blocking this form.
        wc_formhelp = Me.Name.ToString
        frmHelp.Show()
    End Sub
End Class
