''' <summary>
''' Backup: copies the database file wc_pathfile into the chosen folder as
''' prisatec_yyyyMMdd.mdb (a second backup on the same day replaces the first). Refused while the
''' lock file wc_pathfile_ldb shows that the database is open, as the compaction does.
''' </summary>
Public Class frmBackup

    Private Sub cmdBuscar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBuscar.Click
        If fbdPasta.ShowDialog() = DialogResult.OK Then
            txtPasta.Text = fbdPasta.SelectedPath
        End If
    End Sub

    Private Sub cmdBackup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBackup.Click
        If Not System.IO.Directory.Exists(Trim(txtPasta.Text)) Then
            mensagem("Selecione a pasta onde será gravado o backup.")
            txtPasta.Focus()
            Exit Sub
        End If
        If System.IO.File.Exists(wc_pathfile_ldb) Then
            mensagem("O banco de dados do PrisaTec está aberto. Feche o sistema em todas as estações antes de utilizar esta rotina.")
            Exit Sub
        End If

        Dim wc_destino As String = System.IO.Path.Combine(Trim(txtPasta.Text), "prisatec_" & Format(Today, "yyyyMMdd") & ".mdb")
        Try
            System.IO.File.Copy(wc_pathfile, wc_destino, True)
            mensagem("Backup gravado no arquivo " & wc_destino & ".")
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
