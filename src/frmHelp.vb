' Sizes the form slightly smaller than the stored main-window width and height, then looks up
' which help page belongs to the form named in wc_formhelp, using the help table over the shared
' connection cn. That page is loaded into the embedded browser, and the toolbar buttons move back,
' forward and print within it.
Imports System.Data.OleDb
Public Class frmHelp

    Dim wc_arquivohelp
    Private Sub frmHelp_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Size = New Point(wn_widthform - 20, wn_heightform - 20)
        Me.CenterToParent()
        Dim wc_arquivohelp As String = "http://www.helpdocs.example/help/"

        Dim cmd As New OleDbCommand
        ' ExecuteScalar reads only the first column of the first matching row, so duplicate
        ' entries yield one page.
        cmd.CommandText = "select nomehtm from help where nomeformulario=@pnomeformulario"

        ' OleDb binds parameters by position, so this single value fills the one placeholder.
        cmd.Parameters.Add("pnomeformulario", OleDbType.Char)
        cmd.Parameters("pnomeformulario").Value = wc_formhelp

        cmd.Connection = cn
        cn.Open()
        Dim nomehtm As String = Nothing
        ' Closing in Finally leaves cn closed even when the query throws.
        Try
            nomehtm = cmd.ExecuteScalar()
        Finally
            cn.Close()
        End Try

        If String.IsNullOrEmpty(nomehtm) Then
            mensagem("Não há página de ajuda cadastrada para este formulário.")
            Exit Sub
        End If

        Try
            ' The page name gets ".htm" appended to the base address, so "cadastro" becomes
            ' "cadastro.htm".
            Me.webHelp.Navigate(wc_arquivohelp + nomehtm + ".htm")
        Catch ex As Exception
            mensagem("Não foi possível abrir o navegador Internet Explorer.")
        End Try
    End Sub


    Private Sub strEsquerda_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles strEsquerda.Click
        webHelp.GoBack()
    End Sub

    Private Sub strDireita_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles strDireita.Click
        webHelp.GoForward()
    End Sub

    Private Sub strImprime_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles strImprime.Click
        webHelp.ShowPrintDialog()
    End Sub
End Class
