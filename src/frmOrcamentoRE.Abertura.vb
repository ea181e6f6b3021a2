' Prepares this form for either a new or a saved record and keeps the cursor on txtSeguradora
' whenever the form is activated. Loading sizes and centres the form, decides from wn_codorc
' whether a saved record exists, and builds the dataset. It then runs every database step inside a
' single Open/Close of cn. While that connection is open it reads the branch row, fills the lookup
' lists and grids, and then either dates a new record today or loads the saved one. wl_colunas is
' False for the whole load.
Option Explicit On

Imports DevExpress.XtraEditors
Imports System.Math
Partial Public Class frmOrcamentoRE
    Inherits System.Windows.Forms.Form

    Private Sub frmOrcamentoRE_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        txtSeguradora.Focus()
    End Sub

    Private Sub frmOrcamentoRE_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim cmdBusca As OleDb.OleDbCommand
        Dim dtr As OleDb.OleDbDataReader

        Me.Size = New Point(WN_WIDTHFORM, WN_HEIGHTFORM)

        CenterToParent()

        wn_tipoorcamento = 2

        ' A zero wn_codorc means no saved record, so the new-record path is taken further down.
        If wn_codorc = 0 Then
            wl_existe = False
        Else
            wl_existe = True
        End If
        wl_colunas = False

        criar_dataset()

        cn.Open()
        Try

            If wl_existe Then
                cmdBusca = New OleDb.OleDbCommand
                cmdBusca.Connection = cn
                cmdBusca.CommandText = "select ramos.codigo,ramos.descricao,ramos.auto,ramos.pessoas,ramos.saude,ramos.poriof " & _
                                       "from ramos inner join orcamento on ramos.codigo=orcamento.codramo where orcamento.codorc=@pcodorc"
                cmdBusca.Parameters.Add("pcodorc", OleDb.OleDbType.Integer)
                cmdBusca.Parameters.Item("pcodorc").Value = wn_codorc
                dtr = cmdBusca.ExecuteReader()
                ' If no row matches, stRamo keeps whatever values it already held, and lblRamo
                ' shows that description.
                If dtr.Read() Then
                    stRamo.CODIGO = dtr.GetInt32(0)
                    stRamo.DESCRICAO = dtr.GetString(1)
                    stRamo.AUTO = dtr.GetString(2)
                    stRamo.PESSOAS = dtr.GetString(3)
                    stRamo.SAUDE = dtr.GetString(4)
                    stRamo.PORIOF = CSng(dtr.GetValue(5))
                End If
                dtr.Close()
            End If

            lblRamo.Text = stRamo.DESCRICAO

            ' These loaders run while cn is open, and the Finally closes it even if one of them
            ' throws.
            carrega_seguradoras()
            carrega_fixos()

            limpar_campos_grids()

            carrega_clientes()

            If Not wl_existe Then
                lblCodOrc.Text = "Orçamento: NOVO - " & formatdate(Today)
                wd_dataorcamento = Today
            Else
                carrega_orcamento()
            End If

            ' Each button is shown only when its folder setting is non-empty.
            If WC_PASTAWINSEG = "" Then
                cmdWinSeg.Visible = False
            Else
                cmdWinSeg.Visible = True
            End If
            If WC_PASTASEGFLEX = "" Then
                cmdSegFlex.Visible = False
            Else
                cmdSegFlex.Visible = True
            End If
        Finally
            cn.Close()
        End Try

        ' This is reached only when every load step succeeded; an exception leaves wl_colunas
        ' False.
        wl_colunas = True
    End Sub

End Class
