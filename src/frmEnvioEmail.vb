''' <summary>
''' Sends the message that frmCentraldeEmail built (its mail and smtp fields) and tells the user how
''' it went. wl_confirma is True only when the server took the message.
''' </summary>
Public Class frmEnvioEmail

    ''' <summary>
    ''' The sending is posted to the window, so it runs from the dialog's own loop once the waiting
    ''' text is on screen.
    ''' </summary>
    Private Sub frmEnvioEmail_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        wl_confirma = False
        Me.BeginInvoke(New MethodInvoker(AddressOf envia))
    End Sub

    Private Sub envia()
        Me.Refresh()
        Me.Cursor = Cursors.WaitCursor
        Try
            frmCentraldeEmail.smtp.Send(frmCentraldeEmail.mail)
            wl_confirma = True
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            mensagem("Não foi possível enviar o email. " & ex.Message & IIf(ex.InnerException Is Nothing, "", " " & ex.InnerException.Message))
        End Try
        Me.Cursor = Cursors.Default
        If wl_confirma Then
            mensagem("Email enviado com sucesso.")
        End If
        Me.Dispose()
    End Sub
End Class
