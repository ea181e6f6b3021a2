''' <summary>
''' Lists the producers from the produtores table in the grid dbg, in their stored order. The same
''' form also routes add, edit, reorder, delete, password, help and signature actions. carrega_grid
''' fills the shared DataSet ds and copies each row into dbg in the same order, so handlers map
''' dbg.CurrentRow.Index straight to a row of ds.Tables(0). The add and edit dialogs share
''' wc_auxoperacao and wl_confirma with this form: the flag is reset before the modal call and the
''' grid reloads only if the dialog sets it. Except for cmdIncluir, every record action first exits
''' when the table is empty.
''' </summary>
Public Class frmProdutores

    Public ds As New System.Data.DataSet
    Private Sub frmProdutores_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        carrega_grid()
        Call Rotinas.trava_grid(dbg)

    End Sub
    Function carrega_grid()
        Dim inclinha As Integer
        Dim da As New OleDb.OleDbCommand

        da.CommandText = "select * from produtores order by ordem"
        da.Connection = cn
        ' Without Clear, Fill would append the reloaded rows to the old ones and the grid-to-row
        ' mapping would be off.
        ds.Clear()
        Dim wda As OleDb.OleDbDataAdapter
        wda = New OleDb.OleDbDataAdapter(da)
        wda.Fill(ds)
        cn.Close()
        ' Grid rows are rebuilt from scratch, so row inclinha in dbg always mirrors row inclinha
        ' in ds.Tables(0).
        dbg.Rows.Clear()
        For inclinha = 0 To ds.Tables(0).Rows.Count - 1


            dbg.Rows.Add()
            dbg.Item("NOME", inclinha).Value = (ds.Tables(0).Rows(inclinha).Item("DESCRICAO"))
            dbg.Item("CODIGO", inclinha).Value = ds.Tables(0).Rows(inclinha).Item("CODIGO")
            dbg.Item("ORDEM", inclinha).Value = (ds.Tables(0).Rows(inclinha).Item("ORDEM"))
        Next

        dbg.Select()
        carrega_grid = True
    End Function
    Private Sub cmdIncluir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdIncluir.Click
        ' Only administrators may add producers. A dialog that is closed without confirming leaves
        ' the grid untouched.
        If Not usuario_adm() Then
            Exit Sub
        End If
        wc_auxoperacao = "I"
        wl_confirma = False
        frmProdutoresManutencao.ShowDialog()
        If wl_confirma Then
            Call carrega_grid()
        End If
    End Sub

    Private Sub cmdAlterar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAlterar.Click
        If ds.Tables(0).Rows.Count = 0 Then
            Exit Sub
        End If
        ' Users whose TIPOUSUARIO is not "S" may only edit the record whose codigo equals their
        ' own CODUSUARIO.
        If stUsuario.TIPOUSUARIO <> "S" Then
            If stUsuario.CODUSUARIO <> ds.Tables(0).Rows(dbg.CurrentRow.Index).Item("codigo") Then
                mensagem("Você não pode fazer alterações no cadastro de outro produtor.")
                Exit Sub
            End If
        End If
        wc_auxoperacao = "A"
        wl_confirma = False
        frmProdutoresManutencao.ShowDialog()
        If wl_confirma Then
            Call carrega_grid()
        End If

    End Sub

    Private Sub cmdCima_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCima.Click
        ' The grid reloads only when the move reports success. The cursor is then set to the row
        ' one above the index held in wn_reg_move.
        If Rotinas.move_para_cima(dbg, "codigo", "ordem", "produtores") Then
            Call carrega_grid()
            dbg.CurrentCell = dbg(0, VariaveisPublicas.wn_reg_move - 1)
        End If

    End Sub

    Private Sub cmdBaixo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBaixo.Click
        If Rotinas.move_para_baixo(dbg, "codigo", "ordem", "produtores") Then
            Call carrega_grid()
            ' Same as moving up, but the cursor goes one row below wn_reg_move.
            dbg.CurrentCell = dbg(0, VariaveisPublicas.wn_reg_move + 1)
        End If

    End Sub

    Private Sub cmdVoltar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdVoltar.Click
        Dispose()
    End Sub

    Private Sub cmdExcluir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExcluir.Click
        If ds.Tables(0).Rows.Count = 0 Then
            Exit Sub
        End If
        If Not usuario_adm() Then
            Exit Sub
        End If
        ' A producer flagged ADM = "S" is never deleted, even by an administrator.
        If ds.Tables(0).Rows(dbg.CurrentRow.Index).Item("ADM").ToString = "S" Then
            mensagem("Este produtor não pode ser excluído pois é o administrador do sistema.")
            Exit Sub
        End If
        Dim vn_cod As Integer
        ' The codigo value is converted to text and then implicitly to Integer.
        vn_cod = ds.Tables(0).Rows(dbg.CurrentRow.Index).Item("codigo").ToString
        ' Deletion is refused while any orcamento row references this producer through
        ' codprodutor.
        If verifica_utilizacao("orcamento", "codprodutor", vn_cod) Then
            mensagem("Este produtor está sendo utilizado em um ou mais orçamentos. Para excluir o produtor você primeiramente deverá excluir todos os orçamentos que utilizam este produtor.")
            Exit Sub
        End If

        If MsgBox("Pode excluir o produtor " & ds.Tables(0).Rows(dbg.CurrentRow.Index).Item("descricao") & " ?", MsgBoxStyle.YesNo, "Excluir") = MsgBoxResult.No Then
            Exit Sub
        End If

        Dim objcmd As New OleDb.OleDbCommand
        objcmd.Connection = cn
        objcmd.CommandText = "delete from produtores where codigo=@pcodigo"
        objcmd.Parameters.Add("pcodigo", OleDb.OleDbType.Integer)
        objcmd.Parameters("pcodigo").Value = vn_cod
        cn.Open()
        Dim objtrans As OleDb.OleDbTransaction
        ' The delete runs inside a transaction on the shared connection, which is opened here and
        ' closed on both paths.
        objtrans = cn.BeginTransaction()
        objcmd.Transaction = objtrans

        Try
            objcmd.ExecuteNonQuery()
            objtrans.Commit()
            cn.Close()
            carrega_grid()

        Catch ae As Exception
            ' After a commit or rollback the transaction's Connection is Nothing. So if the
            ' failure came after Commit, during the close or reload, no rollback is attempted.
            If objtrans.Connection IsNot Nothing Then objtrans.Rollback()
            If cn.State = ConnectionState.Open Then
                cn.Close()
            End If
            mensagem_erro2(Err.Description, Err.GetException.ToString, Err.Number)

        End Try

    End Sub

    Private Sub cmdSenha_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSenha.Click
        If ds.Tables(0).Rows.Count = 0 Then
            Exit Sub
        End If
        If stUsuario.TIPOUSUARIO <> "S" Then
            If stUsuario.CODUSUARIO <> ds.Tables(0).Rows(dbg.CurrentRow.Index).Item("codigo") Then
                mensagem("Você não pode alterar a senha de outro produtor.")
                Exit Sub
            End If
        End If
        frmProdutoresSenha.ShowDialog()

    End Sub

    Private Sub cmdAjuda_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAjuda.Click
        ' The form name tells frmHelp which help topic to show.
        wc_formhelp = Me.Name.ToString
        frmHelp.Show()

    End Sub

    Private Sub cmdAssinatura_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAssinatura.Click
        frmProdutoresLogotipo.ShowDialog()

    End Sub
End Class
