' Lists the rows of the ramos table in a grid, showing only the description column, and lets the
' user pick one. Load fills dsRamos through the shared connection cn and styles the grid. Clicks
' and key releases store the current row index in txtLinha, and a key press selects the row stored
' there. A double-click, a key press or the confirm button copies that row's fields into stRamo,
' sets wl_confirma to True and disposes the form; cancel disposes it without doing either.
Imports System.Data.OleDb
Imports System.Math
Public Class frmRamosSelecionar
    Public dsRamos As DataSet = New DataSet

    Private Sub frmRamosSelecionar_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        carrega_grid()
        ' Starting at 0 means a key press before any click or key release picks the first row.
        txtLinha.Text = 0
    End Sub

    Function carrega_grid()
        Dim Cmd As OleDbCommand

        Cmd = New OleDbCommand
        Cmd.CommandText = "select codigo,descricao,auto,pessoas," & _
                          "saude,poriof from ramos order by ordem"

        Cmd.Connection = cn

        ' Clearing first stops a repeated load from appending a second copy of the rows.
        dsRamos.Clear()
        Dim adapter As OleDbDataAdapter = New OleDbDataAdapter(Cmd)
        adapter.Fill(dsRamos)
        cn.Close()

        dbgRamos.DataSource = dsRamos.Tables(0)

        monta_grid()
        dbgRamos.Select()
        Return True
    End Function

    Function monta_grid() As Boolean
        '
        ' configuracao das colunas do grid
        '
        dbgRamos.Columns(0).Visible = False
        dbgRamos.Columns(1).Width = 240
        dbgRamos.Columns(1).HeaderText = "Ramos"
        ' Hidden columns stay in dsRamos, so confirmar_ramo can still read auto, pessoas, saude
        ' and poriof.
        For i = 2 To dbgRamos.Columns.Count - 1
            dbgRamos.Columns(i).Visible = False
        Next
        '
        ' configuração da grade de dados
        '
        dbgRamos.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        '
        Dim fontNormal As New Font(dbgRamos.DefaultCellStyle.Font.FontFamily, 7, FontStyle.Regular)
        dbgRamos.Columns(1).DefaultCellStyle.Font = fontNormal
        dbgRamos.RowHeadersVisible = False
        Dim stylAlternate As New DataGridViewCellStyle()
        stylAlternate.BackColor = Color.Beige
        dbgRamos.AlternatingRowsDefaultCellStyle = stylAlternate
        '
        trava_grid(dbgRamos)

        Return True
    End Function

    Private Sub cmdCancela_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancela.Click
        ' wl_confirma is not set here and stRamo is left unchanged.
        Me.Dispose()
    End Sub

    Private Sub cmdConfirma_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdConfirma.Click
        confirmar_ramo()
    End Sub


    Function confirmar_ramo()
        Dim linha As DataRow

        wl_confirma = True
        ' Grid row N is read as table row N, so both must keep the same order.
        linha = dsRamos.Tables(0).Rows(dbgRamos.CurrentRow.Index)
        stRamo.CODIGO = linha("codigo")
        stRamo.DESCRICAO = linha("descricao")
        stRamo.AUTO = linha("auto")
        stRamo.PESSOAS = linha("pessoas")
        stRamo.SAUDE = linha("saude")
        stRamo.PORIOF = linha("poriof")

        linha = Nothing

        Me.Dispose()

        Return True
    End Function

    Private Sub dbgRamos_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles dbgRamos.DoubleClick
        confirmar_ramo()
    End Sub

    Private Sub dbgRamos_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles dbgRamos.KeyPress
        Dim linha As Integer

        linha = Val(txtLinha.Text)
        ' KeyPress fires before KeyUp, so this row comes from the last click or key release, not
        ' from the key being pressed.
        dbgRamos.CurrentCell = dbgRamos.Item(1, linha)
        confirmar_ramo()
    End Sub


    Private Sub dbgRamos_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dbgRamos.KeyUp
        txtLinha.Text = dbgRamos.CurrentRow.Index
    End Sub


    Private Sub dbgRamos_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles dbgRamos.Click
        txtLinha.Text = dbgRamos.CurrentRow.Index
    End Sub


    Private Sub cmdAjuda_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdAjuda.Click
        wc_formhelp = Me.Name.ToString
        frmHelp.Show()
    End Sub

End Class
