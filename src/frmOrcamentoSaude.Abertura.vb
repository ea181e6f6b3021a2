' Loads a health insurance quote form. On load it sizes and centres the form and sets the quote
' type to 4. A nonzero wn_codorc marks an existing quote, whose branch row (joined through
' orcamento) is read into stRamo over the shared connection cn. It then fills the lists and either
' starts a new quote dated today or loads the saved one. The Finally block closes the reader and
' cn.
Imports System.Data.OleDb
Partial Public Class frmOrcamentoSaude
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each activation puts focus back on txtSeguradora.
    ''' </summary>
    Private Sub frmOrcamentoSaude_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Me.txtSeguradora.Focus()
    End Sub

    Private Sub frmOrcamentoSaude_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim cm_update As OleDbCommand
        Dim dr_resultoriof As OleDbDataReader = Nothing
        ' The Point converts to a Size with X as width and Y as height.
        Dim pp As New Point(wn_widthform, wn_heightform)

        Me.Size = CType(pp, Size)
        Me.CenterToParent()
        wn_tipoorcamento = 4
        ' Zero means no saved quote, so the branch query is skipped and the form starts as new.
        If wn_codorc = 0 Then
            wl_existe = False
        Else
            wl_existe = True
        End If
        ' wl_colunas stays False throughout loading and becomes True only after the Try block; an
        ' exception leaves it False.
        wl_colunas = False
        criar_dataset()
        cn.Open()
        Try
            If wl_existe Then
                cm_update = New OleDbCommand
                cm_update.Connection = cn
                cm_update.CommandText = "select ramos.codigo,ramos.descricao,ramos.auto,ramos.pessoas,ramos.saude,ramos.poriof from ramos inner join orcamento on ramos.codigo=orcamento.codramo where orcamento.codorc=@pcodorc"
                cm_update.Parameters.Add("pcodorc", OleDbType.Integer)
                cm_update.Parameters("pcodorc").Value = wn_codorc
                dr_resultoriof = cm_update.ExecuteReader()
                If dr_resultoriof.Read Then
                    stRamo.CODIGO = dr_resultoriof.GetInt32(0)
                    stRamo.DESCRICAO = dr_resultoriof.GetString(1)
                    stRamo.AUTO = dr_resultoriof.GetString(2)
                    stRamo.PESSOAS = dr_resultoriof.GetString(3)
                    stRamo.SAUDE = dr_resultoriof.GetString(4)
                    ' GetValue with CSng accepts any numeric column type for poriof.
                    stRamo.PORIOF = CSng(dr_resultoriof.GetValue(5))
                End If
                dr_resultoriof.Close()
            End If
            Me.lblRamo.Text = stRamo.DESCRICAO
            carrega_seguradoras()
            carrega_fixos()
            limpar_campos_grids()
            carrega_clientes()
            If Not wl_existe Then
                Me.lblCodOrc.Text = "Orçamento: NOVO - " & formatdate(Today)
                wd_dataorcamento = Today
            Else
                carrega_orcamento()
            End If
            ' An empty folder setting hides its button.
            If wc_pastawinseg = "" Then
                Me.cmdWinSeg.Visible = False
            Else
                Me.cmdWinSeg.Visible = True
            End If
            If wc_pastasegflex = "" Then
                Me.cmdSegFlex.Visible = False
            Else
                Me.cmdSegFlex.Visible = True
            End If
        Finally
            If dr_resultoriof IsNot Nothing AndAlso Not dr_resultoriof.IsClosed Then dr_resultoriof.Close()
            cn.Close()
        End Try
        wl_colunas = True

    End Sub

End Class
