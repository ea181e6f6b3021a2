''' <summary>
''' Link to SegFlex/ConecSeg: chooses the program's folder (the quote forms read its db\sfdb.mdb
''' or db\conecdb.mdb), kept in parametros.pastasegflex and in wc_pastasegflex, as frmWinSeg does
''' for WinSeg. An empty folder removes the link, and the quote forms hide their "Cliente SegFlex"
''' button.
''' </summary>
Public Class frmSegFlex
    Inherits frmWinSeg

    Public Sub New()
        Me.Label1.Text = "Pasta do SegFlex"
        Me.fbdPasta.Description = "Selecione a pasta do SegFlex ou do ConecSeg."
        Me.Name = "frmSegFlex"
        Me.Text = "Cliente SegFlex/ConecSeg"
    End Sub

    Protected Overrides ReadOnly Property coluna() As String
        Get
            Return "pastasegflex"
        End Get
    End Property

    Protected Overrides Property pasta() As String
        Get
            Return wc_pastasegflex
        End Get
        Set(ByVal value As String)
            wc_pastasegflex = value
        End Set
    End Property
End Class
