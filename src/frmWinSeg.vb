''' <summary>
''' Link to WinSeg: chooses the WinSeg folder (the quote forms read its dados.mdb), kept in
''' parametros.pastawinseg and in wc_pastawinseg. An empty folder removes the link, and the quote
''' forms hide their "Cliente WinSeg" button.
''' </summary>
Public Class frmWinSeg

    Private Sub frmWinSeg_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtPasta.Text = pasta
    End Sub

    Private Sub cmdBuscar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBuscar.Click
        If fbdPasta.ShowDialog() = DialogResult.OK Then
            txtPasta.Text = fbdPasta.SelectedPath
        End If
    End Sub

    Private Sub cmdSalvar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSalvar.Click
        Dim comando As New OleDb.OleDbCommand
        comando.Connection = cn
        comando.CommandText = "update parametros set " & coluna & "=@ppasta"
        comando.Parameters.Add("ppasta", OleDb.OleDbType.VarChar)
        comando.Parameters("ppasta").Value = Trim(txtPasta.Text)

        cn.Open()
        Dim transacao As OleDb.OleDbTransaction = cn.BeginTransaction()
        comando.Transaction = transacao
        Try
            comando.ExecuteNonQuery()
            transacao.Commit()
            cn.Close()
            pasta = Trim(txtPasta.Text)
            Me.Dispose()
        Catch ex As Exception
            transacao.Rollback()
            cn.Close()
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

    ' A coluna de parametros e a variável que guardam a pasta; frmSegFlex guarda a sua nas dele.
    Protected Overridable ReadOnly Property coluna() As String
        Get
            Return "pastawinseg"
        End Get
    End Property

    Protected Overridable Property pasta() As String
        Get
            Return wc_pastawinseg
        End Get
        Set(ByVal value As String)
            wc_pastawinseg = value
        End Set
    End Property
End Class
