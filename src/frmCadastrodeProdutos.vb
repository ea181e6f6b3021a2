' Lists the products of the current line of business (stRamo) together with their insurer, and
' lets the user add, edit, delete, configure and clear a product's parameters. carrega_grid fills
' the shared DataSet ds and copies its rows into dbg one by one, so grid row N always matches
' ds.Tables(0).Rows(N); the button handlers rely on that to turn dbg.CurrentRow.Index into a
' product code. Child dialogs are driven through the globals wc_auxoperacao and wl_confirma: a
' handler sets the operation letter, clears the flag, shows the dialog modally and reloads only if
' the flag comes back True. The shared connection cn is opened and closed around each database
' step.
Imports System.Data.OleDb

Public Class frmCadastrodeProdutos

    ''' <summary>
    ''' Holds the result of the last carrega_grid query; the handlers read ds.Tables(0), so the grid
    ''' must have been loaded once before any button is used.
    ''' </summary>
    Public ds As New DataSet

    Private Sub frmCadastrodeProdutos_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Runs first so ds.Tables(0) exists before any handler indexes it.
        carrega_grid()
        trava_grid(dbg)
        dbg.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        lblRamo.Text = stRamo.DESCRICAO
    End Sub

    Function carrega_grid() 'carrega grid 
        Dim cm As New OleDbCommand
        ' Only active insurers (situacao 'A') and ramos not flagged saude 'S' are listed, ordered
        ' by the insurer's ordem; the column aliases are the names the handlers read back from ds.
        cm.CommandText = "select seguradoras.descricao as descricao_seg,produto.descricao as descricao_pro," & _
                         "seguradoras.codigo as codigo_seg,produto.codigo as codigo_pro,ramos.codigo as codigo_ram,produto.padrao as padrao_pro" & _
                         ",produto.tipoparcela,seguradoras.metodo,produto.exibirnomeproduto from (seguradoras inner join produto" & _
                         " on seguradoras.codigo=produto.seguradora) inner join ramos on produto.ramo=ramos.codigo" & _
                         " where produto.ramo=@pramo and seguradoras.situacao='A' and ramos.saude<>'S'" & _
                         " order by seguradoras.ordem"
        cm.Parameters.Add("pramo", OleDbType.Integer)
        cm.Parameters("pramo").Value = stRamo.CODIGO
        cm.Connection = cn

        ' Reused for every grid row with a new product code; it only tests whether any prod_juros
        ' row exists for the product.
        Dim cm_01 As New OleDbCommand
        cm_01.Connection = cn
        cm_01.CommandText = "select top 1 produto from prod_juros where produto=@pcodproduto"
        cm_01.Parameters.Add("pcodproduto", OleDbType.Integer)

        ' Empties the existing rows so a reload does not append duplicates to the table.
        ds.Clear()
        Dim dr As OleDbDataReader = Nothing
        Dim da As New OleDbDataAdapter(cm)

        ' The connection is opened before Fill so it stays open for the per-row reader queries;
        ' the adapter leaves an already open connection open.
        cn.Open()
        Try

            da.Fill(ds)

            Dim rowEscolhas As DataRow

            ' One grid row is added per data row, in the same order, which keeps grid indexes
            ' aligned with ds row indexes.
            dbg.Rows.Clear()
            For A As Integer = 0 To ds.Tables(0).Rows.Count - 1
                dbg.Rows.Add()
                rowEscolhas = ds.Tables(0).Rows(A)

                dbg.Item("SEGURADORA", A).Value = rowEscolhas.Item("descricao_seg")
                dbg.Item("PRODUTO", A).Value = rowEscolhas.Item("descricao_pro")
                cm_01.Parameters("pcodproduto").Value = rowEscolhas.Item("codigo_pro")
                ' A value of 1 shows "SIM"; any other value shows "NÃO".
                If rowEscolhas.Item("exibirnomeproduto") = 1 Then dbg.Item("EXIBIRNOMEPRODUTO", A).Value = "SIM" Else dbg.Item("EXIBIRNOMEPRODUTO", A).Value = "NÃO"
                ' The reader is closed at the end of each pass because the same connection cannot
                ' run the next ExecuteReader while one is still open.
                dr = cm_01.ExecuteReader
                If dr.Read Then
                    dbg.Item("PARAMETRIZADO", A).Value = "SIM"
                Else
                    dbg.Item("PARAMETRIZADO", A).Value = "-"
                End If
                dr.Close()

                rowEscolhas = Nothing
            Next
        Finally
            ' Runs even if a query throws, so the reader and connection are not left open; the
            ' exception still reaches the caller.
            If dr IsNot Nothing AndAlso Not dr.IsClosed Then dr.Close()
            If cn.State = ConnectionState.Open Then cn.Close()
        End Try
        dbg.Select()

        ' Always returns True; no caller uses the value.
        Return True
    End Function

    Private Sub cmdIncluir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdIncluir.Click
        ' The flag is reset before the modal dialog so the grid is reloaded only when the dialog
        ' sets it to True.
        wc_auxoperacao = "I"
        wl_confirma = False
        frmProdutosManutencao.ShowDialog()
        If wl_confirma Then carrega_grid()
    End Sub

    Private Sub cmdAlterar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAlterar.Click
        ' With an empty list there is no current row to edit.
        If ds.Tables(0).Rows.Count = 0 Then Exit Sub
        wc_auxoperacao = "A"
        wl_confirma = False
        frmProdutosManutencao.ShowDialog()
        If wl_confirma Then carrega_grid()
    End Sub

    Private Sub cmdVoltar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdVoltar.Click
        Me.Dispose()
    End Sub

    Private Sub cmdExcluir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExcluir.Click
        If ds.Tables(0).Rows.Count = 0 Then Exit Sub

        ' Works because of the row alignment from carrega_grid: selecting the third grid row reads
        ' ds.Tables(0).Rows(2).
        Dim codigoprod As Integer = ds.Tables(0).Rows(dbg.CurrentRow.Index).Item("codigo_pro")
        ' Products whose padrao column is "S" are refused before any database work.
        If ds.Tables(0).Rows(dbg.CurrentRow.Index).Item("padrao_pro") = "S" Then
            mensagem("Este produto é padrão do sistema e não pode ser excluído.")
            Exit Sub
        End If

        ' When verifica_utilizacao returns True for orccoberturas.codproduto, deletion stops with
        ' the message below.
        If verifica_utilizacao("orccoberturas", "codproduto", codigoprod) Then
            mensagem("Este produto está sendo utilizado em um ou mais orçamentos. Para excluir o produto você primeiramente deverá excluir todos os orçamentos que utilizam este produto.")
            Exit Sub
        End If

        If MsgBox("Será excluído o produto e todas as demais configurações que foram feitas utilizando este produto. Você tem certeza que deseja excluir o produto : " & ds.Tables(0).Rows(dbg.CurrentRow.Index).Item("descricao_pro") & " ?", MsgBoxStyle.YesNo, "Excluir Produto") = MsgBoxResult.No Then Exit Sub

        Dim cm_del_produto As New OleDbCommand
        cm_del_produto.Connection = cn
        cm_del_produto.CommandText = "delete from produto where codigo=@pcodigo"
        cm_del_produto.Parameters.Add("pcodigo", OleDbType.Integer)
        cm_del_produto.Parameters("pcodigo").Value = codigoprod

        Dim cm_del_produto_franquia As New OleDbCommand
        cm_del_produto_franquia.Connection = cn
        cm_del_produto_franquia.CommandText = "delete from prod_franquia where produto=@pcodigo"
        cm_del_produto_franquia.Parameters.Add("pcodigo", OleDbType.Integer)
        cm_del_produto_franquia.Parameters("pcodigo").Value = codigoprod

        Dim cm_del_produto_juros As New OleDbCommand
        cm_del_produto_juros.Connection = cn
        cm_del_produto_juros.CommandText = "delete from prod_juros where produto=@pcodigo"
        cm_del_produto_juros.Parameters.Add("pcodigo", OleDbType.Integer)
        cm_del_produto_juros.Parameters("pcodigo").Value = codigoprod

        ' The three deletes share one transaction, so the product and its prod_franquia and
        ' prod_juros rows are removed together or not at all.
        cn.Open()
        Dim trans As OleDbTransaction
        trans = cn.BeginTransaction
        cm_del_produto.Transaction = trans
        cm_del_produto_franquia.Transaction = trans
        cm_del_produto_juros.Transaction = trans

        Try
            cm_del_produto.ExecuteNonQuery()
            cm_del_produto_franquia.ExecuteNonQuery()
            cm_del_produto_juros.ExecuteNonQuery()
            trans.Commit()
            cn.Close()
            ' The connection is closed first because carrega_grid opens cn itself, and opening an
            ' already open connection throws.
            carrega_grid()
        Catch exc As Exception
            ' After Commit the transaction's Connection becomes Nothing, so this avoids calling
            ' Rollback when only the reload after the commit failed.
            If trans.Connection IsNot Nothing Then trans.Rollback()
            If cn.State = ConnectionState.Open Then cn.Close()
            mensagem_erro2(Err.Description, Err.GetException.ToString, Err.Number)
        End Try
    End Sub

    Private Sub cmdConfigura_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdConfigura.Click
        ' On confirmation only the current row's cell is set to "SIM"; the grid is not reloaded.
        If ds.Tables(0).Rows.Count = 0 Then Exit Sub
        wc_auxoperacao = "A"
        wl_confirma = False
        frmConfiguraProduto.ShowDialog()
        If wl_confirma Then
            dbg.Item("PARAMETRIZADO", dbg.CurrentRow.Index).Value = "SIM"
        End If
    End Sub

    Private Sub cmdLimpar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLimpar.Click
        If ds.Tables(0).Rows.Count = 0 Then Exit Sub

        ' Reads the grid cell filled by carrega_grid rather than querying prod_juros again.
        If dbg.Item("PARAMETRIZADO", dbg.CurrentRow.Index).Value <> "SIM" Then
            mensagem("Este produto não tem parâmetros lançados.")
            Exit Sub
        End If

        Dim datarow As DataRow = ds.Tables(0).Rows(dbg.CurrentRow.Index)
        Dim codigoprod As Integer = datarow.Item("codigo_pro")

        Dim texto As String = "Se você limpar os parâmetros deste produto, não será possível fazer cálculos automatizados para o mesmo. Para configurar o produto novamente, você devera usar o ASSISTENTE DE JUROS."
        texto += vbCr & vbCr

        texto = texto & "Tem certeza que deseja limpar os parâmetros do produto " & _
                 datarow.Item("descricao_seg") & " - " & _
                 datarow.Item("descricao_pro") & " ?"

        datarow = Nothing

        If MsgBox(texto, MsgBoxStyle.YesNo, "Limpar Parâmetros") = MsgBoxResult.No Then Exit Sub
        ' A second confirmation is asked because the parameters cannot be restored from here.
        If MsgBox("Confirma Operação ?", MsgBoxStyle.YesNo, "Limpar Parâmetros") = MsgBoxResult.No Then Exit Sub

        Dim cm_null_produto As New OleDbCommand
        cm_null_produto.Connection = cn
        ' Keeps the product row but zeroes valorca and blanks obs1 and obs2; the two deletes below
        ' then remove its prod_franquia and prod_juros rows in the same transaction.
        cm_null_produto.CommandText = "update produto set valorca=0,obs1='',obs2='' where codigo=@pcodigo"
        cm_null_produto.Parameters.Add("pcodigo", OleDbType.Integer)
        cm_null_produto.Parameters("pcodigo").Value = codigoprod

        Dim cm_del_produto_franquia As New OleDbCommand
        cm_del_produto_franquia.Connection = cn
        cm_del_produto_franquia.CommandText = "delete from prod_franquia where produto=@pcodigo"
        cm_del_produto_franquia.Parameters.Add("pcodigo", OleDbType.Integer)
        cm_del_produto_franquia.Parameters("pcodigo").Value = codigoprod

        Dim cm_del_produto_juros As New OleDbCommand
        cm_del_produto_juros.Connection = cn
        cm_del_produto_juros.CommandText = "delete from prod_juros where produto=@pcodigo"
        cm_del_produto_juros.Parameters.Add("pcodigo", OleDbType.Integer)
        cm_del_produto_juros.Parameters("pcodigo").Value = codigoprod

        cn.Open()
        Dim trans As OleDbTransaction
        trans = cn.BeginTransaction
        cm_null_produto.Transaction = trans
        cm_del_produto_franquia.Transaction = trans
        cm_del_produto_juros.Transaction = trans

        Try
            cm_null_produto.ExecuteNonQuery()
            cm_del_produto_franquia.ExecuteNonQuery()
            cm_del_produto_juros.ExecuteNonQuery()
            trans.Commit()
            cn.Close()
            ' Set directly to "-", which is what carrega_grid would now show since the prod_juros
            ' rows are gone.
            dbg.Item("PARAMETRIZADO", dbg.CurrentRow.Index).Value = "-"
        Catch exc As Exception
            trans.Rollback()
            If cn.State = ConnectionState.Open Then cn.Close()
            mensagem_erro2(Err.Description, Err.GetException.ToString, Err.Number)
        End Try
    End Sub

    Private Sub cmdAjuda_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAjuda.Click
        ' The form's Name is stored in wc_formhelp before the help form is shown non-modally.
        wc_formhelp = Me.Name.ToString
        frmHelp.Show()
    End Sub
End Class
