<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Test fixture: fresh copies of the three databases behind the licence check, and automatic
''' answers to the message boxes and modal dialogs that the code under test opens.
''' </summary>
Public Module Ambiente

    ''' <summary>Texts of the message boxes answered since Inicia.</summary>
    Public Mensagens As New List(Of String)
    ''' <summary>Answer given to Yes/No questions.</summary>
    Public Resposta As MsgBoxResult = MsgBoxResult.Yes
    ''' <summary>Folder holding this test's databases.</summary>
    Public Pasta As String = ""

    Private acoes As New Dictionary(Of Type, Action(Of Form))
    Private atendidos As New List(Of Form)
    Private WithEvents relogio As Timer

    Public Sub Inicia()
        descarta_formularios()
        Mensagens.Clear()
        Resposta = MsgBoxResult.Yes
        acoes.Clear()
        atendidos.Clear()
        If relogio IsNot Nothing Then relogio.Dispose()
        relogio = New Timer With {.Interval = 50}
        relogio.Start()

        Dim origem As String = IO.Path.GetDirectoryName(GetType(Ambiente).Assembly.Location)
        Pasta = IO.Path.Combine(IO.Path.GetTempPath(), "prisatec_" & Guid.NewGuid.ToString("N"))
        IO.Directory.CreateDirectory(IO.Path.Combine(Pasta, "Suporte"))
        IO.File.Copy(IO.Path.Combine(origem, "prisatec.mdb"), IO.Path.Combine(Pasta, "prisatec.mdb"))
        IO.File.Copy(IO.Path.Combine(origem, "Suporte", "suporte.mdb"), IO.Path.Combine(Pasta, "Suporte", "suporte.mdb"))
        IO.File.Copy(IO.Path.Combine(origem, "conexao.mdb"), IO.Path.Combine(Pasta, "conexao.mdb"))

        wl_demo = False
        wl_carregaclientes = False
        wl_confirma = False
        wc_versao = frmLogin.wc_versaoprograma
        wc_release = ""
        Global.PrisaTec.My.MyProject.Forms.frmLogin.abre_conexoes(Pasta)

        ' dsParametros as procedimentos_entrada loads it, without its licence checks.
        criar_tabela("parametros", dsParametros)
        criar_tabela("controle", dsParametros)
        criar_tabela("usuarios", dsParametros)
        cn.Open()
        carrega_tabela("parametros", "parametros", "nome", dsParametros)
        carrega_tabela("controle", "controle", "primeira", dsParametros)
        carrega_tabela("usuarios", "produtores", "ordem", dsParametros)
        cn.Close()
        ' What procedimentos_entrada takes from parametros on the server (the seed names no folders).
        wn_qtdgrid = 5000
        wc_pastawinseg = ""
        wc_pastasegflex = ""
        wc_versaomdb = dsParametros.Tables("parametros").Rows(0).Item("versao")

        Dim adm As DataRow = dsParametros.Tables("usuarios").Select("adm = 'S'")(0)
        stUsuario.CODUSUARIO = adm("codigo")
        stUsuario.NOMEUSUARIO = adm("descricao")
        stUsuario.TIPOUSUARIO = "S"
    End Sub

    ''' <summary>When the code under test shows a form of type T modally, runs acao on it.</summary>
    Public Sub AoAbrir(Of T As Form)(ByVal acao As Action(Of T))
        acoes(GetType(T)) = Sub(f) acao(CType(f, T))
    End Sub

    Public Sub Executa(ByVal sql As String, ParamArray valores() As Object)
        Using con = abre_banco(), cmd = comando(con, sql, valores)
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    Public Function Consulta(ByVal sql As String, ParamArray valores() As Object) As DataTable
        Dim tabela As New DataTable
        Using con = abre_banco(), cmd = comando(con, sql, valores), leitor = cmd.ExecuteReader()
            tabela.Load(leitor)
        End Using
        Return tabela
    End Function

    Private Function abre_banco() As Mono.Data.Sqlite.SqliteConnection
        Dim con As New Mono.Data.Sqlite.SqliteConnection("Data Source=" & IO.Path.Combine(Pasta, "prisatec.mdb"))
        con.Open()
        Return con
    End Function

    Private Function comando(ByVal con As Mono.Data.Sqlite.SqliteConnection, ByVal sql As String, ByVal valores() As Object) As Mono.Data.Sqlite.SqliteCommand
        Dim cmd As New Mono.Data.Sqlite.SqliteCommand(sql, con)
        For Each v In valores
            cmd.Parameters.Add(New Mono.Data.Sqlite.SqliteParameter With {.Value = v})
        Next
        Return cmd
    End Function

    ''' <summary>The program's forms left by an earlier test are discarded, so each test starts clean.</summary>
    Private Sub descarta_formularios()
        Dim formularios = Global.PrisaTec.My.MyProject.Forms
        For Each campo In formularios.GetType().GetFields(Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.NonPublic)
            Dim f = TryCast(campo.GetValue(formularios), Form)
            If f IsNot Nothing Then
                If Not f.IsDisposed Then f.Dispose()
                campo.SetValue(formularios, Nothing)
            End If
        Next
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            f.Dispose()
        Next
    End Sub

    ''' <summary>
    ''' Answers the modal windows that are open: message boxes with Resposta, dialogs with
    ''' AoAbrir's action (a dialog with no action is closed). The answer is posted to the window, so
    ''' that it runs from the modal loop and not inside this Tick.
    ''' </summary>
    Private Sub relogio_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles relogio.Tick
        Dim abertas = Application.OpenForms.Cast(Of Form).Where(Function(x) x.Visible AndAlso Not x.IsDisposed).ToList()
        For Each f As Form In atendidos.Where(Function(x) x.IsDisposed).ToList()
            restaura(f)
            atendidos.Remove(f)
        Next
        For Each f As Form In abertas
            If Not f.Modal OrElse Not f.Visible OrElse atendidos.Contains(f) Then Continue For
            atendidos.Add(f)
            Dim janela As Form = f
            janela.BeginInvoke(New MethodInvoker(Sub() responde(janela)))
        Next
    End Sub

    Private Sub responde(ByVal f As Form)
        Dim tipo As Type = f.GetType()
        If tipo.Name = "MessageBoxForm" Then
            Mensagens.Add(CStr(campo_privado(f, "msgbox_text")))
            Select Case CType(campo_privado(f, "msgbox_buttons"), MessageBoxButtons)
                Case MessageBoxButtons.OK
                    f.DialogResult = DialogResult.OK
                Case MessageBoxButtons.OKCancel
                    f.DialogResult = IIf(Resposta = MsgBoxResult.Cancel, DialogResult.Cancel, DialogResult.OK)
                Case Else
                    f.DialogResult = CType(Resposta, DialogResult)
            End Select
        ElseIf acoes.ContainsKey(tipo) Then
            Try
                acoes(tipo)(f)
            Catch ex As Exception
                Mensagens.Add("Falha em AoAbrir(" & tipo.Name & "): " & ex.ToString)
                If Not f.IsDisposed Then f.Close()
            End Try
        Else
            f.Close()
        End If
        restaura(f)
    End Sub

    ''' <summary>
    ''' Mono re-enables the windows that a modal dialog disabled only when the dialog closes, not
    ''' when it is disposed (as the program's dialogs end), and it keeps the disposed dialog in its
    ''' lists of modal windows; the window below then stays disabled and cannot be closed. This
    ''' runs the program's own repair at once and cleans Mono's lists.
    ''' </summary>
    Private Sub restaura(ByVal f As Form)
        If Not f.IsDisposed Then Exit Sub
        Dim estatico = Reflection.BindingFlags.Static Or Reflection.BindingFlags.NonPublic
        frmLogin.reabilita_janelas(Nothing, EventArgs.Empty)
        TryCast(GetType(Form).GetField("modal_dialogs", estatico)?.GetValue(Nothing), Collections.ArrayList)?.Remove(f)
        Dim x11 As Type = GetType(Form).Assembly.GetType("System.Windows.Forms.XplatUIX11")
        Dim pilha = TryCast(x11?.GetField("ModalWindows", estatico)?.GetValue(Nothing), Collections.Stack)
        If pilha Is Nothing Then Exit Sub
        Dim vivas = pilha.ToArray().Where(Function(h) Control.FromHandle(CType(h, IntPtr)) IsNot Nothing AndAlso Not Control.FromHandle(CType(h, IntPtr)).IsDisposed).Reverse().ToList()
        If vivas.Count = pilha.Count Then Exit Sub
        pilha.Clear()
        For Each h In vivas
            pilha.Push(h)
        Next
    End Sub

    Private Function campo_privado(ByVal f As Form, ByVal nome As String) As Object
        Return f.GetType().GetField(nome, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(f)
    End Function

End Module
