''' <summary>
''' Main form. It opens the connections, runs the entry checks of procedimentos_entrada, checks user
''' and password and opens frmPrincipal. When frmPrincipal closes, the program ends.
''' </summary>
Public Class frmLogin

    ''' <summary>
    ''' The program's version. A database whose parametros.versao differs is upgraded by
    ''' frmAtualizacao.
    ''' </summary>
    Public Const wc_versaoprograma As String = "3.0"

    Private Sub frmLogin_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        AddHandler Application.Idle, AddressOf reabilita_janelas
        wc_versao = wc_versaoprograma
        wc_release = ""
        ' procedimentos_entrada reads the grid size from parametros on the server only.
        wn_qtdgrid = 5000
        abre_conexoes(Application.StartupPath)
        ' A station whose server folder was not chosen, or a failed entry check, ends the program.
        If wc_pathfile = "" OrElse procedimentos_entrada() = False Then
            Me.Dispose()
            Exit Sub
        End If
        cmbUsuario.DataSource = dsParametros.Tables("usuarios")
        cmbUsuario.DisplayMember = "descricao"
        cmbUsuario.ValueMember = "codigo"
        cmbUsuario.SelectedValue = wn_ultimologin
    End Sub

    ''' <summary>
    ''' Sets the folders and the three connection strings. The machine is the server ("S") when the
    ''' main database lies in pasta; otherwise it is a station ("E"), whose main database lies in the
    ''' server folder kept in tabela.nomepasta of the local database. An empty nomepasta is asked
    ''' for; if the user gives none, wc_pathfile stays empty.
    ''' </summary>
    Public Sub abre_conexoes(ByVal pasta As String)
        Dim wc_pastabanco As String = pasta
        wc_curdir = pasta
        wc_pathfile = ""
        cnConection.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & IO.Path.Combine(pasta, "conexao.mdb")
        cnSuporte.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & IO.Path.Combine(pasta, "Suporte", "suporte.mdb")
        If IO.File.Exists(IO.Path.Combine(pasta, "prisatec.mdb")) Then
            wc_tipodemaquina = "S"
        Else
            wc_tipodemaquina = "E"
            wc_pastabanco = pasta_servidor()
            If wc_pastabanco = "" Then Exit Sub
        End If
        wc_pathfile = IO.Path.Combine(wc_pastabanco, "prisatec.mdb")
        wc_pathfile_temp = IO.Path.Combine(wc_pastabanco, "prisatectemp.mdb")
        wc_pathfile_ldb = IO.Path.ChangeExtension(wc_pathfile, ".ldb")
        cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & wc_pathfile
    End Sub

    ''' <summary>
    ''' The server folder of a station, from tabela.nomepasta. When it is empty the user chooses it
    ''' and it is stored; returns "" when the user gives up.
    ''' </summary>
    Private Function pasta_servidor() As String
        Dim cmd As New OleDb.OleDbCommand
        cmd.Connection = cnConection
        cmd.CommandText = "select nomepasta from tabela"
        cnConection.Open()
        Dim wc_pasta As String = cmd.ExecuteScalar() & ""
        cnConection.Close()
        If Trim(wc_pasta) <> "" Then Return wc_pasta

        Dim dlgPasta As New FolderBrowserDialog
        dlgPasta.Description = "Selecione a pasta do Servidor onde está o banco de dados do PrisaTec."
        If dlgPasta.ShowDialog() <> DialogResult.OK Then Return ""
        wc_pasta = dlgPasta.SelectedPath

        Dim cmdgrava As New OleDb.OleDbCommand
        cmdgrava.Connection = cnConection
        cmdgrava.CommandText = "update tabela set nomepasta=@pnomepasta"
        cmdgrava.Parameters.Add("pnomepasta", OleDb.OleDbType.VarChar)
        cmdgrava.Parameters("pnomepasta").Value = wc_pasta
        Try
            cnConection.Open()
            cmdgrava.ExecuteNonQuery()
            cnConection.Close()
        Catch ex As Exception
            If cnConection.State = ConnectionState.Open Then cnConection.Close()
            mensagem_erro2(Err.Description, Err.GetException.ToString, Err.Number)
        End Try
        Return wc_pasta
    End Function

    ''' <summary>
    ''' Checks the password of user wn_codusuario of dsParametros("usuarios") and fills stUsuario.
    ''' produtores.senha holds criptSenha of the password; an empty senha means no password. Also
    ''' used by frmTrocaUsuario.
    ''' </summary>
    Public Shared Function confere_usuario(ByVal wn_codusuario As Integer, ByVal wc_senha As String) As Boolean
        Dim linhas() As DataRow = dsParametros.Tables("usuarios").Select("codigo = " & wn_codusuario)
        If linhas.Length = 0 Then
            mensagem("Selecione o usuário.")
            Return False
        End If
        With linhas(0)
            If Trim(.Item("senha").ToString) <> "" AndAlso criptSenha(wc_senha) <> .Item("senha").ToString Then
                mensagem("Senha inválida.")
                Return False
            End If
            stUsuario.CODUSUARIO = .Item("codigo")
            stUsuario.NOMEUSUARIO = .Item("descricao")
            stUsuario.TIPOUSUARIO = IIf(.Item("adm").ToString = "S", "S", "N")
        End With
        Return True
    End Function

    Private Sub cmdEntrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEntrar.Click
        If Not entrar(Val(cmbUsuario.SelectedValue & ""), txtSenha.Text) Then
            txtSenha.Text = ""
            txtSenha.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Checks user and password, records the user as the last login, and shows frmPrincipal. When
    ''' frmPrincipal closes, this form closes and the program ends.
    ''' </summary>
    Public Function entrar(ByVal wn_codusuario As Integer, ByVal wc_senha As String) As Boolean
        If Not confere_usuario(wn_codusuario, wc_senha) Then Return False
        grava_usuariologin()
        Me.Hide()
        frmPrincipal.ShowDialog()
        Me.Dispose()
        Return True
    End Function

    ''' <summary>
    ''' The last login is kept in parametros on the server and in the local tabela on a station.
    ''' </summary>
    Private Sub grava_usuariologin()
        Dim cmd As New OleDb.OleDbCommand
        Dim tran As OleDb.OleDbTransaction
        If wc_tipodemaquina = "S" Then
            cmd.Connection = cn
            cmd.CommandText = "update parametros set usuariologin=@pusuariologin"
        Else
            cmd.Connection = cnConection
            cmd.CommandText = "update tabela set usuariologin=@pusuariologin"
        End If
        cmd.Parameters.Add("pusuariologin", OleDb.OleDbType.Integer)
        cmd.Parameters("pusuariologin").Value = stUsuario.CODUSUARIO

        cmd.Connection.Open()
        tran = cmd.Connection.BeginTransaction
        cmd.Transaction = tran
        Try
            cmd.ExecuteNonQuery()
            tran.Commit()
            cmd.Connection.Close()
        Catch ex As Exception
            tran.Rollback()
            If cmd.Connection.State = ConnectionState.Open Then cmd.Connection.Close()
            mensagem_erro2(Err.Description, Err.GetException.ToString, Err.Number)
        End Try
    End Sub

    ''' <summary>
    ''' Under Mono a modal dialog that ends with Dispose, as this program's dialogs do, leaves the
    ''' windows it disabled disabled. A window with no open modal window above it is enabled again
    ''' and gets the Activated event that Windows gives the window below a closing dialog (Mono drops
    ''' a disabled window's deactivation, so it never activates it again).
    ''' </summary>
    Friend Shared Sub reabilita_janelas(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim abertas As List(Of Form) = Application.OpenForms.Cast(Of Form).ToList()
        For i As Integer = 0 To abertas.Count - 1
            If Not abertas(i).Enabled AndAlso Not abertas.Skip(i + 1).Any(Function(f) f.Visible AndAlso f.Modal) Then
                abertas(i).Enabled = True
                GetType(Form).GetMethod("OnActivated", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(abertas(i), {EventArgs.Empty})
            End If
        Next
    End Sub

    Private Sub cmdSair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSair.Click
        Me.Dispose()
    End Sub
End Class
