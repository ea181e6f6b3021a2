''' <summary>
''' Selects a client of SegFlex or ConecSeg: the search of frmSelecionaClienteWinSeg over that program's database.
''' </summary>
Public Class frmSelecionaClienteSegFlex
    Inherits frmSelecionaClienteWinSeg

    Public Sub New()
        Me.Name = "frmSelecionaClienteSegFlex"
        Me.Text = "Selecionar Cliente SegFlex"
    End Sub

    Protected Overrides Function banco_clientes() As String
        ' O prefixo diz qual programa foi achado na pasta escolhida em Manutenção: "13" SegFlex, "16" ConecSeg.
        If wc_prefixosoftbusca = "16" Then
            Me.Text = "Selecionar Cliente ConecSeg"
            Return IO.Path.Combine(wc_pastasegflex, "db", "conecdb.mdb")
        End If
        Return IO.Path.Combine(wc_pastasegflex, "db", "sfdb.mdb")
    End Function
End Class
