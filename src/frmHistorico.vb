''' <summary>
''' Lists the history of quote wn_codorc (historicoarq), oldest first.
''' </summary>
Public Class frmHistorico
    ''' <summary>
    ''' Holds the history rows of the current quote, plus the evento column added in carrega_grid.
    ''' </summary>
    Public ds As New DataSet

    Private Sub frmHistorico_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "Histórico do Orçamento " & wn_codorc
        carrega_grid()
    End Sub

    Function carrega_grid() As Boolean
        Dim cmd As New OleDb.OleDbCommand
        cmd.Connection = cn
        cmd.CommandText = "select data,hora,tipo,destinatario,copia from historicoarq where codorc=@pcodorc order by data,hora"
        cmd.Parameters.Add("pcodorc", OleDb.OleDbType.Integer)
        cmd.Parameters("pcodorc").Value = wn_codorc

        ds.Clear()
        Dim adapter As New OleDb.OleDbDataAdapter(cmd)
        adapter.Fill(ds)
        cn.Close()

        ' tipo as the quote forms, frmPrincipal, the print and the e-mail centres write it.
        ds.Tables(0).Columns.Add("evento", GetType(String))
        For Each linha As DataRow In ds.Tables(0).Rows
            ' Val turns a NULL or non-numeric tipo into 0, so any code outside 1 to 7 leaves
            ' evento empty.
            Select Case Val(linha("tipo").ToString)
                Case 1 : linha("evento") = "Orçamento gravado"
                Case 2 : linha("evento") = "Impresso"
                Case 3 : linha("evento") = "Enviado por e-mail"
                Case 4 : linha("evento") = "E-mail não confirmado"
                Case 5 : linha("evento") = "Arquivo HTML gravado"
                Case 6 : linha("evento") = "Falha ao gravar o arquivo HTML"
                Case 7 : linha("evento") = "Cópia gerada"
            End Select
        Next

        ' Binding creates grid columns named after the table's columns, so the lookups below
        ' depend on the select list and on evento.
        dbgHistorico.DataSource = ds.Tables(0)
        dbgHistorico.Columns("tipo").Visible = False
        ' DisplayIndex 2 places Evento right after Data and Hora, while tipo stays hidden.
        dbgHistorico.Columns("evento").DisplayIndex = 2
        dbgHistorico.Columns("data").HeaderText = "Data"
        dbgHistorico.Columns("hora").HeaderText = "Hora"
        dbgHistorico.Columns("evento").HeaderText = "Evento"
        dbgHistorico.Columns("evento").Width = 160
        dbgHistorico.Columns("destinatario").HeaderText = "Destinatário"
        dbgHistorico.Columns("destinatario").Width = 130
        dbgHistorico.Columns("copia").HeaderText = "Cópia"
        dbgHistorico.Columns("copia").Width = 100
        trava_grid(dbgHistorico)
        Return True
    End Function

    Private Sub cmdVoltar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdVoltar.Click
        Me.Dispose()
    End Sub

    Private Sub cmdAjuda_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdAjuda.Click
        wc_formhelp = Me.Name.ToString
        frmHelp.Show()
    End Sub
End Class
