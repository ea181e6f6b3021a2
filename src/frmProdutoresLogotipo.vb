''' <summary>
''' Edits the signature name, the chkasse flag and the two signature images, one for printing and
''' one for email, of the producer at frmProdutores' current grid row. On load, carrega_logos reads
''' that row and mostra_logo turns each stored file name into a status held in a text box. The two
''' browse buttons replace that status with a path picked through busca_arquivo. On save, picked
''' files are copied into the AssinaturaProdutor folder under wc_curdir, the produtores row is
''' updated inside a transaction, and the grid's DataRow is changed to match before the form
''' disposes itself.
''' </summary>
Public Class frmProdutoresLogotipo
    ' Set by carrega_logos and used as the key of the update on save.
    Dim wn_codprodutor As Integer

    Private Sub frmProdutoresLogotipo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        carrega_logos()
    End Sub

    Function carrega_logos()
        Dim wr_rowprod As DataRow
        ' The producer comes from the grid's current row, so frmProdutores must have a row
        ' selected before this form loads; its code is kept in wn_codprodutor for the save.
        wr_rowprod = frmProdutores.ds.Tables(0).Rows(frmProdutores.dbg.CurrentRow.Index)
        wn_codprodutor = wr_rowprod("codigo")

        txtNomeAssi.Text = wr_rowprod("nomeassi").ToString
        ' Val of an empty value is 0, so a blank chkasse leaves the box unchecked.
        chkAsse.Checked = (Val(wr_rowprod("chkasse").ToString) <> 0)

        ' As in frmSeguradorasLogotipo: "OK" means the stored image exists, "" means none, and
        ' anything else is a newly picked path that still has to be copied.
        txtArqI.Text = mostra_logo(wr_rowprod("logoi").ToString, picLogoi, "impressão")
        txtLogoEmail.Text = mostra_logo(wr_rowprod("logoe").ToString, picLogoEmail, "email")

        wr_rowprod = Nothing
        carrega_logos = True
    End Function

    Function mostra_logo(ByVal wc_arquivo As String, ByVal wp_imagem As PictureBox, ByVal wc_uso As String) As String
        ' No stored name means no image: the status is "" and the picture stays empty.
        If wc_arquivo = "" Then Return ""
        Dim wf_logo As String = wc_curdir & "\AssinaturaProdutor\" & wc_arquivo
        If New IO.FileInfo(wf_logo).Exists Then
            wp_imagem.ImageLocation = wf_logo
            Return "OK"
        End If
        ' A stored name whose file is missing is reported and then treated like no image; on save
        ' the "" status keeps the name already in the row rather than clearing it.
        mensagem("A assinatura selecionada para " & wc_uso & " está ausente. " & _
        "Verifique se o arquivo " & wc_arquivo & " esta na pasta PrisaTec\AssinaturaProdutor de seu Servidor.")
        Return ""
    End Function

    Private Sub cmdBuscaLogoI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBuscaLogoI.Click
        ' A cancelled dialog returns "" and leaves the current status and preview unchanged;
        ' otherwise the full path becomes the status, which cmdSalvar reads as a new file to copy.
        Dim wf_arq As String = busca_arquivo()
        If wf_arq = "" Then Exit Sub
        txtArqI.Text = wf_arq
        picLogoi.ImageLocation = wf_arq
    End Sub

    Private Sub cmdLogoEmail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLogoEmail.Click
        Dim wf_arq As String = busca_arquivo()
        If wf_arq = "" Then Exit Sub
        txtLogoEmail.Text = wf_arq
        picLogoEmail.ImageLocation = wf_arq
    End Sub

    Function busca_arquivo() As String
        ofdLogoI.InitialDirectory = "c:\"
        ofdLogoI.Filter = "Imagens|*.BMP;*.JPG;*.GIF;*.bmp;*.jpg;*.gif"
        ' Clearing FileName first makes a cancelled dialog return "" instead of the previous pick,
        ' since the same dialog serves both buttons.
        ofdLogoI.FileName = ""
        ofdLogoI.ShowDialog()
        Return Trim(ofdLogoI.FileName.ToString)
    End Function

    Private Sub cmdVoltar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdVoltar.Click
        ' Style 4 shows Yes and No buttons; only Yes closes the form, and nothing typed is saved.
        If MsgBox("Pode sair sem salvar ?", 4, "Sair") = MsgBoxResult.Yes Then
            Me.Dispose()
        End If
    End Sub

    Private Sub cmdSalvar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSalvar.Click
        Dim wf_logoi As String = ""
        Dim wf_logoe As String = ""
        ' A status other than "OK" or "" can only be a path picked in this session, so these flags
        ' mark the images that must be copied.
        Dim wl_novai As Boolean = (Trim(txtArqI.Text) <> "OK" And Trim(txtArqI.Text) <> "")
        Dim wl_novae As Boolean = (Trim(txtLogoEmail.Text) <> "OK" And Trim(txtLogoEmail.Text) <> "")

        ' Both picked files are checked before any copy or database work, so a vanished file stops
        ' the save with nothing changed.
        If wl_novai AndAlso Not New IO.FileInfo(txtArqI.Text).Exists Then
            mensagem("Arquivo selecionado como assinatura para impressão encontra-se ausente no momento. Verifique se o arquivo está na pasta selecionada.")
            Exit Sub
        End If
        If wl_novae AndAlso Not New IO.FileInfo(txtLogoEmail.Text).Exists Then
            mensagem("Arquivo selecionado como assinatura para email encontra-se ausente no momento. Verifique se o arquivo está na pasta selecionada.")
            Exit Sub
        End If

        Dim wr_rowprod As DataRow = frmProdutores.ds.Tables(0).Rows(frmProdutores.dbg.CurrentRow.Index)
        Dim sql As New OleDb.OleDbCommand("update produtores set nomeassi=@pnomeassi,chkasse=@pchkasse,logoi=@plogoi,logoe=@plogoe where codigo=@pcodigo", cn)
        sql.Parameters.Add("pnomeassi", OleDb.OleDbType.VarChar)
        sql.Parameters.Add("pchkasse", OleDb.OleDbType.Integer)
        sql.Parameters.Add("plogoi", OleDb.OleDbType.VarChar)
        sql.Parameters.Add("plogoe", OleDb.OleDbType.VarChar)
        sql.Parameters.Add("pcodigo", OleDb.OleDbType.Integer)
        sql.Parameters("pnomeassi").Value = Trim(txtNomeAssi.Text)
        sql.Parameters("pchkasse").Value = IIf(chkAsse.Checked, 1, 0)
        sql.Parameters("pcodigo").Value = wn_codprodutor
        Dim iTran As OleDb.OleDbTransaction = Nothing

        Try
            ' The files are named after the producer code, as the insurer logos are, e.g.
            ' "00003i.jpg"; the copy comes before the update, so the database never names a file
            ' that is not in the folder.
            If wl_novai Then
                ' Mid from Len-2 for 3 characters keeps the last three characters of the path,
                ' e.g. "D:\img\ass.gif" gives "gif".
                wf_logoi = strzeron(wn_codprodutor, 5) & "i." & Mid(txtArqI.Text, Len(txtArqI.Text) - 2, 3)
                IO.File.Copy(txtArqI.Text, wc_curdir & "\AssinaturaProdutor\" & wf_logoi, True)
            Else
                ' An unchanged image keeps the file name already stored in the row.
                wf_logoi = wr_rowprod("logoi").ToString
            End If
            If wl_novae Then
                wf_logoe = strzeron(wn_codprodutor, 5) & "e." & Mid(txtLogoEmail.Text, Len(txtLogoEmail.Text) - 2, 3)
                IO.File.Copy(txtLogoEmail.Text, wc_curdir & "\AssinaturaProdutor\" & wf_logoe, True)
            Else
                wf_logoe = wr_rowprod("logoe").ToString
            End If
            sql.Parameters("plogoi").Value = wf_logoi
            sql.Parameters("plogoe").Value = wf_logoe

            cn.Open()
            iTran = cn.BeginTransaction()
            sql.Transaction = iTran
            sql.ExecuteNonQuery()
            iTran.Commit()
            cn.Close()
        Catch ex As Exception
            ' A failed copy lands here before the connection is opened, with iTran still Nothing,
            ' so the rollback and the close are each guarded.
            If iTran IsNot Nothing Then iTran.Rollback()
            If cn.State = ConnectionState.Open Then cn.Close()
            mensagem_erro2(Err.Description, Err.GetException.ToString, Err.Number)
            Exit Sub
        End Try

        ' The list's row follows the saved values without a reload, as in frmSeguradorasLogotipo.
        wr_rowprod("nomeassi") = Trim(txtNomeAssi.Text)
        wr_rowprod("chkasse") = IIf(chkAsse.Checked, 1, 0)
        wr_rowprod("logoi") = wf_logoi
        wr_rowprod("logoe") = wf_logoe
        Me.Dispose()
    End Sub

    Private Sub cmdAjuda_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAjuda.Click
        wc_formhelp = Me.Name.ToString
        frmHelp.Show()
    End Sub
End Class
