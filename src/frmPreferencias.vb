<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmPreferencias
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components is disposed only on an explicit dispose, and the base form is disposed in
        ' Finally even if that call throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents tabPreferencias As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lblRegistro As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtEmail As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtWebsite As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtFax As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtFone As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtCep As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtEstado As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtCidade As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtBairro As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtEndereco As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtNome As System.Windows.Forms.TextBox
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox13 As System.Windows.Forms.GroupBox
    Friend WithEvents opt10 As System.Windows.Forms.RadioButton
    Friend WithEvents opt9 As System.Windows.Forms.RadioButton
    Friend WithEvents opt8 As System.Windows.Forms.RadioButton
    Friend WithEvents opt7 As System.Windows.Forms.RadioButton
    Friend WithEvents chkColuna As System.Windows.Forms.CheckBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents txtRecomendar As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    ''' <summary>
    ''' Spin box whose EditValue is passed unchanged to tolerancia as a Double parameter.
    ''' </summary>
    Friend WithEvents cmbTolerancia As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents optNaoJuros As System.Windows.Forms.RadioButton
    Friend WithEvents optSimJuros As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents chkPremioLiquidoPessoas As System.Windows.Forms.CheckBox
    Friend WithEvents chkFranquiaPessoas As System.Windows.Forms.CheckBox
    Friend WithEvents chkPremioLiquidoRE As System.Windows.Forms.CheckBox
    Friend WithEvents chkPremioLiquido As System.Windows.Forms.CheckBox
    Friend WithEvents chkFranquiaRE As System.Windows.Forms.CheckBox
    Friend WithEvents chkFranquiaAuto As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents txtPrefixo As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents chkCarrega As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Number of quotes to load, used only while chkCarrega is checked; otherwise Salvar stores
    ''' 5000.
    ''' </summary>
    Friend WithEvents cmbCarrega As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents GroupBox12 As System.Windows.Forms.GroupBox
    Friend WithEvents chkLogoSegE As System.Windows.Forms.CheckBox
    Friend WithEvents chkLogoSegI As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents chkGridEmail As System.Windows.Forms.CheckBox
    Friend WithEvents chkGridImp As System.Windows.Forms.CheckBox
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents fraLogoI As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Shows the print logo by navigating to the image file, either the stored copy or a newly
    ''' picked path.
    ''' </summary>
    Friend WithEvents webLogoi As System.Windows.Forms.WebBrowser
    ''' <summary>
    ''' Salvar branches on this text. "" clears nomelogo, "OK" keeps the stored name, and anything
    ''' else is copied into the logo folder.
    ''' </summary>
    Friend WithEvents txtArqI As System.Windows.Forms.TextBox
    Friend WithEvents cmdBuscaLogoI As System.Windows.Forms.Button
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents optIlogo As System.Windows.Forms.RadioButton
    Friend WithEvents optIfrase As System.Windows.Forms.RadioButton
    Friend WithEvents optIespaco As System.Windows.Forms.RadioButton
    Friend WithEvents fraCabecI As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    ''' <summary>
    ''' Salvar stores the item index plus one in medidarodape, as cmbCabecalho does for
    ''' medidacabecalho. No choice is stored as 0.
    ''' </summary>
    Friend WithEvents cmbRodape As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents cmbCabecalho As System.Windows.Forms.ComboBox
    Friend WithEvents fraFraseI As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents chkNegrito3 As System.Windows.Forms.CheckBox
    Friend WithEvents txtLinha3 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' cmbLinha1 to cmbLinha3 store the chosen item index plus one in cabl1fonte to cabl3fonte. The
    ''' bold and italic boxes of each line store 1 or 0.
    ''' </summary>
    Friend WithEvents cmbLinha3 As System.Windows.Forms.ComboBox
    Friend WithEvents chkItalico3 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents chkNegrito2 As System.Windows.Forms.CheckBox
    Friend WithEvents txtLinha2 As System.Windows.Forms.TextBox
    Friend WithEvents cmbLinha2 As System.Windows.Forms.ComboBox
    Friend WithEvents chkItalico2 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents chkNegrito1 As System.Windows.Forms.CheckBox
    Friend WithEvents txtLinha1 As System.Windows.Forms.TextBox
    Friend WithEvents cmbLinha1 As System.Windows.Forms.ComboBox
    Friend WithEvents chkItalico1 As System.Windows.Forms.CheckBox
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents optLogoEmail As System.Windows.Forms.RadioButton
    Friend WithEvents optEmailIgualImp As System.Windows.Forms.RadioButton
    Friend WithEvents fraLogoEmail As System.Windows.Forms.GroupBox
    Friend WithEvents webLogoEmail As System.Windows.Forms.WebBrowser
    ''' <summary>
    ''' Follows the same "OK", "" or path convention as txtArqI, but it only counts while
    ''' optLogoEmail is checked.
    ''' </summary>
    Friend WithEvents txtLogoEmail As System.Windows.Forms.TextBox
    Friend WithEvents cmdLogoEmail As System.Windows.Forms.Button
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents txtPorta As System.Windows.Forms.TextBox
    Friend WithEvents chkSSL As System.Windows.Forms.CheckBox
    Friend WithEvents fraAnexo As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Path of a file that is kept as picked and never copied, saved to eanexo only while chkAnexo
    ''' is checked.
    ''' </summary>
    Friend WithEvents txtAnexo As System.Windows.Forms.TextBox
    Friend WithEvents cmdAnexo As System.Windows.Forms.Button
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents chkAnexo As System.Windows.Forms.CheckBox
    Friend WithEvents chkConfirmacao As System.Windows.Forms.CheckBox
    Friend WithEvents fraCopia As System.Windows.Forms.GroupBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    ''' <summary>
    ''' Saved to ecopia only while chkCopiaEmail is checked; the check box itself has no column.
    ''' </summary>
    Friend WithEvents txtCopiaEmail As System.Windows.Forms.TextBox
    Friend WithEvents chkCopiaEmail As System.Windows.Forms.CheckBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtSenha As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txtUsuario As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtSMTP As System.Windows.Forms.TextBox
    Friend WithEvents cmdSalvar As System.Windows.Forms.Button
    Friend WithEvents cmdVoltar As System.Windows.Forms.Button
    ''' <summary>
    ''' One dialog serves the print logo, the e-mail logo and the attachment; busca_arquivo resets
    ''' its filter and file name on each use.
    ''' </summary>
    Friend WithEvents ofdLogoI As System.Windows.Forms.OpenFileDialog
    Friend WithEvents cmdAjuda As System.Windows.Forms.Button
    Friend WithEvents GroupBox14 As System.Windows.Forms.GroupBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents txtTextoForma As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Row 0 of parametros as Load found it. Salvar writes every column that this form shows back
    ''' to that one row.
    ''' </summary>
    Dim dsCorretora As New DataSet

    Private Sub frmPreferencias_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The first tab is selected before loading, so the form always opens on it.
        tabPreferencias.SelectedIndex = 0
        carrega_preferencias()
    End Sub

    ''' <summary>
    ''' Puts parametros and the registration number into the controls. Flags are 0 off and 1 on;
    ''' aumentofonte 0-3 is the e-mail letter size 7-10; usarlogo is 1 logo, 0 phrase, 2 blank space.
    ''' </summary>
    Function carrega_preferencias()
        Dim sqlParam As New OleDb.OleDbCommand
        sqlParam.Connection = cn
        ' Only row 0 is read below, so parametros must hold at least one row or Rows(0) raises an
        ' exception.
        sqlParam.CommandText = "select * from parametros"
        Dim adpParam As New OleDb.OleDbDataAdapter(sqlParam)

        Dim sqlControle As New OleDb.OleDbCommand
        sqlControle.Connection = cn
        sqlControle.CommandText = "select registro from controle"

        ' Fill would append to an existing table, so the dataset is cleared first. If this runs
        ' again on the same instance, Rows(0) is then the freshly read row.
        dsCorretora.Clear()
        ' The connection is opened by hand because ExecuteScalar needs it open. Fill then uses it
        ' and leaves it open until the Close below.
        cn.Open()
        adpParam.Fill(dsCorretora)
        ' A Null registro or an empty controle table shows as a blank label.
        lblRegistro.Text = sqlControle.ExecuteScalar & ""
        cn.Close()

        With dsCorretora.Tables(0).Rows(0)
            txtNome.Text = Trim(.Item("nome") & "")
            txtEndereco.Text = Trim(.Item("endereco") & "")
            txtBairro.Text = Trim(.Item("bairro") & "")
            txtCidade.Text = Trim(.Item("cidade") & "")
            txtEstado.Text = Trim(.Item("estado") & "")
            txtCep.Text = Trim(.Item("cep") & "")
            txtFone.Text = Trim(.Item("fone") & "")
            txtFax.Text = Trim(.Item("fax") & "")
            txtWebsite.Text = Trim(.Item("website") & "")
            txtEmail.Text = Trim(.Item("email") & "")

            ' Any value other than 1, 2 or 3, such as 0, selects opt7.
            Select Case .Item("aumentofonte")
                Case 1
                    opt8.Checked = True
                Case 2
                    opt9.Checked = True
                Case 3
                    opt10.Checked = True
                Case Else
                    opt7.Checked = True
            End Select
            ' Flags read with <> 0 count any non-zero value as on, so a stored 2 checks the box.
            ' Salvar then writes it back as 1.
            chkColuna.Checked = (.Item("chkcoluna") <> 0)
            txtRecomendar.Text = Trim(.Item("recomendar") & "")
            ' Only an exact "S" selects the yes option. "s", "N" or a blank all select no, and
            ' Salvar then writes "N".
            If .Item("frasesemjuros") & "" = "S" Then
                optSimJuros.Checked = True
            Else
                optNaoJuros.Checked = True
            End If
            cmbTolerancia.EditValue = .Item("tolerancia")
            chkFranquiaAuto.Checked = (.Item("chkfranquiaauto") <> 0)
            chkPremioLiquido.Checked = (.Item("chkpremioliquido") <> 0)
            chkFranquiaRE.Checked = (.Item("chkfranquiare") <> 0)
            chkPremioLiquidoRE.Checked = (.Item("chkpremioliquidore") <> 0)
            chkFranquiaPessoas.Checked = (.Item("chkfranquiapessoas") <> 0)
            chkPremioLiquidoPessoas.Checked = (.Item("chkpremioliquidopessoas") <> 0)
            txtPrefixo.Text = Trim(.Item("prefixo") & "")
            chkCarrega.Checked = (.Item("chkcarrega") <> 0)
            ' Without the option the grid loads 5000 quotes, which the spin box cannot show.
            If chkCarrega.Checked Then
                ' With the option off, the spin box keeps its designer value, which Salvar
                ' ignores.
                cmbCarrega.EditValue = .Item("qtdcarrega")
            End If
            chkLogoSegE.Checked = (.Item("chklogosege") <> 0)
            chkLogoSegI.Checked = (.Item("chklogosegi") <> 0)
            chkGridEmail.Checked = (.Item("chkgridemail") <> 0)
            chkGridImp.Checked = (.Item("chkgridimp") <> 0)
            txtTextoForma.Text = Trim(.Item("textoforma") & "")

            Select Case .Item("usarlogo")
                Case 0
                    optIfrase.Checked = True
                Case 2
                    optIespaco.Checked = True
                Case Else
                    ' Any usarlogo other than 0 or 2 shows the logo option, so a stored 3 reads as
                    ' logo and is saved back as 1.
                    optIlogo.Checked = True
            End Select
            ' The text box gets "OK" when the stored file is found and "" otherwise, never the
            ' file's path.
            txtArqI.Text = carrega_logo(.Item("nomelogo") & "", webLogoi)
            txtLinha1.Text = Trim(.Item("cabl1texto") & "")
            txtLinha2.Text = Trim(.Item("cabl2texto") & "")
            txtLinha3.Text = Trim(.Item("cabl3texto") & "")
            ' Sizes 1, 2 and 3 are the items Grande, Média and Pequena; heights 1-6 and 1-4 are the
            ' items "1".."6" and "1".."4". 0 leaves the combo without a choice.
            cmbLinha1.SelectedIndex = .Item("cabl1fonte") - 1
            cmbLinha2.SelectedIndex = .Item("cabl2fonte") - 1
            cmbLinha3.SelectedIndex = .Item("cabl3fonte") - 1
            ' Unlike the <> 0 flags, bold and italic need exactly 1: a stored 2 leaves the box
            ' clear, and Salvar then writes 0.
            chkNegrito1.Checked = (.Item("cabl1negrito") = 1)
            chkNegrito2.Checked = (.Item("cabl2negrito") = 1)
            chkNegrito3.Checked = (.Item("cabl3negrito") = 1)
            chkItalico1.Checked = (.Item("cabl1italico") = 1)
            chkItalico2.Checked = (.Item("cabl2italico") = 1)
            chkItalico3.Checked = (.Item("cabl3italico") = 1)
            ' Uses the same minus-one mapping as the header lines: medidacabecalho 3 selects the
            ' third item, and 0 leaves no choice.
            cmbCabecalho.SelectedIndex = .Item("medidacabecalho") - 1
            cmbRodape.SelectedIndex = .Item("medidarodape") - 1

            ' A blank nomelogoe means the e-mail uses the print header (inclui_dados).
            If Trim(.Item("nomelogoe") & "") = "" Then
                optEmailIgualImp.Checked = True
                txtLogoEmail.Text = ""
            Else
                optLogoEmail.Checked = True
                ' If the stored e-mail logo file is missing, the logo option stays checked with a
                ' blank text box. Salvar then stores "" for nomelogoe unless a new file is picked.
                txtLogoEmail.Text = carrega_logo(.Item("nomelogoe") & "", webLogoEmail)
            End If

            txtSMTP.Text = Trim(.Item("esmtp") & "")
            txtUsuario.Text = Trim(.Item("eusername") & "")
            txtSenha.Text = Trim(.Item("epassword") & "")
            ' Kept as text here and turned back into a number with Val when saving.
            txtPorta.Text = .Item("porta") & ""
            chkSSL.Checked = (.Item("ssl") <> 0)
            chkConfirmacao.Checked = (.Item("chkconfirmaemail") <> 0)
            txtCopiaEmail.Text = Trim(.Item("ecopia") & "")
            ' The copy check box is not stored; it is on exactly when ecopia has text. Saving with
            ' the box on and an empty address therefore reloads it off.
            chkCopiaEmail.Checked = (txtCopiaEmail.Text <> "")
            txtAnexo.Text = Trim(.Item("eanexo") & "")
            ' The attachment check box follows the same rule with eanexo.
            chkAnexo.Checked = (txtAnexo.Text <> "")
        End With
        ' Called by hand because the CheckedChanged handlers fire only when a state actually
        ' changes. An option already checked in the designer would otherwise leave its frame as
        ' designed.
        mostra_quadros()
        Return True
    End Function

    ''' <summary>
    ''' As in frmSeguradorasLogotipo, the hidden text box holds the state: "OK" means the stored logo
    ''' exists, "" means none, and anything else is a newly picked path that Salvar copies.
    ''' </summary>
    Function carrega_logo(ByVal wc_nomelogo As String, ByVal webLogo As WebBrowser) As String
        ' A blank name returns "" without touching the browser, which keeps whatever it was
        ' showing.
        If Trim(wc_nomelogo) = "" Then
            Return ""
        End If
        ' A stored name logocorretorai.jpg is looked for at
        ' wc_curdir\LogoCorretora\logocorretorai.jpg.
        Dim wf_logo As String = wc_curdir & "\LogoCorretora\" & Trim(wc_nomelogo)
        Dim strArquivo As New IO.FileInfo(wf_logo)
        If Not strArquivo.Exists Then
            mensagem("O logotipo da corretora está ausente. " & _
            "Verifique se o arquivo " & Trim(wc_nomelogo) & " esta na pasta PrisaTec\LogoCorretora de seu Servidor.")
            ' Returning "" here makes Salvar store a blank name for this logo unless a new file is
            ' picked first.
            Return ""
        End If
        ' The browser displays the image straight from the file path.
        webLogo.Navigate(wf_logo)
        Return "OK"
    End Function

    ''' <summary>
    ''' Shows the frame of the chosen print header (logo, phrase or blank space), the e-mail logo
    ''' frame when the e-mail has its own logo, and the copy and attachment frames when chosen.
    ''' </summary>
    Private Sub mostra_quadros() Handles optIlogo.CheckedChanged, optIfrase.CheckedChanged, optIespaco.CheckedChanged, _
            optLogoEmail.CheckedChanged, chkCopiaEmail.CheckedChanged, chkAnexo.CheckedChanged
        ' A radio button raises CheckedChanged both when it is checked and when it is cleared.
        ' Listing optLogoEmail alone therefore also catches a switch to optEmailIgualImp.
        fraLogoI.Visible = optIlogo.Checked
        fraFraseI.Visible = optIfrase.Checked
        fraCabecI.Visible = optIespaco.Checked
        fraLogoEmail.Visible = optLogoEmail.Checked
        fraCopia.Visible = chkCopiaEmail.Checked
        fraAnexo.Visible = chkAnexo.Checked
    End Sub

    Private Sub cmdBuscaLogoI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBuscaLogoI.Click
        If busca_arquivo("Imagens|(*.BMP;*.JPG;*.GIF;*.bmp;*.jpg;*.gif)") Then
            ' The path is neither "OK" nor "", so Salvar will copy it; the stored logo file is not
            ' touched until then.
            txtArqI.Text = Trim(ofdLogoI.FileName)
            webLogoi.Navigate(txtArqI.Text)
        End If
    End Sub

    Private Sub cmdLogoEmail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLogoEmail.Click
        If busca_arquivo("Imagens|(*.BMP;*.JPG;*.GIF;*.bmp;*.jpg;*.gif)") Then
            ' Picking a file does not check optLogoEmail; the path is saved only if that option is
            ' on when Salvar runs.
            txtLogoEmail.Text = Trim(ofdLogoI.FileName)
            webLogoEmail.Navigate(txtLogoEmail.Text)
        End If
    End Sub

    Private Sub cmdAnexo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAnexo.Click
        If busca_arquivo("Todos os arquivos|*.*") Then
            ' A cancelled dialog keeps the previous path, since busca_arquivo returns False and
            ' the text is left as it was.
            txtAnexo.Text = Trim(ofdLogoI.FileName)
        End If
    End Sub

    ''' <summary>
    ''' False when the dialog is cancelled, which leaves FileName empty and the current choice kept.
    ''' </summary>
    Function busca_arquivo(ByVal wc_filtro As String) As Boolean
        ' Each call starts at c:\ and shows only the filter given by the caller.
        ofdLogoI.InitialDirectory = "c:\"
        ofdLogoI.Filter = wc_filtro
        ofdLogoI.FilterIndex = 1
        ' Without clearing the name, a cancel after an earlier pick would return that earlier path
        ' again.
        ofdLogoI.FileName = ""
        ofdLogoI.ShowDialog()
        ' The dialog's result is not checked; an empty file name is what marks a cancel.
        Return (ofdLogoI.FileName.ToString <> "")
    End Function

    Private Sub cmdVoltar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdVoltar.Click
        ' Style 4 is Yes/No. Only Yes closes the form and drops unsaved changes; No keeps it open.
        If MsgBox("Pode sair sem salvar ?", 4, "Sair") = MsgBoxResult.Yes Then
            Me.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Copies a newly picked logo into wc_curdir\LogoCorretora (named logocorretorai/e plus the
    ''' picked file's extension) and writes every control to its parametros column in one
    ''' transaction; then dsParametros is reloaded, so that Novo Orçamento sees the broker's name.
    ''' </summary>
    Private Sub cmdSalvar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSalvar.Click
        ' Starting from the stored names means an "OK" text box keeps them unchanged.
        Dim wf_nomelogoi As String = Trim(dsCorretora.Tables(0).Rows(0).Item("nomelogo") & "")
        Dim wf_nomelogoe As String = Trim(dsCorretora.Tables(0).Rows(0).Item("nomelogoe") & "")

        ' A picked file must still exist; the check runs before anything is copied or written.
        If Trim(txtArqI.Text) <> "OK" And Trim(txtArqI.Text) <> "" Then
            If Not IO.File.Exists(Trim(txtArqI.Text)) Then
                mensagem("Arquivo selecionado como logotipo para impressão " & _
                "encontra-se ausente no momento. Verifique se o arquivo está na " & _
                "pasta selecionada.")
                Exit Sub
            End If
        End If
        ' The e-mail path is checked only when the e-mail has its own logo; otherwise the path is
        ' dropped anyway.
        If optLogoEmail.Checked And Trim(txtLogoEmail.Text) <> "OK" And Trim(txtLogoEmail.Text) <> "" Then
            If Not IO.File.Exists(Trim(txtLogoEmail.Text)) Then
                mensagem("Arquivo selecionado como logotipo para email " & _
                "encontra-se ausente no momento. Verifique se o arquivo está na " & _
                "pasta selecionada.")
                Exit Sub
            End If
        End If

        Dim cmd As New OleDb.OleDbCommand
        cmd.Connection = cn
        ' The statement has no where clause, so it sets these columns on every parametros row,
        ' while Load reads only row 0.
        cmd.CommandText = "update parametros set nome=@pnome,endereco=@pendereco,bairro=@pbairro,cidade=@pcidade," & _
            "estado=@pestado,cep=@pcep,fone=@pfone,fax=@pfax,website=@pwebsite,email=@pemail," & _
            "aumentofonte=@paumentofonte,chkcoluna=@pchkcoluna,recomendar=@precomendar,frasesemjuros=@pfrasesemjuros," & _
            "tolerancia=@ptolerancia,chkfranquiaauto=@pchkfranquiaauto,chkpremioliquido=@pchkpremioliquido," & _
            "chkfranquiare=@pchkfranquiare,chkpremioliquidore=@pchkpremioliquidore,chkfranquiapessoas=@pchkfranquiapessoas," & _
            "chkpremioliquidopessoas=@pchkpremioliquidopessoas,prefixo=@pprefixo,chkcarrega=@pchkcarrega,qtdcarrega=@pqtdcarrega," & _
            "chklogosege=@pchklogosege,chklogosegi=@pchklogosegi,chkgridemail=@pchkgridemail,chkgridimp=@pchkgridimp," & _
            "textoforma=@ptextoforma,usarlogo=@pusarlogo,nomelogo=@pnomelogo,cabl1texto=@pcabl1texto,cabl2texto=@pcabl2texto," & _
            "cabl3texto=@pcabl3texto,cabl1fonte=@pcabl1fonte,cabl2fonte=@pcabl2fonte,cabl3fonte=@pcabl3fonte," & _
            "cabl1negrito=@pcabl1negrito,cabl2negrito=@pcabl2negrito,cabl3negrito=@pcabl3negrito,cabl1italico=@pcabl1italico," & _
            "cabl2italico=@pcabl2italico,cabl3italico=@pcabl3italico,medidacabecalho=@pmedidacabecalho,medidarodape=@pmedidarodape," & _
            "nomelogoe=@pnomelogoe,esmtp=@pesmtp,eusername=@peusername,epassword=@pepassword,porta=@pporta,ssl=@pssl," & _
            "chkconfirmaemail=@pchkconfirmaemail,ecopia=@pecopia,eanexo=@peanexo"
        ' OLE DB binds parameters by position, so they are added in the order of the placeholders.
        cmd.Parameters.Add("pnome", OleDb.OleDbType.VarChar).Value = Trim(txtNome.Text)
        cmd.Parameters.Add("pendereco", OleDb.OleDbType.VarChar).Value = Trim(txtEndereco.Text)
        cmd.Parameters.Add("pbairro", OleDb.OleDbType.VarChar).Value = Trim(txtBairro.Text)
        cmd.Parameters.Add("pcidade", OleDb.OleDbType.VarChar).Value = Trim(txtCidade.Text)
        cmd.Parameters.Add("pestado", OleDb.OleDbType.VarChar).Value = Trim(txtEstado.Text)
        cmd.Parameters.Add("pcep", OleDb.OleDbType.VarChar).Value = Trim(txtCep.Text)
        cmd.Parameters.Add("pfone", OleDb.OleDbType.VarChar).Value = Trim(txtFone.Text)
        cmd.Parameters.Add("pfax", OleDb.OleDbType.VarChar).Value = Trim(txtFax.Text)
        cmd.Parameters.Add("pwebsite", OleDb.OleDbType.VarChar).Value = Trim(txtWebsite.Text)
        cmd.Parameters.Add("pemail", OleDb.OleDbType.VarChar).Value = Trim(txtEmail.Text)
        ' The options are tested from opt10 down, so with opt9 checked the value is 2, and opt7 is
        ' the fallback 0.
        cmd.Parameters.Add("paumentofonte", OleDb.OleDbType.Integer).Value = IIf(opt10.Checked, 3, IIf(opt9.Checked, 2, IIf(opt8.Checked, 1, 0)))
        cmd.Parameters.Add("pchkcoluna", OleDb.OleDbType.Integer).Value = IIf(chkColuna.Checked, 1, 0)
        cmd.Parameters.Add("precomendar", OleDb.OleDbType.VarChar).Value = Trim(txtRecomendar.Text)
        ' Writes "S" when the yes option is checked and "N" otherwise, matching the exact "S" test
        ' in Load.
        cmd.Parameters.Add("pfrasesemjuros", OleDb.OleDbType.VarChar).Value = IIf(optSimJuros.Checked, "S", "N")
        cmd.Parameters.Add("ptolerancia", OleDb.OleDbType.Double).Value = cmbTolerancia.EditValue
        cmd.Parameters.Add("pchkfranquiaauto", OleDb.OleDbType.Integer).Value = IIf(chkFranquiaAuto.Checked, 1, 0)
        cmd.Parameters.Add("pchkpremioliquido", OleDb.OleDbType.Integer).Value = IIf(chkPremioLiquido.Checked, 1, 0)
        cmd.Parameters.Add("pchkfranquiare", OleDb.OleDbType.Integer).Value = IIf(chkFranquiaRE.Checked, 1, 0)
        cmd.Parameters.Add("pchkpremioliquidore", OleDb.OleDbType.Integer).Value = IIf(chkPremioLiquidoRE.Checked, 1, 0)
        cmd.Parameters.Add("pchkfranquiapessoas", OleDb.OleDbType.Integer).Value = IIf(chkFranquiaPessoas.Checked, 1, 0)
        cmd.Parameters.Add("pchkpremioliquidopessoas", OleDb.OleDbType.Integer).Value = IIf(chkPremioLiquidoPessoas.Checked, 1, 0)
        cmd.Parameters.Add("pprefixo", OleDb.OleDbType.VarChar).Value = Trim(txtPrefixo.Text)
        cmd.Parameters.Add("pchkcarrega", OleDb.OleDbType.Integer).Value = IIf(chkCarrega.Checked, 1, 0)
        ' With the option off, 5000 is stored whatever the spin box shows.
        cmd.Parameters.Add("pqtdcarrega", OleDb.OleDbType.Integer).Value = IIf(chkCarrega.Checked, cmbCarrega.EditValue, 5000)
        cmd.Parameters.Add("pchklogosege", OleDb.OleDbType.Integer).Value = IIf(chkLogoSegE.Checked, 1, 0)
        cmd.Parameters.Add("pchklogosegi", OleDb.OleDbType.Integer).Value = IIf(chkLogoSegI.Checked, 1, 0)
        cmd.Parameters.Add("pchkgridemail", OleDb.OleDbType.Integer).Value = IIf(chkGridEmail.Checked, 1, 0)
        cmd.Parameters.Add("pchkgridimp", OleDb.OleDbType.Integer).Value = IIf(chkGridImp.Checked, 1, 0)
        cmd.Parameters.Add("ptextoforma", OleDb.OleDbType.VarChar).Value = Trim(txtTextoForma.Text)
        ' Phrase gives 0, blank space 2 and the logo option 1, the inverse of Load's Select Case.
        cmd.Parameters.Add("pusarlogo", OleDb.OleDbType.Integer).Value = IIf(optIfrase.Checked, 0, IIf(optIespaco.Checked, 2, 1))
        ' Added now without a value to keep its place in the positional order. Its value is set
        ' inside the transaction once the copy step has decided the name.
        cmd.Parameters.Add("pnomelogo", OleDb.OleDbType.VarChar)
        cmd.Parameters.Add("pcabl1texto", OleDb.OleDbType.VarChar).Value = Trim(txtLinha1.Text)
        cmd.Parameters.Add("pcabl2texto", OleDb.OleDbType.VarChar).Value = Trim(txtLinha2.Text)
        cmd.Parameters.Add("pcabl3texto", OleDb.OleDbType.VarChar).Value = Trim(txtLinha3.Text)
        ' SelectedIndex + 1 stores 1 to n for a choice and 0 for none. The third item gives 3, and
        ' no choice gives 0, which Load turns back into -1.
        cmd.Parameters.Add("pcabl1fonte", OleDb.OleDbType.Integer).Value = cmbLinha1.SelectedIndex + 1
        cmd.Parameters.Add("pcabl2fonte", OleDb.OleDbType.Integer).Value = cmbLinha2.SelectedIndex + 1
        cmd.Parameters.Add("pcabl3fonte", OleDb.OleDbType.Integer).Value = cmbLinha3.SelectedIndex + 1
        cmd.Parameters.Add("pcabl1negrito", OleDb.OleDbType.Integer).Value = IIf(chkNegrito1.Checked, 1, 0)
        cmd.Parameters.Add("pcabl2negrito", OleDb.OleDbType.Integer).Value = IIf(chkNegrito2.Checked, 1, 0)
        cmd.Parameters.Add("pcabl3negrito", OleDb.OleDbType.Integer).Value = IIf(chkNegrito3.Checked, 1, 0)
        cmd.Parameters.Add("pcabl1italico", OleDb.OleDbType.Integer).Value = IIf(chkItalico1.Checked, 1, 0)
        cmd.Parameters.Add("pcabl2italico", OleDb.OleDbType.Integer).Value = IIf(chkItalico2.Checked, 1, 0)
        cmd.Parameters.Add("pcabl3italico", OleDb.OleDbType.Integer).Value = IIf(chkItalico3.Checked, 1, 0)
        cmd.Parameters.Add("pmedidacabecalho", OleDb.OleDbType.Integer).Value = cmbCabecalho.SelectedIndex + 1
        cmd.Parameters.Add("pmedidarodape", OleDb.OleDbType.Integer).Value = cmbRodape.SelectedIndex + 1
        ' Like pnomelogo, this is given its value later, inside the transaction.
        cmd.Parameters.Add("pnomelogoe", OleDb.OleDbType.VarChar)
        cmd.Parameters.Add("pesmtp", OleDb.OleDbType.VarChar).Value = Trim(txtSMTP.Text)
        cmd.Parameters.Add("peusername", OleDb.OleDbType.VarChar).Value = Trim(txtUsuario.Text)
        cmd.Parameters.Add("pepassword", OleDb.OleDbType.VarChar).Value = Trim(txtSenha.Text)
        ' Val reads leading digits, so "587" gives 587, "25x" gives 25, and a blank or non-numeric
        ' text gives 0.
        cmd.Parameters.Add("pporta", OleDb.OleDbType.Integer).Value = Val(txtPorta.Text)
        cmd.Parameters.Add("pssl", OleDb.OleDbType.Integer).Value = IIf(chkSSL.Checked, 1, 0)
        cmd.Parameters.Add("pchkconfirmaemail", OleDb.OleDbType.Integer).Value = IIf(chkConfirmacao.Checked, 1, 0)
        ' An unchecked box stores "" even if the text box still holds an address, and Load then
        ' reads the box as unchecked.
        cmd.Parameters.Add("pecopia", OleDb.OleDbType.VarChar).Value = IIf(chkCopiaEmail.Checked, Trim(txtCopiaEmail.Text), "")
        cmd.Parameters.Add("peanexo", OleDb.OleDbType.VarChar).Value = IIf(chkAnexo.Checked, Trim(txtAnexo.Text), "")

        ' The file copies below sit inside the Try, but only the update is part of the
        ' transaction.
        cn.Open()
        Dim gravatrans As OleDb.OleDbTransaction = cn.BeginTransaction
        cmd.Transaction = gravatrans
        Try
            ' The copy comes before the update, so the database never names a file that is not in
            ' the folder. A new pick for the same kind overwrites the earlier file.
            If Trim(txtArqI.Text) = "" Then
                ' A blank text box clears nomelogo; nothing here removes the earlier file from the
                ' folder.
                wf_nomelogoi = ""
            ElseIf Trim(txtArqI.Text) <> "OK" Then
                ' The new name takes the last three characters of the path as its extension. For
                ' "C:\img\marca.jpg", of length 16, Mid from 14 gives "jpg", so the name is
                ' logocorretorai.jpg.
                wf_nomelogoi = "logocorretorai." & Mid(Trim(txtArqI.Text), Len(Trim(txtArqI.Text)) - 2, 3)
                IO.File.Copy(Trim(txtArqI.Text), wc_curdir & "\LogoCorretora\" & wf_nomelogoi, True)
            End If
            ' The same-as-print option discards any picked e-mail file, and nothing is copied for
            ' it. "OK" falls through both branches and keeps the name read at the start.
            If optEmailIgualImp.Checked Or Trim(txtLogoEmail.Text) = "" Then
                wf_nomelogoe = ""
            ElseIf Trim(txtLogoEmail.Text) <> "OK" Then
                wf_nomelogoe = "logocorretorae." & Mid(Trim(txtLogoEmail.Text), Len(Trim(txtLogoEmail.Text)) - 2, 3)
                IO.File.Copy(Trim(txtLogoEmail.Text), wc_curdir & "\LogoCorretora\" & wf_nomelogoe, True)
            End If
            cmd.Parameters("pnomelogo").Value = wf_nomelogoi
            cmd.Parameters("pnomelogoe").Value = wf_nomelogoe
            cmd.ExecuteNonQuery()
            gravatrans.Commit()
            ' Runs after Commit, still on the open connection, so dsParametros gets the values
            ' just written.
            carrega_tabela("parametros", "parametros", "nome", dsParametros)
            cn.Close()
        Catch ex As Exception
            ' After a Commit the transaction's Connection is Nothing. A failure in the reload
            ' therefore skips the rollback instead of raising a second error.
            If gravatrans.Connection IsNot Nothing Then gravatrans.Rollback()
            ' The shared connection is closed on any failure, whether it came from a copy, the
            ' update or the reload.
            If cn.State = ConnectionState.Open Then cn.Close()
            mensagem_erro2(Err.Description, Err.GetException.ToString, Err.Number)
            ' The form stays open with the user's entries so the save can be retried.
            Exit Sub
        End Try
        ' Reached only after a successful commit and reload.
        Me.Dispose()
    End Sub

    Private Sub cmdAjuda_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAjuda.Click
        ' Hands this form's name to frmHelp through wc_formhelp before showing it.
        wc_formhelp = Me.Name.ToString
        frmHelp.Show()
    End Sub
End Class
