' Lets the user view and replace an insurer's two logo images, one for printing and one for email.
' On load it reads the row selected in the frmSeguradoras grid, keeps its codigo in wn_codseg, and
' previews any logo files already in the LogoSeguradora folder under wc_curdir, marking each found
' one "OK". The browse buttons put a chosen path in a text box and preview it. Save copies each
' newly chosen file into that folder under a name built from the code, writes that name to the
' seguradoras table through cn, and copies it into the grid's DataRow. A box holding "OK" or
' nothing leaves that logo unchanged.
Imports System.Data.OleDb
Imports System.IO

Public Class frmSeguradorasLogotipo
    ''' <summary>
    ''' Set by carrega_logos and used as pcodigo in both updates, so the load step must run before
    ''' any save.
    ''' </summary>
    Dim wn_codseg As Integer

    Private Sub frmSeguradorasLogotipo_Load(ByVal sender As System.Object, _
            ByVal e As System.EventArgs) Handles MyBase.Load
        ' Blank navigation clears both previews, so a logo with no stored name or a missing file
        ' shows nothing.
        webLogoi.Navigate("")
        webLogoEmail.Navigate("")
        carrega_logos()
    End Sub

    Function carrega_logos()

        Dim wr_rowseg As DataRow
        ' The row is taken from the frmSeguradoras dataset at the grid's current row index, so
        ' that form must be open with a row selected; otherwise CurrentRow is Nothing.
        wr_rowseg = frmSeguradoras.dsSeguradoras.Tables(0).Rows(frmSeguradoras.dbgSeguradoras.CurrentRow.Index)
        wn_codseg = wr_rowseg("codigo")

        Dim wf_logoi As String

        ' The DBNull test comes first so the string comparison below only ever sees a stored
        ' value.
        If Not IsDBNull(wr_rowseg("logoi")) Then
            If wr_rowseg("logoi") <> "" Then

                ' The column holds only a file name, and the full path joins it to the
                ' LogoSeguradora folder under wc_curdir.
                wf_logoi = wc_curdir & "\LogoSeguradora\" & wr_rowseg("logoi")
                Dim strArquivoi As New FileInfo(wf_logoi)
                If strArquivoi.Exists Then
                    webLogoi.Navigate(wf_logoi)
                    ' "OK" marks the stored logo as present, which cmdSalvar_Click reads as
                    ' nothing to copy.
                    txtArqI.Text = "OK"
                Else
                    mensagem("O logotipo selecionado para impressão está ausente. " & _
                    "Verifique se o arquivo " & wr_rowseg("logoi") & " esta na pasta PrisaTec\LogoSeguradora de seu Servidor.")
                    ' An empty box also makes Save leave this logo unchanged.
                    txtArqI.Text = ""
                End If
            End If
        End If

        Dim wf_logoe As String

        If Not IsDBNull(wr_rowseg("logoe")) Then
            If wr_rowseg("logoe") <> "" Then
                wf_logoe = wc_curdir & "\LogoSeguradora\" & wr_rowseg("logoe")
                Dim strArquivoe As New FileInfo(wf_logoe)
                If strArquivoe.Exists Then
                    webLogoEmail.Navigate(wf_logoe)
                    txtLogoEmail.Text = "OK"
                Else
                    mensagem("O logotipo selecionado para email está ausente. " & _
                    "Verifique se o arquivo " & wr_rowseg("nomelogoe") & " esta na pasta PrisaTec\LogoSeguradora de seu Servidor.")
                    txtLogoEmail.Text = ""
                End If
            End If
        End If
        wr_rowseg = Nothing
        carrega_logos = True


    End Function

    Private Sub cmdBuscaLogoI_Click(ByVal sender As System.Object, _
            ByVal e As System.EventArgs) Handles cmdBuscaLogoI.Click


        ofdLogoI.InitialDirectory = "c:\"
        ofdLogoI.Filter = "Imagens|(*.BMP;*.JPG;*.GIF;*.bmp;*.jpg;*.gif)"
        ofdLogoI.FilterIndex = 2
        ' Clearing FileName first means a cancelled dialog leaves it empty, which the check below
        ' turns into an early exit.
        ofdLogoI.FileName = ""

        ofdLogoI.ShowDialog()

        Dim wf_arq As String

        wf_arq = ofdLogoI.FileName.ToString

        If wf_arq = "" Then
            Exit Sub
        End If

        txtArqI.Text = Trim(ofdLogoI.FileName)
        ' The chosen file is only previewed here; nothing is copied or stored until Save.
        webLogoi.Navigate(txtArqI.Text)

    End Sub

    Private Sub cmdLogoEmail_Click(ByVal sender As System.Object, _
            ByVal e As System.EventArgs) Handles cmdLogoEmail.Click

        ' The email button reuses the print dialog ofdLogoI with the same settings.
        ofdLogoI.InitialDirectory = "c:\"
        ofdLogoI.Filter = "Imagens|(*.BMP;*.JPG;*.GIF;*.bmp;*.jpg;*.gif)"
        ofdLogoI.FilterIndex = 2
        ofdLogoI.FileName = ""

        ofdLogoI.ShowDialog()

        Dim wf_arq2 As String

        wf_arq2 = ofdLogoI.FileName.ToString

        If wf_arq2 = "" Then
            Exit Sub
        End If

        txtLogoEmail.Text = Trim(ofdLogoI.FileName)
        webLogoEmail.Navigate(txtLogoEmail.Text)
    End Sub

    Private Sub cmdVoltar_Click(ByVal sender As System.Object, _
            ByVal e As System.EventArgs) Handles cmdVoltar.Click

        ' Style 4 gives Yes and No buttons; on Yes the form is disposed and unsaved choices are
        ' dropped.
        If MsgBox("Pode sair sem salvar ?", 4, "Sair") = MsgBoxResult.Yes Then
            Me.Dispose()
        End If

    End Sub

    Private Sub cmdSalvar_Click(ByVal sender As System.Object, _
            ByVal e As System.EventArgs) Handles cmdSalvar.Click

        ' Both commands are built before any check, with only pcodigo filled in; each logo name is
        ' set once its target name is known.
        Dim wc_sqlLogoi As New OleDbCommand
        wc_sqlLogoi.Connection = cn
        wc_sqlLogoi.CommandText = "update seguradoras set logoi=@plogoi where codigo=@pcodigo"
        wc_sqlLogoi.Parameters.Add("plogoi", OleDbType.VarChar)
        wc_sqlLogoi.Parameters.Add("pcodigo", OleDbType.Integer)
        wc_sqlLogoi.Parameters("pcodigo").Value = wn_codseg

        Dim wc_sqlLogoe As New OleDbCommand
        wc_sqlLogoe.Connection = cn
        wc_sqlLogoe.CommandText = "update seguradoras set logoe=@plogoe where codigo=@pcodigo"
        wc_sqlLogoe.Parameters.Add("plogoe", OleDbType.VarChar)
        wc_sqlLogoe.Parameters.Add("pcodigo", OleDbType.Integer)
        wc_sqlLogoe.Parameters("pcodigo").Value = wn_codseg


        Dim wf_logoi As String
        Dim wf_logoe As String
        Dim wf_nomelogoi As String
        Dim wf_nomelogoe As String

        ' "C:" is used for an empty box so the FileInfo below is not built from an empty string;
        ' an empty box skips that logo anyway.
        If txtArqI.Text = "" Then
            wf_nomelogoi = "C:"
        Else
            wf_nomelogoi = txtArqI.Text
        End If

        If txtLogoEmail.Text = "" Then
            wf_nomelogoe = "C:"
        Else
            wf_nomelogoe = txtLogoEmail.Text
        End If

        Dim strArquivoi As New FileInfo(wf_nomelogoi)
        Dim strArquivoe As New FileInfo(wf_nomelogoe)

        ' Only a newly chosen path is checked, and this happens before the connection opens, so a
        ' missing file stops the save with neither logo written.
        If Trim(txtArqI.Text) <> "OK" And Trim(txtArqI.Text) <> "" Then
            If strArquivoi.Exists = False Then
                mensagem("Arquivo selecionado como logotipo para impressão " & _
                "encontra-se ausente no momento. Verifique se o arquivo está na " & _
                "pasta selecionada. Caso tenha selecionado um arquivo de um outro " & _
                "computador, verifique sua conexão com a rede.")
                Exit Sub
            End If
        End If

        If Trim(txtLogoEmail.Text) <> "OK" And Trim(txtLogoEmail.Text) <> "" Then
            If strArquivoe.Exists = False Then
                mensagem("Arquivo selecionado como logotipo para email " & _
                "encontra-se ausente no momento. Verifique se o arquivo está na " & _
                "pasta selecionada. Caso tenha selecionado um arquivo de um outro " & _
                "computador, verifique sua conexão com a rede.")
                Exit Sub

            End If
        End If

        Try
            cn.Open()

            If Trim(txtArqI.Text) <> "OK" And Trim(txtArqI.Text) <> "" Then
                ' The new name joins strzeron's result for the code and 5, then "i.", then the
                ' path's last three characters; a path ending "logo.jpg" gives the extension
                ' "jpg".
                wf_logoi = strzeron(wn_codseg, 5) & "i." & Mid(txtArqI.Text, Len(txtArqI.Text) - 2, 3)
                ' Overwrite is True, so an earlier logo with the same name is replaced.
                strArquivoi.CopyTo(wc_curdir & "\LogoSeguradora\" & wf_logoi, True)

                wc_sqlLogoi.Parameters("plogoi").Value = wf_logoi
                wc_sqlLogoi.ExecuteNonQuery()

                Dim wrderow As DataRow
                wrderow = frmSeguradoras.dsSeguradoras.Tables(0).Rows(frmSeguradoras.dbgSeguradoras.CurrentRow.Index)
                ' Updating the grid's row keeps frmSeguradoras matching the database without a
                ' reload.
                wrderow.Item("logoi") = wf_logoi
                wrderow = Nothing
            End If

            If Trim(txtLogoEmail.Text) <> "OK" And Trim(txtLogoEmail.Text) <> "" Then
                ' Same as the print logo, with "e." marking the email logo.
                wf_logoe = strzeron(wn_codseg, 5) & "e." & Mid(txtLogoEmail.Text, Len(txtLogoEmail.Text) - 2, 3)
                strArquivoe.CopyTo(wc_curdir & "\LogoSeguradora\" & wf_logoe, True)

                wc_sqlLogoe.Parameters("plogoe").Value = wf_logoe
                wc_sqlLogoe.ExecuteNonQuery()

                Dim wrderow As DataRow
                wrderow = frmSeguradoras.dsSeguradoras.Tables(0).Rows(frmSeguradoras.dbgSeguradoras.CurrentRow.Index)
                wrderow.Item("logoe") = wf_logoe
                wrderow = Nothing
            End If

            cn.Close()

        Catch excecao As Exception

            ' The connection is closed if it is open so a later use can open it again.
            If cn.State = ConnectionState.Open Then cn.Close()
            ' Error 57 gets a specific message that ends with the support address from parametros.
            ' Any other error goes to mensagem_erro2. Either way the form stays open.
            If Err.Number = 57 Then
                mensagem("Não foi possivel atualizar o logotipo da seguradora. " & _
                "O logotipo não pode estar na Área de Trabalho (Desktop), bem como não " & _
                "pode ser um arquivo que esteja na pasta C:\PRISATEC\LOGOSEGURADORA. " & _
                "Caso o erro estiver ocorrendo memso assim, entre em contato com nosso " & _
                "suporte pelo email " & Trim(dsParametros.Tables("parametros").Rows(0).Item("suporte")) & ".")
            Else
                mensagem_erro2(Err.Description, Err.GetException.ToString, Err.Number)
            End If
            Exit Sub
        End Try

        ' The form is disposed only after both steps finish without an exception.
        Me.Dispose()

    End Sub

    Private Sub cmdAjuda_Click(ByVal sender As System.Object, _
            ByVal e As System.EventArgs) Handles cmdAjuda.Click
        ' The form's name is passed through wc_formhelp before frmHelp is shown.
        wc_formhelp = Me.Name.ToString
        frmHelp.Show()
    End Sub
End Class
