''' <summary>
''' Restore: puts the chosen backup file in the place of the database file wc_pathfile. Only on
''' the server and while no one has the database open (lock file wc_pathfile_ldb), as the
''' compaction. wl_confirma = True after the copy, and frmPrincipal then closes the program, whose
''' loaded data are those of the replaced database.
''' </summary>
Public Class frmRestore

    Private Sub cmdBuscar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBuscar.Click
        ofdArquivo.FileName = ""
        If ofdArquivo.ShowDialog() = DialogResult.OK Then
            txtArquivo.Text = ofdArquivo.FileName
        End If
    End Sub

    Private Sub cmdRestaurar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRestaurar.Click
        If wc_tipodemaquina = "E" Then
            mensagem("Esta operação só pode ser realizada no servidor.")
            Exit Sub
        End If
        If Not System.IO.File.Exists(Trim(txtArquivo.Text)) Then
            mensagem("Selecione o arquivo de backup.")
            txtArquivo.Focus()
            Exit Sub
        End If
        If System.IO.File.Exists(wc_pathfile_ldb) Then
            mensagem("O banco de dados do PrisaTec está aberto. Feche o sistema em todas as estações antes de utilizar esta rotina.")
            Exit Sub
        End If

        Dim mgs As String = "Os dados atuais do PrisaTec serão substituídos pelos dados do backup " & Trim(txtArquivo.Text) & " e o programa será encerrado."
        mgs &= vbNewLine & vbNewLine & "Confirma a Operação ?"
        If MsgBox(mgs, vbYesNo, "Restaurar Backup") = MsgBoxResult.No Then Exit Sub

        Try
            System.IO.File.Copy(Trim(txtArquivo.Text), wc_pathfile, True)
            wl_confirma = True
            mensagem("Backup restaurado com sucesso. Entre novamente no PrisaTec.")
            Me.Dispose()
        Catch ex As Exception
            mensagem_erro2(Err.Description, Err.GetException.ToString, Err.Number)
        End Try
    End Sub

    Private Sub cmdSair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSair.Click
        Me.Dispose()
    End Sub

    Private Sub cmdAjuda_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAjuda.Click
        wc_formhelp = Me.Name.ToString
        frmHelp.Show()
    End Sub
End Class
