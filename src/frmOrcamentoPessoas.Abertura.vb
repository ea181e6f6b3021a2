' Prepares the form on load by sizing and centring it, then deciding from wn_codorc whether an
' existing record or a new one is shown. The shared connection cn stays open for all loading
' steps. For an existing record, the branch row joined to that record is read into stRamo before
' the label and loaders run; a new record is labelled with today's date instead.
Partial Public Class frmOrcamentoPessoas
    Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "
#End Region

    Private Sub frmOrcamentoPessoas_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Activated
        txtSeguradora.Focus()
    End Sub

    Private Sub frmOrcamentoPessoas_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Size = New System.Drawing.Point(wn_widthform, wn_heightform)
        CenterToParent()
        wn_tipoorcamento = 3
        ' A wn_codorc of 0 gives wl_existe = False; any other value, such as 57, gives True.
        If wn_codorc = 0 Then
            wl_existe = False
        Else
            wl_existe = True
        End If

        wl_colunas = False
        criar_dataset()
        ' cn is closed in Finally, so it closes even when a loader throws.
        cn.Open()
        Try

            If wl_existe Then
                Dim wcmd As New OleDb.OleDbCommand
                wcmd.Connection = cn
                wcmd.CommandText = "select ramos.codigo,ramos.descricao,ramos.auto,ramos.pessoas,ramos.saude,ramos.poriof from ramos inner join orcamento on ramos.codigo=orcamento.codramo where orcamento.codorc=@pcodorc"
                wcmd.Parameters.Add("pcodorc", OleDb.OleDbType.Integer)
                wcmd.Parameters("pcodorc").Value = wn_codorc
                Dim wdr As OleDb.OleDbDataReader = wcmd.ExecuteReader
                Try
                ' If no row matches, stRamo keeps its earlier values, and lblRamo shows that
                ' description.
                If wdr.Read = True Then
                    stRamo.CODIGO = wdr.GetInt32(0)
                    stRamo.DESCRICAO = wdr.GetString(1)
                    stRamo.AUTO = wdr.GetString(2)
                    stRamo.PESSOAS = wdr.GetString(3)
                    stRamo.SAUDE = wdr.GetString(4)
                    stRamo.PORIOF = CSng(wdr.GetValue(5))
                End If
                Finally

                ' The reader is closed even when a getter throws.
                wdr.Close()
                End Try
            End If

            lblRamo.Text = stRamo.DESCRICAO

            carrega_seguradoras()
            carrega_fixos()
            limpar_campos_grids()
            carrega_clientes()

            If wl_existe = False Then
                lblCodOrc.Text = "Orçamento: NOVO - " & Rotinas.formatdate(Today)
                wd_dataorcamento = Today
            Else
                carrega_orcamento()
            End If

            ' Each button is shown only when its folder setting is non-empty.
            If wc_pastawinseg = "" Then
                cmdWinSeg.Visible = False
            Else
                cmdWinSeg.Visible = True
            End If

            If wc_pastasegflex = "" Then
                cmdSegFlex.Visible = False
            Else
                cmdSegFlex.Visible = True
            End If

        Finally
        cn.Close()
        End Try
        ' If an exception escapes the Try block, this line is skipped and wl_colunas stays False.
        wl_colunas = True
    End Sub

End Class
