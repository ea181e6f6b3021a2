''' <summary>
''' Prints the quote for the row selected in frmPrincipal's grid, optionally after a FAX cover
''' page. Defaults come from the parametros, orcamento and produtores tables; inclui_dados reads
''' this form's controls and adds the history row of each print.
''' </summary>
Public Class frmCentraldeImpressao
    Public dsCores As New DataSet
    Dim wn_corpadrao As Integer
    Dim ds As New dsDados
    Dim dsCorretora As New DataSet

    Private Sub frmCentraldeImpressao_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        carrega_combos()
        ' This must run after carrega_combos, which fills dsCores and wn_corpadrao.
        cmbCor.SelectedIndex = posiciona_combo_dataset(dsCores, "", "codigo", wn_corpadrao)

        With frmPrincipal.DsRelatorio.orcamentos.Rows(wn_linhadev(frmPrincipal.GridView1))
            lblCodOrc.Text = "Orçamento: " & wn_codorc & " - " & formatdate(.Item("data"))
            lblRamo.Text = .Item("ramo")
            lblCliente.Text = .Item("cliente")
        End With

        txtRef.Text = "ORÇAMENTO DE SEGURO " & lblRamo.Text
        txtData.Text = formatdate(Today)
        chkFAX.Checked = False
        fraFax.Enabled = False
    End Sub

    ''' <summary>
    ''' Loads every default in one open connection. Parametros is read before orcamento because the
    ''' quote's colour falls back to corpadraoimp.
    ''' </summary>
    Function carrega_combos()
        Dim sql As New OleDb.OleDbCommand
        sql.CommandText = "select * from cores order by descricao"
        sql.Connection = cn
        Dim adp As New OleDb.OleDbDataAdapter(sql)

        Dim sqlAvisos As New OleDb.OleDbCommand
        sqlAvisos.CommandText = "select descricao from avisos order by ordem"
        sqlAvisos.Connection = cn

        Dim sqlOrc As New OleDb.OleDbCommand
        sqlOrc.Connection = cn
        sqlOrc.CommandText = "select corimp,cliente,fax from orcamento where codorc=@pcodorc"
        sqlOrc.Parameters.Add("pcodorc", OleDb.OleDbType.Integer)
        sqlOrc.Parameters("pcodorc").Value = wn_codorc

        Dim sqlParam As New OleDb.OleDbCommand
        sqlParam.Connection = cn
        sqlParam.CommandText = "select * from parametros"
        Dim adpParam As New OleDb.OleDbDataAdapter(sqlParam)

        Dim sqlContato As New OleDb.OleDbCommand
        sqlContato.Connection = cn
        sqlContato.CommandText = "select falarcom,chkasse from produtores where codigo=@pcodigo"
        sqlContato.Parameters.Add("pcodigo", OleDb.OleDbType.Integer)
        With frmPrincipal.DsRelatorio.orcamentos.Rows(wn_linhadev(frmPrincipal.GridView1))
            sqlContato.Parameters("pcodigo").Value = .Item("codprodutor")
        End With

        Dim dr As OleDb.OleDbDataReader
        Dim wn_i As Integer

        dsCores.Clear()
        dsCorretora.Clear()
        cmbAvisos.Items.Clear()
        cn.Open()
        adp.Fill(dsCores)
        adpParam.Fill(dsCorretora)
        ' For these flags 0 means off and any other value means on.
        chkLogo.Checked = (dsCorretora.Tables(0).Rows(0).Item("chklogosegi") <> 0)
        chkGrid.Checked = (dsCorretora.Tables(0).Rows(0).Item("chkgridimp") <> 0)

        dr = sqlAvisos.ExecuteReader
        While dr.Read()
            cmbAvisos.Items.Add(dr.GetValue(0).ToString)
        End While
        dr.Close()

        dr = sqlOrc.ExecuteReader
        dr.Read()
        wn_corpadrao = dr.GetInt32(0)
        ' A corimp of 0 means the quote has no scheme of its own, so the broker default is used.
        If wn_corpadrao = 0 Then
            wn_corpadrao = dsCorretora.Tables(0).Rows(0).Item("corpadraoimp")
        End If
        txtPara.Text = Trim(dr.GetValue(1).ToString)
        txtFax.Text = Trim(dr.GetValue(2).ToString)
        dr.Close()
        dr = sqlContato.ExecuteReader
        dr.Read()
        ' The cover page comes from the producer's contact name, or the broker's when it has none.
        If Trim(dr.GetValue(0).ToString) = "" Then
            txtDe.Text = Trim(dsCorretora.Tables(0).Rows(0).Item("nome"))
        Else
            txtDe.Text = Trim(dr.GetValue(0).ToString)
        End If
        chkAssinatura.Checked = (dr.GetValue(1) <> 0)
        dr.Close()
        cn.Close()

        cmbCor.Items.Clear()
        For wn_i = 0 To dsCores.Tables(0).Rows.Count - 1
            cmbCor.Items.Add(dsCores.Tables(0).Rows(wn_i).Item("descricao"))
        Next
        Return True
    End Function

    Private Sub chkFAX_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkFAX.CheckedChanged
        fraFax.Enabled = chkFAX.Checked
    End Sub

    ''' <summary>
    ''' inclui_dados fills ds (and writes orcamento.corimp and the historicoarq row, tipo 2), then
    ''' monta_impressao opens the preview, from which the user prints.
    ''' </summary>
    Private Sub cmdImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdImprimir.Click
        inclui_dados("I", ds, dsCorretora)
        monta_impressao(ds)
        Me.Dispose()
    End Sub

    Private Sub cmdCancela_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancela.Click
        Me.Dispose()
    End Sub

    Private Sub cmdAjuda_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAjuda.Click
        wc_formhelp = Me.Name.ToString
        frmHelp.Show()
    End Sub
End Class
