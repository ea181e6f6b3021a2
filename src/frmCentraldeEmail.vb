' Lets the user send a quote as an HTML email or save it as an HTML file, and logs each attempt in
' the historicoarq table. On load, carrega_combos reads the color schemes, the single parameters
' row, the quote's stored color, recipient and message, and the producer's contact over one opened
' connection, then carrega_preview paints a sample of the chosen scheme. cmdEnviar_Click validates
' the input and builds the HTML through inclui_dados and monta_htm. It then either configures the
' public mail and smtp fields before showing frmEnvioEmail, or writes the HTML to disk.
' libera_anexos releases the attachments and views that the reused MailMessage holds between
' sends.
Imports System.Net.Mail
Imports System.IO

Public Class frmCentraldeEmail
    ''' <summary>
    ''' Color schemes loaded in carrega_combos. cmbCor is filled from these rows in the same order,
    ''' so a combo index is also a row index here.
    ''' </summary>
    Public dsCores As New DataSet
    ''' <summary>
    ''' Color code stored on the quote, or the default from the parameters row when the quote's
    ''' value is 0. Load uses it to position cmbCor.
    ''' </summary>
    Dim wn_corpadrao As Integer
    ''' <summary>
    ''' Filled by inclui_dados before each send. The send step then reads the image paths from its
    ''' Corretora, assinatura and logo tables.
    ''' </summary>
    Dim ds As New dsDados
    ''' <summary>
    ''' Parameters table. Only row 0 is ever read, so the table must hold at least one row for the
    ''' form to load or send.
    ''' </summary>
    Dim dsCorretora As New DataSet
    ''' <summary>
    ''' One message object is reused for every send from this form, which is why cmdEnviar_Click
    ''' empties all of its collections before building a new message.
    ''' </summary>
    Public mail As New MailMessage
    Public smtp As New SmtpClient

    Private Sub frmCentraldeEmail_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        carrega_combos()
        ' carrega_combos must run first: it fills dsCores and sets wn_corpadrao, and it leaves the
        ' combo at index 0 until this line moves it to the default color.
        cmbCor.SelectedIndex = posiciona_combo_dataset(dsCores, "", "codigo", wn_corpadrao)

        Dim finfo As FileInfo
        ' The quote shown is the row of DsRelatorio.orcamentos at the current row of the main
        ' grid. carrega_combos uses the same lookup to find the producer.
        With frmPrincipal.DsRelatorio.orcamentos.Rows(wn_linhadev(frmPrincipal.GridView1))
            lblCodOrc.Text = "Orçamento: " & wn_codorc & " - " & formatdate(.Item("data"))
            lblRamo.Text = .Item("ramo")
            lblCliente.Text = .Item("cliente")
        End With

        txtRef.Text = "ORÇAMENTO DE SEGURO " & lblRamo.Text
        txtCopia.Clear()

        optEnvio1.Checked = True

        ' In demo mode the sender address is fixed and not editable, and the provider is picked
        ' from the demo options instead of the delivery panel.
        If wl_demo Then
            optProvedor1.Checked = True
            fraProvedorDemo.Visible = True
            pnlForma.Visible = False

            txtDe.Text = "demo@mailhost.example"
            txtDe.Enabled = False
        Else
            fraProvedorDemo.Visible = False
            pnlForma.Visible = True
            txtDe.Enabled = True
        End If

        dbg.Rows.Clear()
        ' The default attachment from the parameters row is preloaded only when the file exists,
        ' so a stale path does not later fail the existence check in cmdEnviar_Click.
        If Trim(dsCorretora.Tables(0).Rows(0).Item("eanexo")) <> "" Then
            finfo = New FileInfo(Trim(dsCorretora.Tables(0).Rows(0).Item("eanexo")))
            If finfo.Exists Then
                dbg.Rows.Add()
                dbg.Item("ANEXO", 0).Value = Trim(dsCorretora.Tables(0).Rows(0).Item("eanexo"))
            End If
        End If
    End Sub
   
    ''' <summary>
    ''' Prepares every command first and then opens cn only once for all reads. The form fields and
    ''' check boxes are filled from the results, and the Function returns True as an Object.
    ''' </summary>
    Function carrega_combos()
        Dim sql As New OleDb.OleDbCommand
        sql.CommandText = "select * from cores order by descricao"
        sql.Connection = cn
        cmbCor.Items.Clear()
        Dim adp As New OleDb.OleDbDataAdapter(sql)

        Dim sqlOrc As New OleDb.OleDbCommand
        sqlOrc.Connection = cn
        sqlOrc.CommandText = "select coremail,email,txtinicioemail from orcamento where codorc=@pcodorc"
        sqlOrc.Parameters.Add("pcodorc", OleDb.OleDbType.Integer)
        sqlOrc.Parameters("pcodorc").Value = wn_codorc

        Dim sqlParam As New OleDb.OleDbCommand
        sqlParam.Connection = cn
        sqlParam.CommandText = "select * from parametros"
        Dim adpParam As New OleDb.OleDbDataAdapter(sqlParam)

        Dim sqlContato As New OleDb.OleDbCommand
        sqlContato.Connection = cn
        sqlContato.CommandText = "select email,copiaemail,chkasse from produtores where codigo=@pcodigo"
        sqlContato.Parameters.Add("pcodigo", OleDb.OleDbType.Integer)
        With frmPrincipal.DsRelatorio.orcamentos.Rows(wn_linhadev(frmPrincipal.GridView1))
            sqlContato.Parameters("pcodigo").Value = .Item("codprodutor")
        End With

        Dim dr As OleDb.OleDbDataReader
        Dim wn_i As Integer

        dsCores.Clear()
        dsCorretora.Clear()
        cn.Open()
        adp.Fill(dsCores)
        adpParam.Fill(dsCorretora)
        ' The flags are stored as numbers: 0 clears the check box and any other value sets it.
        If dsCorretora.Tables(0).Rows(0).Item("chklogosege") = 0 Then
            chkLogo.Checked = False
        Else
            chkLogo.Checked = True
        End If
        If dsCorretora.Tables(0).Rows(0).Item("chkconfirmaemail") = 0 Then
            chkConfirmacao.Checked = False
        Else
            chkConfirmacao.Checked = True
        End If
        If dsCorretora.Tables(0).Rows(0).Item("chkgridemail") = 0 Then
            chkGrid.Checked = False
        Else
            chkGrid.Checked = True
        End If
        ' Standard copy list from the parameters row. The producer's copy address is appended with
        ' ";" so email_separado can split them later, e.g. "a@x;b@y" plus "c@z" gives
        ' "a@x;b@y;c@z".
        lblCopiaPadronizada.Text = Trim(dsCorretora.Tables(0).Rows(0).Item("ecopia"))

        dr = sqlOrc.ExecuteReader
        ' Read is not checked, so the quote row must exist. A stored color of 0 means none was
        ' chosen, and the parameters default is used instead.
        dr.Read()
        wn_corpadrao = dr.GetInt32(0)
        If wn_corpadrao = 0 Then
            wn_corpadrao = dsCorretora.Tables(0).Rows(0).Item("corpadraoemail")
        End If
        ' ToString turns a database null into an empty string. Column 2 needs an explicit IsDBNull
        ' test because GetString would throw on null.
        txtPara.Text = Trim(dr.GetValue(1).ToString)
        If IsDBNull(dr.GetValue(2)) Then
            txtMensagem.Text = ""
        Else
            txtMensagem.Text = Trim(dr.GetString(2))
        End If
        dr.Close()
        dr = sqlContato.ExecuteReader
        dr.Read()
        ' The sender is the producer's email, or the parameters email when that is blank. This is
        ' skipped in demo mode, where Load sets a fixed sender.
        If Not wl_demo Then
            If Trim(dr.GetValue(0).ToString) = "" Then
                txtDe.Text = dsCorretora.Tables(0).Rows(0).Item("email")
            Else
                txtDe.Text = dr.GetValue(0).ToString
            End If
        End If
        If Not IsDBNull(dr.GetValue(1)) Then
            If dr.GetString(1) <> "" Then
                If lblCopiaPadronizada.Text <> "" Then
                    lblCopiaPadronizada.Text = lblCopiaPadronizada.Text & ";" & dr.GetString(1)
                Else
                    lblCopiaPadronizada.Text = dr.GetString(1)
                End If
            End If
        End If
        ' A chkasse value of 0 leaves the signature off, and any other value turns it on.
        If dr.GetValue(2) = 0 Then
            chkAssinatura.Checked = False
        Else
            chkAssinatura.Checked = True
        End If
        dr.Close()
        cn.Close()

        ' Rows are added in dsCores order, which keeps the combo index equal to the dsCores row
        ' index that carrega_preview relies on.
        cmbCor.Items.Clear()

        For wn_i = 0 To dsCores.Tables(0).Rows.Count - 1
            cmbCor.Items.Add(dsCores.Tables(0).Rows(wn_i).Item("descricao"))
        Next

        ' Changing SelectedIndex raises cmbCor_SelectedIndexChanged_1. The explicit call below
        ' still repaints when the index was already 0.
        cmbCor.SelectedIndex = 0
        carrega_preview()
        Return True

    End Function

    ''' <summary>
    ''' Returns False without painting when no schemes are loaded, because indexing dsCores with
    ''' SelectedIndex -1 would fail. When the grid box is unchecked, the line and column panels are
    ''' painted white so the grid disappears from the sample.
    ''' </summary>
    Function carrega_preview()
        If cmbCor.Items.Count = 0 Then
            Return False
        End If
        ' Color names stored as text in the scheme row are converted with Color.FromName for the
        ' borders, title and description areas.
        With dsCores.Tables(0).Rows(cmbCor.SelectedIndex)
            If chkGrid.Checked = True Then
                pnlLinha1.BackColor = Color.FromName(.Item("borda"))
                pnlLinha2.BackColor = Color.FromName(.Item("borda"))
                pnlLinha3.BackColor = Color.FromName(.Item("borda"))
                pnlColuna1.BackColor = Color.FromName(.Item("borda"))
                pnlColuna2.BackColor = Color.FromName(.Item("borda"))
            Else
                pnlLinha1.BackColor = Color.FromName("White")
                pnlLinha2.BackColor = Color.FromName("White")
                pnlLinha3.BackColor = Color.FromName("White")
                pnlColuna1.BackColor = Color.FromName("White")
                pnlColuna2.BackColor = Color.FromName("White")
            End If
            lblTit.ForeColor = Color.FromName(.Item("letratit"))
            lblDes.ForeColor = Color.FromName(.Item("letrades"))
            pnlTit.BackColor = Color.FromName(.Item("fundotit"))
            pnlDes.BackColor = Color.FromName(.Item("fundodes"))
        End With
        Return True
    End Function

    Private Sub cmbCor_SelectedIndexChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbCor.SelectedIndexChanged
        carrega_preview()
    End Sub

    Private Sub cmdCancela_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancela.Click
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Order: reset the message, validate the input, build the HTML, prepare the history row, then
    ''' deliver by email or to file. Any failed check exits before anything is sent or logged.
    ''' </summary>
    Private Sub cmdEnviar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEnviar.Click
        Dim finfo As FileInfo
        Dim sqlHistorico As OleDb.OleDbCommand
        Dim dsEmail As New DataSet
        Dim strAttachment As String
        ' libera_anexos runs before the collections are emptied, so the previous send's attachment
        ' files and views are disposed rather than just dropped.
        mail.To.Clear()
        mail.CC.Clear()
        mail.Bcc.Clear()
        mail.Headers.Clear()
        libera_anexos()
        mail.AlternateViews.Clear()
        mail.Attachments.Clear()

        ' Address and subject checks apply only to email delivery. Saving to file needs none of
        ' them.
        If optEnvio1.Checked Then
            If txtDe.Text = "" Then
                mensagem("Digite o endereço do remetente da mensagem antes de enviá-la.")
                Exit Sub
            End If
            If txtPara.Text = "" Then
                mensagem("Digite o endereço do destinatário da mensagem antes de enviá-la.")
                Exit Sub
            End If
            If txtRef.Text = "" Then
                mensagem("Digite o assunto da mensagem antes de enviá-la.")
                Exit Sub
            End If
        End If

        With dsCorretora.Tables(0).Rows(0)
            If Not wl_demo Then
                ' A username and password are required unless esmtp holds "101", "102" or "103".
                ' LCase is applied to the stored value before comparing.
                If LCase(.Item("esmtp")) <> "101" And LCase(.Item("esmtp")) <> "102" And LCase(.Item("esmtp")) <> "103" Then
                    If .Item("eusername") = "" Then
                        mensagem("O Usuário de sua conta de email não foi cadastrado. Entre na opção PREFERÊNCIAS / SERVIDOR DE EMAIL e cadastre o Usuário")
                        Exit Sub
                    ElseIf .Item("epassword") = "" Then
                        mensagem("A Senha de usuário da conta de Email não foi cadastrada. Entre na opção PREFERÊNCIAS / SERVIDOR DE EMAIL e cadastre a Senha")
                        Exit Sub
                    End If
                End If
            End If
        End With
        ' Every attachment in the grid must exist on disk. One missing file stops the send and
        ' names the path.
        For wn_i = 0 To dbg.Rows.Count - 1
            finfo = New FileInfo(Trim(dbg.Item("ANEXO", wn_i).Value))
            If Not finfo.Exists Then
                mensagem("O arquivo anexo " & Trim(dbg.Item("ANEXO", wn_i).Value) & " não está presente no local indicado. Verifique seus anexos e tente novamente.")
                Exit Sub
            End If
        Next

        ' inclui_dados runs with "E", then ds and dsCorretora are passed to monta_htm. The image
        ' paths used below come from ds.
        inclui_dados("E", ds, dsCorretora)

        monta_htm(ds, dsCorretora)
        Replace(htm, "'", """")

        ' The history row is prepared once, and its ptipo is set later according to the outcome.
        ' Both branches execute it.
        sqlHistorico = New OleDb.OleDbCommand
        sqlHistorico.Connection = cn
        sqlHistorico.CommandText = "insert into historicoarq (codorc,data,hora,tipo,destinatario,copia) values (@pcodorc,@pdata,@phora,@ptipo,@pdestinatario,@pcopia)"
        sqlHistorico.Parameters.Add("pcodorc", OleDb.OleDbType.Integer)
        sqlHistorico.Parameters.Add("pdata", OleDb.OleDbType.Date)
        sqlHistorico.Parameters.Add("phora", OleDb.OleDbType.VarChar)
        sqlHistorico.Parameters.Add("ptipo", OleDb.OleDbType.Integer)
        sqlHistorico.Parameters.Add("pdestinatario", OleDb.OleDbType.VarChar)
        sqlHistorico.Parameters.Add("pcopia", OleDb.OleDbType.VarChar)

        sqlHistorico.Parameters("pcodorc").Value = wn_codorc
        sqlHistorico.Parameters("pdata").Value = Today
        sqlHistorico.Parameters("phora").Value = hora_atual()
        ' Mid keeps at most 50 characters, so a 70-character recipient list is logged as its first
        ' 50.
        sqlHistorico.Parameters("pdestinatario").Value = Mid(Trim(txtPara.Text), 1, 50)
        sqlHistorico.Parameters("pcopia").Value = Mid(Trim(txtCopia.Text), 1, 50)

        ' Select Case True runs the first branch whose option is checked. If neither option is
        ' checked, nothing is sent or logged.
        Select Case True
            Case optEnvio1.Checked
                Try
                    ' The MailAddress constructor throws on a malformed address. That is turned
                    ' into a message and the handler exits.
                    mail.From = New MailAddress(txtDe.Text)
                Catch ex As Exception
                    mensagem("Email do remetente " & txtDe.Text & " inválido.")
                    Exit Sub
                End Try
                dsEmail.Clear()
                ' Addresses are added one by one so an error message names the exact address that
                ' failed. Entries added before a failure stay until the next send clears them.
                dsEmail = email_separado(txtPara.Text)
                For wn_i = 0 To dsEmail.Tables(0).Rows.Count - 1
                    Try
                        mail.To.Add(dsEmail.Tables(0).Rows(wn_i).Item("email"))
                    Catch ex As Exception
                        mensagem("Email do destinatário " & dsEmail.Tables(0).Rows(wn_i).Item("email") & " inválido.")
                        Exit Sub
                    End Try
                Next
                If txtCopia.Text <> "" Then
                    dsEmail.Clear()
                    dsEmail = email_separado(txtCopia.Text)
                    For wn_i = 0 To dsEmail.Tables(0).Rows.Count - 1
                        Try
                            mail.CC.Add(dsEmail.Tables(0).Rows(wn_i).Item("email"))
                        Catch ex As Exception
                            mensagem("Email para cópia " & dsEmail.Tables(0).Rows(wn_i).Item("email") & " inválido.")
                            Exit Sub
                        End Try
                    Next
                End If
                ' The standard copy list from the label also goes to CC, alongside whatever the
                ' user typed in txtCopia.
                If lblCopiaPadronizada.Text <> "" Then
                    dsEmail.Clear()
                    dsEmail = email_separado(lblCopiaPadronizada.Text)
                    For wn_i = 0 To dsEmail.Tables(0).Rows.Count - 1
                        Try
                            mail.CC.Add(dsEmail.Tables(0).Rows(wn_i).Item("email"))
                        Catch ex As Exception
                            mensagem("Email para cópia padronizada " & dsEmail.Tables(0).Rows(wn_i).Item("email") & " inválido.")
                            Exit Sub
                        End Try
                    Next
                End If
                ' Adds the Disposition-Notification-To header with the sender's address, which
                ' asks the receiving client to send a read notification.
                If chkConfirmacao.Checked Then
                    mail.Headers.Add("Disposition-Notification-To", txtDe.Text)
                End If
                mail.Subject = txtRef.Text

                '   ======  Montando o email em HTML e anexando Imagens ========

                Dim alternateView As AlternateView = AlternateView.CreateAlternateViewFromString(VariaveisPublicas.htm, Nothing, System.Net.Mime.MediaTypeNames.Text.Html)
                ' Each image is embedded with a ContentId. For an image to show inline, the HTML
                ' must reference that id with a cid: link.
                If ds.Tables("Corretora").Rows(0).Item("logo").ToString <> "" Then
                    Dim imageResource As LinkedResource = New LinkedResource(ds.Tables("Corretora").Rows(0).Item("logo").ToString)
                    imageResource.ContentId = "logoseguro"
                    alternateView.LinkedResources.Add(imageResource)
                End If
                ' Only the signature logo is wrapped in Try, so a bad signature image is silently
                ' left out. A bad broker logo or column logo throws out of the handler.
                If ds.Tables("assinatura").Rows.Count <> 0 Then
                    If ds.Tables("assinatura").Rows(0).Item("logo").ToString <> "" Then
                        Try
                            Dim imageResource2 As LinkedResource = New LinkedResource(ds.Tables("assinatura").Rows(0).Item("logo").ToString)
                            imageResource2.ContentId = "logoassina"
                            alternateView.LinkedResources.Add(imageResource2)
                        Catch ex As Exception

                        End Try
                    End If
                End If

                ' Row 0 of the logo table holds up to six image paths, col1 to col6, which are
                ' embedded as logo1 to logo6. Empty columns are skipped.
                If ds.Tables("logo").Rows.Count <> 0 Then
                    If ds.Tables("logo").Rows(0).Item("col1").ToString <> "" Then
                        Dim imageResource3 As LinkedResource = New LinkedResource(ds.Tables("logo").Rows(0).Item("col1").ToString)
                        imageResource3.ContentId = "logo1"
                        alternateView.LinkedResources.Add(imageResource3)
                    End If
                    If ds.Tables("logo").Rows(0).Item("col2").ToString <> "" Then
                        Dim imageResource4 As LinkedResource = New LinkedResource(ds.Tables("logo").Rows(0).Item("col2").ToString)
                        imageResource4.ContentId = "logo2"
                        alternateView.LinkedResources.Add(imageResource4)
                    End If
                    If ds.Tables("logo").Rows(0).Item("col3").ToString <> "" Then
                        Dim imageResource5 As LinkedResource = New LinkedResource(ds.Tables("logo").Rows(0).Item("col3").ToString)
                        imageResource5.ContentId = "logo3"
                        alternateView.LinkedResources.Add(imageResource5)
                    End If
                    If ds.Tables("logo").Rows(0).Item("col4").ToString <> "" Then
                        Dim imageResource6 As LinkedResource = New LinkedResource(ds.Tables("logo").Rows(0).Item("col4").ToString)
                        imageResource6.ContentId = "logo4"
                        alternateView.LinkedResources.Add(imageResource6)
                    End If
                    If ds.Tables("logo").Rows(0).Item("col5").ToString <> "" Then
                        Dim imageResource7 As LinkedResource = New LinkedResource(ds.Tables("logo").Rows(0).Item("col5").ToString)
                        imageResource7.ContentId = "logo5"
                        alternateView.LinkedResources.Add(imageResource7)
                    End If
                    If ds.Tables("logo").Rows(0).Item("col6").ToString <> "" Then
                        Dim imageResource8 As LinkedResource = New LinkedResource(ds.Tables("logo").Rows(0).Item("col6").ToString)
                        imageResource8.ContentId = "logo6"
                        alternateView.LinkedResources.Add(imageResource8)
                    End If
                End If
                mail.AlternateViews.Add(alternateView)

                ' Demo mode uses the chosen provider option. Otherwise esmtp "101" and "102"
                ' select built-in server settings, and any other value is used as the host name,
                ' together with the stored username, password and port.
                If wl_demo Then
                    Select Case True
                        Case optProvedor1.Checked
                            smtp.Host = "smtp.mailhost.example"
                            smtp.Credentials = New Net.NetworkCredential("demo@mailhost.example", My.Settings.SenhaProvedor1)
                            smtp.Port = 587
                            smtp.EnableSsl = False
                        Case optProvedor3.Checked
                            smtp.Host = "smtp.gmail.com"
                            smtp.Credentials = New Net.NetworkCredential("envio.demo@mail.example", My.Settings.SenhaProvedor2)
                            smtp.Port = 587
                            smtp.EnableSsl = True
                    End Select
                Else
                    With dsCorretora.Tables(0).Rows(0)
                        Select Case LCase(.Item("esmtp"))
                            Case "101"
                                smtp.Host = "smtp.mailhost.example"
                                smtp.Credentials = New Net.NetworkCredential("demo@mailhost.example", My.Settings.SenhaProvedor1)
                                smtp.Port = 587
                                smtp.EnableSsl = False
                            Case "102"
                                smtp.Host = "smtp.gmail.com"
                                smtp.Credentials = New Net.NetworkCredential("envio.demo@mail.example", My.Settings.SenhaProvedor2)
                                smtp.Port = 587
                                smtp.EnableSsl = True
                            Case Else
                                smtp.Host = dsCorretora.Tables(0).Rows(0).Item("esmtp")
                                smtp.Credentials = New Net.NetworkCredential(CStr(.Item("eusername")), CStr(.Item("epassword")))
                                smtp.Port = dsCorretora.Tables(0).Rows(0).Item("porta")
                                ' An ssl value of 0 disables SSL, and any other value enables it.
                                smtp.EnableSsl = IIf(dsCorretora.Tables(0).Rows(0).Item("ssl") = 0, False, True)
                        End Select
                    End With
                End If

                ' wl_confirma is reset before the dialog and read after it closes. True logs ptipo
                ' 3 and closes this form. False logs 4 and keeps the form open so the user can
                ' retry.
                wl_confirma = False
                If dbg.Rows.Count <> 0 Then
                    ' 600000 ms is ten minutes, applied only when attachments exist. Because smtp
                    ' is a reused field, a later send without attachments keeps whatever timeout
                    ' it already holds.
                    smtp.Timeout = 600000
                End If
                Dim complete_filename As Attachment = Nothing
                For wn_i = 0 To dbg.Rows.Count - 1
                    strAttachment = dbg.Item("ANEXO", wn_i).Value
                    ' Each Attachment keeps its file open. libera_anexos after the dialog disposes
                    ' them so the files are released whether or not the send succeeded.
                    complete_filename = New Attachment(strAttachment)
                    mail.Attachments.Add(complete_filename)
                Next
                frmEnvioEmail.ShowDialog()
                libera_anexos()
                If wl_confirma = True Then
                    sqlHistorico.Parameters("ptipo").Value = 3
                Else
                    sqlHistorico.Parameters("ptipo").Value = 4
                End If
                cn.Open()
                sqlHistorico.ExecuteNonQuery()
                cn.Close()
                If wl_confirma = True Then
                    Me.Dispose()
                End If
            ' Writes to a fixed path that depends on demo mode, overwriting any existing
            ' ORCAMENTO.HTM. Success logs ptipo 5 and an exception logs 6, and the Finally block
            ' records the history row in both cases.
            Case optEnvio2.Checked
                Try
                    Dim sw As StreamWriter
                    If wl_demo Then
                        sw = New StreamWriter("c:\prisatecdemo\ORCAMENTO.HTM")
                    Else
                        sw = New StreamWriter("c:\prisatec\ORCAMENTO.HTM")
                    End If
                    sw.WriteLine(VariaveisPublicas.htm)
                    sw.Close()
                    sqlHistorico.Parameters("ptipo").Value = 5
                    If wl_demo Then
                        MsgBox("Arquivo ORCAMENTO.HTM gravado na pasta C:\PRISATECDEMO.")
                    Else
                        MsgBox("Arquivo ORCAMENTO.HTM gravado na pasta C:\PRISATEC.")
                    End If
                Catch ex As Exception
                    sqlHistorico.Parameters("ptipo").Value = 6
                    mensagem_erro(Err.Description)
                Finally
                    cn.Open()
                    sqlHistorico.ExecuteNonQuery()
                    cn.Close()
                End Try
        End Select
    End Sub

    ''' <summary>
    ''' Only disposes the items. The caller empties the collections afterwards, and disposing before
    ''' clearing releases the file handles held by earlier attachments.
    ''' </summary>
    Private Sub libera_anexos()
        For Each anexo As Attachment In mail.Attachments
            anexo.Dispose()
        Next
        For Each vista As AlternateView In mail.AlternateViews
            vista.Dispose()
        Next
    End Sub

    ''' <summary>
    ''' Splits a ";"-separated list into one-column rows. Only the whole string is trimmed, so "a@x;
    ''' b@y;" gives "a@x" and " b@y" with the space kept. A trailing separator adds no empty row,
    ''' but ";;" yields an empty entry.
    ''' </summary>
    Function email_separado(ByVal wc_tx As String) As DataSet
        ' This local ds hides the form's ds field inside this function.
        Dim ds As New DataSet
        Dim r As DataRow
        Dim dt As New DataTable
        ds.Tables.Add(dt)
        ds.Tables(0).Columns.Add("email", GetType(String))
        Dim wc_cpo As String = ""
        wc_tx = Trim(wc_tx)

        For wn_i = 1 To Len(wc_tx)
            If Mid(wc_tx, wn_i, 1) = ";" Then
                r = ds.Tables(0).NewRow
                r("email") = wc_cpo
                ds.Tables(0).Rows.Add(r)
                ds.AcceptChanges()
                wc_cpo = ""
            Else
                wc_cpo = wc_cpo + Mid(wc_tx, wn_i, 1)
            End If
        Next
        If wc_cpo <> "" Then
            r = ds.Tables(0).NewRow
            r("email") = wc_cpo
            ds.Tables(0).Rows.Add(r)
            ds.AcceptChanges()
        End If
        Return ds
    End Function

    Private Sub cmdIncluir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdIncluir.Click
        ofdAnexo.InitialDirectory = "c:\"
        ' FilterIndex 2 preselects the second entry of the dialog's filter list.
        ofdAnexo.FilterIndex = 2
        ofdAnexo.FileName = ""
        ofdAnexo.ShowDialog()
        ' FileName is reset before the dialog opens, so a cancelled dialog leaves it blank and no
        ' grid row is added.
        If ofdAnexo.FileName.ToString = "" Then
            Exit Sub
        End If
        dbg.Rows.Add()
        dbg.Item("ANEXO", dbg.Rows.Count - 1).Value = Trim(ofdAnexo.FileName)
    End Sub

    Private Sub cmdExcluir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExcluir.Click
        If dbg.Rows.Count = 0 Then
            Exit Sub
        End If
        ' Removes the row that has focus in the attachment grid. The empty-grid check above avoids
        ' removing from an empty grid.
        dbg.Rows.Remove(dbg.CurrentRow)
    End Sub

    Private Sub chkGrid_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkGrid.CheckedChanged
        ' Repaints the sample so the grid lines appear in the scheme's border color or disappear
        ' as white.
        carrega_preview()
    End Sub

    Private Sub cmdAjuda_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAjuda.Click
        ' The help form receives this form's name through wc_formhelp before it is shown.
        wc_formhelp = Me.Name.ToString
        frmHelp.Show()
    End Sub
End Class
