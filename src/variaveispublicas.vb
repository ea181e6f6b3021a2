' Holds application-wide state as public module fields. These include structures describing the
' current user, ramo, seguradora, produto and lookup table, shared OleDb connections, and flags
' that forms use to pass values to each other. frmBasicos, for instance, reads stBasicos to choose
' its table and title. It also sets wc_auxoperacao and wl_confirma before showing its maintenance
' dialog, and builds wc_formhelp before opening help.
Imports System.Data.OleDb
Module VariaveisPublicas

    Public stUsuario As StructureUsuario
    Public stRamo As StructureRamo
    Public stSeguradora As StructureSeguradora
    Public stProduto As StructureProduto
    Public stBasicos As StructureBasicos


    Public wc_curdir As String = ""
    Public wc_tipodemaquina As String
    Public wc_nomedamaquina As String
    Public wn_widthform As Integer
    Public wn_heightform As Integer
    Public wc_versao As String
    Public wn_codorc As Integer
    Public wl_carregaclientes As Boolean
    ''' <summary>
    ''' Reset to False before a dialog opens; the caller reloads only if it comes back True.
    ''' </summary>
    Public wl_confirma As Boolean
    Public wc_auxoperacao As String
    ''' <summary>
    ''' After a successful move, frmBasicos reads this as the moved row's former grid index to
    ''' reselect it.
    ''' </summary>
    Public wn_reg_move As Integer
    Public wc_tipopadrao As String
    Public wl_demo As Boolean
    ''' <summary>
    ''' frmBasicos closes this after each load and opens it only around its delete transaction.
    ''' </summary>
    Public cn As New OleDbConnection
    Public cnSuporte As New OleDbConnection
    Public cnConection As New OleDbConnection
    Public wc_pathfile As String
    Public wc_pathfile_temp As String
    Public wc_pathfile_ldb As String
    Public dsParametros As New DataSet
    Public wn_qtdcolunas As Byte
    Public wn_qtdgrid As Integer
    Public wc_release As String = ""
    Public htm As String
    Public wc_formusado As Form
    Public wc_pastawinseg As String
    Public wc_pastasegflex As String
    Public wc_formhelp As String
    Public wn_tipoorcamento As Byte
    Public wl_avisosenha As Boolean
    Public wn_pclausula As Integer
    Public wn_pseguradora As Integer
    Public wc_retclausula As String
    Public wl_manutencao As Boolean
    Public wn_ultimologin As Integer
    Public wc_tipoveiculoselecionar As String
    Public wc_versaomdb As String
    Public wc_prefixosoftbusca As String
    Public wc_tiporamoparcelavariavel As String
    Public wc_nomeclientealtera As String
    Public Structure StructureUsuario
        Dim CODUSUARIO As Integer
        Dim NOMEUSUARIO As String
        Dim TIPOUSUARIO As String
    End Structure
    Public Structure StructureRamo
        Dim CODIGO As Integer
        Dim DESCRICAO As String
        Dim AUTO As String
        Dim PESSOAS As String
        Dim SAUDE As String
        Dim PORIOF As Single
    End Structure
    Public Structure StructureSeguradora
        Dim CODIGO As Integer
        Dim DESCRICAO As String
        Dim METODO As Integer
    End Structure
    Public Structure StructureProduto
        Dim CODIGO As Integer
        Dim DESCRICAO As String
    End Structure
    ''' <summary>
    ''' TABELA and TITULO give frmBasicos its table and caption, and a non-empty CAMPOCODIGO names
    ''' the orcamento column checked before a delete.
    ''' </summary>
    Public Structure StructureBasicos
        Dim TABELA As String
        Dim TITULO As String
        Dim CAMPOCODIGO As String
        Dim CAMPOMAXLENGHT As Byte
    End Structure
End Module
