''' <summary>
''' Preferences: frmPreferencias opened from the main window, filled, saved and opened
''' again; the broker's name it saves is what Novo Orçamento asks for.
''' </summary>
Public Class PreferenciasTests

    ''' <summary>What the form shows, one entry per control filled below.</summary>
    Private Shared Function mostrado(ByVal p As frmPreferencias) As String()
        Return {p.txtNome.Text, p.txtEndereco.Text, p.txtBairro.Text, p.txtCidade.Text, p.txtEstado.Text, p.txtCep.Text, _
                p.txtFone.Text, p.txtFax.Text, p.txtWebsite.Text, p.txtEmail.Text, p.txtSMTP.Text, p.txtUsuario.Text, _
                p.txtSenha.Text, p.txtPorta.Text, p.chkSSL.Checked, p.chkGridImp.Checked, p.chkLogoSegI.Checked, _
                p.chkGridEmail.Checked, p.optIlogo.Checked, p.txtArqI.Text, p.cmbCabecalho.Text, p.txtTextoForma.Text}
    End Function

    <Fact>
    Public Sub Preferencias_salvas_reabertas_e_novo_orcamento_liberado()
        Ambiente.Inicia()
        Directory.CreateDirectory(Path.Combine(Ambiente.Pasta, "LogoCorretora"))
        Dim logo As String = Path.Combine(Ambiente.Pasta, "marca.bmp")
        ' A 20x10 bitmap saved as BMP gives the logo path a real image file.
        Using imagem As New Bitmap(20, 10)
            imagem.Save(logo, Imaging.ImageFormat.Bmp)
        End Using
        Dim f = abre_principal()

        clica(f.lstView, "lstNovo")
        ' Before any preferences exist, Novo must refuse with exactly this one message.
        Assert.Equal({"Antes de fazer orçamentos, acesse a opção PREFERÊNCIAS e cadastre as informações da corretora."}, Ambiente.Mensagens)

        Ambiente.AoAbrir(Of frmPreferencias)(Sub(p)
                                                 p.txtNome.Text = "CORRETORA MODELO"
                                                 p.txtEndereco.Text = "RUA DAS FLORES, 10"
                                                 p.txtBairro.Text = "CENTRO"
                                                 p.txtCidade.Text = "CAMPINAS"
                                                 p.txtEstado.Text = "SP"
                                                 p.txtCep.Text = "13010-000"
                                                 p.txtFone.Text = "1932320000"
                                                 p.txtFax.Text = "1932320001"
                                                 p.txtWebsite.Text = "www.modelo.test"
                                                 p.txtEmail.Text = "contato@modelo.test"
                                                 p.txtSMTP.Text = "smtp.modelo.test"
                                                 p.txtUsuario.Text = "contato"
                                                 p.txtSenha.Text = "segredo"
                                                 p.txtPorta.Text = "587"
                                                 p.chkSSL.Checked = True
                                                 p.chkGridImp.Checked = True
                                                 p.chkLogoSegI.Checked = True
                                                 p.optIlogo.Checked = True
                                                 ' Index 2 is read back as cmbCabecalho.Text "3" when
                                                 ' the form reopens.
                                                 p.cmbCabecalho.SelectedIndex = 2
                                                 p.txtTextoForma.Text = "PAGAMENTO"
                                                 ' What "Buscar Logo" leaves once the file is chosen.
                                                 p.txtArqI.Text = logo
                                                 p.cmdSalvar.PerformClick()
                                             End Sub)
        clica(f.lstView, "lstPreferencias")

        Dim reaberto() As String = Nothing
        Ambiente.AoAbrir(Of frmPreferencias)(Sub(p)
                                                 reaberto = mostrado(p)
                                                 ' Disposing closes the reopened form, so it only
                                                 ' reads and saves nothing.
                                                 p.Dispose()
                                             End Sub)
        clica(f.lstView, "lstPreferencias")

        ' chkGridEmail was never set, so it reads "False". txtArqI shows "OK" after reopening
        ' rather than the chosen path.
        Assert.Equal({"CORRETORA MODELO", "RUA DAS FLORES, 10", "CENTRO", "CAMPINAS", "SP", "13010-000", "1932320000", _
                      "1932320001", "www.modelo.test", "contato@modelo.test", "smtp.modelo.test", "contato", "segredo", "587", _
                      "True", "True", "True", "False", "True", "OK", "3", "PAGAMENTO"}, reaberto)
        ' The print side that frmCentraldeImpressao and inclui_dados read.
        With Ambiente.Consulta("select chkgridimp, chklogosegi, usarlogo, nomelogo from parametros").Rows(0)
            ' The flags are stored as 1 and read as Long.
            Assert.Equal({1L, 1L, 1L}, {CLng(.Item(0)), CLng(.Item(1)), CLng(.Item(2))})
            Assert.True(File.Exists(Path.Combine(Ambiente.Pasta, "LogoCorretora", CStr(.Item(3)))))
        End With

        Dim escolha_de_ramo As Boolean = False
        ' Saved preferences let Novo go on to the ramo dialog. Disposing that dialog ends the flow
        ' there.
        Ambiente.AoAbrir(Of frmRamosSelecionar)(Sub(r)
                                                    escolha_de_ramo = True
                                                    r.Dispose()
                                                End Sub)
        clica(f.lstView, "lstNovo")
        Assert.True(escolha_de_ramo)
        f.Close()
    End Sub

    <Fact>
    Public Sub Preferencias_recusadas_ao_usuario_comum()
        Ambiente.Inicia()
        stUsuario.TIPOUSUARIO = "N"
        Dim aberto As Boolean = False
        ' The flag records whether the form ever opens, and it must stay False for a
        ' non-administrator.
        Ambiente.AoAbrir(Of frmPreferencias)(Sub(p)
                                                 aberto = True
                                                 p.Dispose()
                                             End Sub)
        Dim f = abre_principal()

        clica(f.lstView, "lstPreferencias")

        Assert.False(aberto)
        ' The refusal must be the only message.
        Assert.Equal({"Somente o administrador do sistema tem acesso a esta opção."}, Ambiente.Mensagens)
        f.Close()
    End Sub

End Class
