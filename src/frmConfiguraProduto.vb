''' <summary>
''' Edits one product's settings: its two remark texts, and a deductible text for each coverage of
''' its branch. Load takes the product, insurer and branch from the row selected in
''' frmCadastrodeProdutos. It then reads the remarks and fills the grid with one row per coverage,
''' in the branch's order, looking up any stored deductible for each. Save rewrites the remarks and
''' replaces all of the product's prod_franquia rows in one transaction. This depends on grid row i
''' still matching dsCoberturas row i. On success it sets wl_confirma to True and disposes the form.
''' </summary>
Public Class frmConfiguraProduto

    ''' <summary>
    ''' Set once on load. It keys the remarks read, the update, the delete and every insert.
    ''' </summary>
    Dim wn_codproduto As Integer
    ''' <summary>
    ''' Used only as the seguradora value of each inserted prod_franquia row.
    ''' </summary>
    Dim wn_codseguradora As Integer
    ''' <summary>
    ''' Coverages of the branch in display order. Save maps grid rows back to coverage codes by
    ''' index, so this table and the grid must keep the same rows and order between load and save.
    ''' </summary>
    Dim dsCoberturas As New DataSet

    Private Sub frmConfiguraProduto_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim wn_codramo As Integer
        ' The grid's current row index is used as a row number in frmCadastrodeProdutos.ds. This
        ' needs a current row, and grid rows in the same order as the table rows.
        With frmCadastrodeProdutos.ds.Tables(0).Rows(frmCadastrodeProdutos.dbg.CurrentRow.Index)
            wn_codproduto = .Item("codigo_pro")
            wn_codseguradora = .Item("codigo_seg")
            wn_codramo = .Item("codigo_ram")
            lblProduto.Text = .Item("descricao_seg") & " - " & .Item("descricao_pro")
        End With

        ' What "Limpar Parâmetros" resets: the product's remarks and its default deductible text
        ' per coverage of the branch.
        Dim cmdProduto As New OleDb.OleDbCommand("select obs1,obs2 from produto where codigo=@pcodigo", cn)
        cmdProduto.Parameters.Add("pcodigo", OleDb.OleDbType.Integer)
        cmdProduto.Parameters("pcodigo").Value = wn_codproduto

        Dim cmdCoberturas As New OleDb.OleDbCommand("select codigo,descricao from coberturas where ramo=@pramo order by ordem", cn)
        cmdCoberturas.Parameters.Add("pramo", OleDb.OleDbType.Integer)
        cmdCoberturas.Parameters("pramo").Value = wn_codramo

        Dim cmdFranquia As New OleDb.OleDbCommand("select descrfranquia from prod_franquia where produto=@pproduto and codcobertura=@pcodcobertura", cn)
        cmdFranquia.Parameters.Add("pproduto", OleDb.OleDbType.Integer)
        cmdFranquia.Parameters.Add("pcodcobertura", OleDb.OleDbType.Integer)
        ' pcodcobertura is left unset here and is filled per coverage inside the loop.
        cmdFranquia.Parameters("pproduto").Value = wn_codproduto

        ' Clearing keeps a reload from appending a second copy of the coverages.
        dsCoberturas.Clear()
        Dim da As New OleDb.OleDbDataAdapter(cmdCoberturas)
        cn.Open()
        ' This reader is closed before Fill and the deductible readers run, because an OleDb
        ' connection allows only one open data reader at a time.
        Dim dr As OleDb.OleDbDataReader = cmdProduto.ExecuteReader
        If dr.Read Then
            txtObs1.Text = dr("obs1").ToString
            txtObs2.Text = dr("obs2").ToString
        End If
        dr.Close()
        da.Fill(dsCoberturas)
        dbg.Rows.Clear()
        For i As Integer = 0 To dsCoberturas.Tables(0).Rows.Count - 1
            dbg.Rows.Add()
            dbg("COBERTURA", i).Value = dsCoberturas.Tables(0).Rows(i).Item("descricao")
            cmdFranquia.Parameters("pcodcobertura").Value = dsCoberturas.Tables(0).Rows(i).Item("codigo")
            dr = cmdFranquia.ExecuteReader
            ' Only the first stored text per coverage is shown. A coverage with none keeps an
            ' empty cell, and ToString turns a NULL into "".
            If dr.Read Then dbg("FRANQUIA", i).Value = dr(0).ToString
            dr.Close()
        Next
        cn.Close()
        ' Only the deductible column stays editable.
        dbg.Columns("COBERTURA").ReadOnly = True
    End Sub

    Private Sub cmdSalvar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSalvar.Click
        ' EndEdit commits the cell still being typed in, so the loop below reads its new value.
        dbg.EndEdit()

        Dim cmdProduto As New OleDb.OleDbCommand("update produto set obs1=@pobs1,obs2=@pobs2 where codigo=@pcodigo", cn)
        cmdProduto.Parameters.Add("pobs1", OleDb.OleDbType.VarChar)
        cmdProduto.Parameters.Add("pobs2", OleDb.OleDbType.VarChar)
        cmdProduto.Parameters.Add("pcodigo", OleDb.OleDbType.Integer)
        cmdProduto.Parameters("pobs1").Value = Trim(txtObs1.Text)
        cmdProduto.Parameters("pobs2").Value = Trim(txtObs2.Text)
        cmdProduto.Parameters("pcodigo").Value = wn_codproduto

        ' Deleting every row and then reinserting the non-blank ones drops deductibles the user
        ' cleared and leaves no duplicates.
        Dim cmdDeleta As New OleDb.OleDbCommand("delete from prod_franquia where produto=@pproduto", cn)
        cmdDeleta.Parameters.Add("pproduto", OleDb.OleDbType.Integer)
        cmdDeleta.Parameters("pproduto").Value = wn_codproduto

        Dim cmdInsere As New OleDb.OleDbCommand("insert into prod_franquia (produto,codcobertura,seguradora,descrfranquia) values (@pproduto,@pcodcobertura,@pseguradora,@pdescrfranquia)", cn)
        cmdInsere.Parameters.Add("pproduto", OleDb.OleDbType.Integer)
        cmdInsere.Parameters.Add("pcodcobertura", OleDb.OleDbType.Integer)
        cmdInsere.Parameters.Add("pseguradora", OleDb.OleDbType.Integer)
        cmdInsere.Parameters.Add("pdescrfranquia", OleDb.OleDbType.VarChar)
        cmdInsere.Parameters("pproduto").Value = wn_codproduto
        cmdInsere.Parameters("pseguradora").Value = wn_codseguradora

        cn.Open()
        ' All three commands share this transaction, so a failure in any insert also undoes the
        ' remarks update and the delete.
        Dim iTran As OleDb.OleDbTransaction = cn.BeginTransaction()
        cmdProduto.Transaction = iTran
        cmdDeleta.Transaction = iTran
        cmdInsere.Transaction = iTran
        Try
            cmdProduto.ExecuteNonQuery()
            cmdDeleta.ExecuteNonQuery()
            ' Grid row i is coverage row i of dsCoberturas; blank texts keep no row.
            For i As Integer = 0 To dsCoberturas.Tables(0).Rows.Count - 1
                ' Concatenating "" turns an empty cell's Nothing into text. A cell holding only
                ' spaces trims to "" and is skipped.
                If Trim(dbg("FRANQUIA", i).Value & "") <> "" Then
                    cmdInsere.Parameters("pcodcobertura").Value = dsCoberturas.Tables(0).Rows(i).Item("codigo")
                    cmdInsere.Parameters("pdescrfranquia").Value = Trim(dbg("FRANQUIA", i).Value)
                    cmdInsere.ExecuteNonQuery()
                End If
            Next
            iTran.Commit()
            cn.Close()
            ' Tells the caller that the save went through.
            wl_confirma = True
            Me.Dispose()
        Catch ex As Exception
            iTran.Rollback()
            If cn.State = ConnectionState.Open Then cn.Close()
            mensagem_erro2(Err.Description, Err.GetException.ToString, Err.Number)
        End Try
    End Sub

    Private Sub cmdVoltar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdVoltar.Click
        ' Any answer other than Yes keeps the form open with its edits.
        If MsgBox("Pode sair sem salvar ?", vbYesNo, "Sair") = MsgBoxResult.Yes Then
            Me.Dispose()
        End If
    End Sub

    Private Sub cmdAjuda_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAjuda.Click
        wc_formhelp = Me.Name.ToString
        frmHelp.Show()
    End Sub
End Class
