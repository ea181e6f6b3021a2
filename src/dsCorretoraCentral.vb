' Holds module-level state shared by all parts of the partial dsCorretoraCentral module:
' formatting settings kept as strings, size values as Single, a DataSet and text fields.
Option Strict Off
Option Explicit On
Imports System.Data.SqlClient
Imports DevExpress.XtraCharts
Imports DevExpress.XtraReports.UI
Imports PrisaTec.Padroes
Imports System.Web.HttpUtility

Partial Module dsCorretoraCentral
    Dim cor_letratit As String
    Dim cor_letrades As String
    Dim cor_celtit As String
    Dim cor_celdes As String
    Dim cor_borda As String
    Dim larg_tit As String
    Dim larg_cel As String
    Dim larg_celcobi As String
    Dim colspant As String
    Dim colspand As String
    Dim reportauto As String
    Dim wn_largura As Single
    Dim wn_altura As Single
    Dim wn_aux As Single
    Dim wc_largura As String
    Dim wc_altura As String
    Dim wc_cabecfranquia As String = ""
    Dim wc_cabecfranquia2 As String = ""

    Dim dsAux As New DataSet
    ''' <summary>
    ''' Public, unlike the rest, so code outside the module can read or set it.
    ''' </summary>
    Public wc_obs As String = ""
    Dim wn_aumentofonte As Integer = 0
    Dim wc_textoforma As String = ""

End Module
