''' <summary>
''' Runs the startup licence and registration checks and decides whether the program may continue.
''' procedimentos_entrada loads the parametros, controle and usuarios tables into the shared
''' dsParametros dataset. It then either takes the demo path or, when the database version matches
''' the program version, calls the registration, release and blacklist routines and
''' valida_entrada_sistema. Each online routine builds a one-row DataSet from the local controle and
''' parametros tables over the shared connection cn and sends it to a web service or to a SQL Server
''' database. It writes the answer both to the controle table and to the cached controle row in
''' dsParametros, so checks later in the same session see the new values. The
''' controle.datawebservice date schedules the next online check, and most answers push it forward
''' by a fixed number of days. The routines open and close cn themselves, so they must be entered
''' with cn closed.
''' </summary>
Module Validacao

    ''' <summary>
    ''' Returns False if the user cancels registration, fails valida_entrada_sistema or cancels the
    ''' update form; otherwise it returns True. The tables are created before carrega_tabela fills
    ''' them, so later Rows(0) reads find a table even when its source is empty.
    ''' </summary>
    Public Function procedimentos_entrada() As Boolean

        criar_tabela("parametros", dsParametros)
        criar_tabela("controle", dsParametros)
        criar_tabela("usuarios", dsParametros)
        Dim cmd As New OleDb.OleDbCommand

        If wc_tipodemaquina = "S" Then
            cmd.CommandText = "select usuariologin from parametros"
            cmd.Connection = cn
        Else
            cmd.CommandText = "select usuariologin from tabela"
            cmd.Connection = cnConection
        End If
        ' cn stays open across the three loads and the scalar query. It is closed before the
        ' dialogs and online checks run, because those routines call cn.Open themselves, and
        ' opening an already open connection throws.
        cn.Open()

        carrega_tabela("parametros", "parametros", "nome", dsParametros)
        ' In demo mode controle is not loaded, and the demo branch below never reads it.
        If wl_demo = False Then carrega_tabela("controle", "controle", "primeira", dsParametros)
        carrega_tabela("usuarios", "produtores", "ordem", dsParametros)
        If wc_tipodemaquina = "S" Then
            ' The login query runs only for machine type "S"; its result goes to wn_ultimologin.
            wn_ultimologin = cmd.ExecuteScalar
        End If
        cn.Close()
        If wl_demo = True Then
            frmDemo.ShowDialog()
            ' relatorio <> 1 makes controle_demo report the installation. On success it writes
            ' relatorio=1 to the database, so the report is attempted on every demo startup until
            ' the service accepts it.
            With dsParametros.Tables("parametros").Rows(0)
                If .Item("relatorio") <> 1 Then
                    controle_demo()
                End If
            End With
            ' Demo mode always loads at most 5000 grid rows and skips every licence check,
            ' reaching Return True directly.
            wn_qtdgrid = 5000
        Else
            Dim wc_primeira As String
            ' Assumes controle holds at least one row; an empty controle table throws here, before
            ' any check runs.
            wc_primeira = dsParametros.Tables("controle").Rows(0)("primeira")
            wc_versaomdb = dsParametros.Tables("parametros").Rows(0).Item("versao")
            '**** Pede o registro no primeiro login
            If wc_primeira = "1" Then
                mensagem("Você está acessando o PrisaTec pela primeira vez. Na próxima tela digite o Número do Registro que você recebeu por email.")
                ' wl_confirma is reset before the dialog, so startup continues only if frmRegistro
                ' sets it to True. wl_avisosenha keeps the first-login state for other code, and
                ' it is set to False on every other login.
                wl_avisosenha = True
                wl_confirma = False
                frmRegistro.ShowDialog()
                If wl_confirma = False Then
                    Return False
                End If
            Else
                wl_avisosenha = False
            End If
            '***** fim

            '---- quantidade de linhas impressas no dataGrid
            If wc_tipodemaquina = "S" Then
                ' chkcarrega = 0 uses the fixed 5000-row limit; any other value uses the user's
                ' qtdcarrega. For example, chkcarrega 1 with qtdcarrega 300 loads 300 rows.
                If dsParametros.Tables("parametros").Rows(0)("chkcarrega") = 0 Then
                    wn_qtdgrid = 5000
                Else
                    wn_qtdgrid = dsParametros.Tables("parametros").Rows(0)("qtdcarrega")
                End If
                If IsDBNull(dsParametros.Tables("parametros").Rows(0).Item("pastawinseg")) Then
                    wc_pastawinseg = ""
                Else
                    wc_pastawinseg = dsParametros.Tables("parametros").Rows(0).Item("pastawinseg")
                End If
                ' The column may be missing from the loaded table, so its presence is checked
                ' before Item is read; a missing column and a null value both give "".
                If dsParametros.Tables("parametros").Columns.Contains("pastasegflex") = False Then
                    wc_pastasegflex = ""
                ElseIf IsDBNull(dsParametros.Tables("parametros").Rows(0).Item("pastasegflex")) Then
                    wc_pastasegflex = ""
                Else
                    wc_pastasegflex = dsParametros.Tables("parametros").Rows(0).Item("pastasegflex")
                End If
            End If
            '---- Validações do funcionamento
            If Trim(wc_versaomdb) = Trim(wc_versao) Then
                ' The online checks run only when the database version equals the program version;
                ' a mismatch goes to the update form further down instead.
                With dsParametros.Tables("controle").Rows(0)
                    ' An unregistered serial ("N") whose datapregistro passes data_1_menorigual_2
                    ' against Today is registered online. On success registra2_serial_produto sets
                    ' serialregistrada to "S" and datawebservice to Today+5 in this cached row, so
                    ' the blocks below read the new values at once.
                    If (.Item("serialregistrada") = "N") Then
                        If data_1_menorigual_2(.Item("datapregistro"), Today) Then
                            registra2_serial_produto("ENTRADA")
                        End If
                    End If
                    '**** serial já foi registrado . agora checa se as trava já foram verificadas
                    If (.Item("serialregistrada") = "S") Then
                        ' With the serial registered and the check date due, an empty liberacao
                        ' asks libera_produto for a release. A registration made just above has
                        ' already moved datawebservice five days ahead, so that date comparison
                        ' decides whether this call happens in the same pass.
                        If data_1_menorigual_2(.Item("datawebservice"), Today) Then
                            If Trim(.Item("liberacao").ToString) = "" Then
                                If .Item("bloqueio") = "N" Then
                                    libera_produto(dsParametros.Tables("parametros").Rows(0).Item("versao"))
                                End If
                            End If
                        End If
                    End If
                    ' This block re-reads the cached row after libera_produto may have changed it.
                    ' Each libera_produto outcome moves datawebservice ahead, sets bloqueio to
                    ' "S", or leaves liberacao empty in the cache, so a release call above is not
                    ' followed by a blacklist call with stale data.
                    If (.Item("serialregistrada") = "S") Then
                        If data_1_menorigual_2(.Item("datawebservice"), Today) Then
                            If Trim(.Item("liberacao").ToString) <> "" Then
                                If .Item("bloqueio") = "N" Then
                                    listanegra_produto(dsParametros.Tables("parametros").Rows(0).Item("versao"))
                                End If
                            End If
                        End If
                    End If
                End With

            End If
            '----------------------------------------------------

            If Trim(wc_versaomdb) = Trim(wc_versao) Then
                ' The system validation runs only on a matching version; on a mismatch the update
                ' form below decides instead.
                If valida_entrada_sistema() = False Then
                    Return False
                End If
            End If

            '---- Atualiza as tabelas quando existir uma versão nova
            If Trim(wc_versaomdb) <> Trim(wc_versao) Then
                ' As with registration, only frmAtualizacao setting wl_confirma to True lets
                ' startup continue after the tables are updated.
                wl_confirma = False
                frmAtualizacao.ShowDialog()
                If wl_confirma = False Then
                    Return False
                End If
            End If


        End If
        Return True
    End Function
    ''' <summary>
    ''' Adds a help entry for a form/page pair unless one already exists, and always returns True.
    ''' cn must already be open, because neither command opens it. OleDb binds parameters by
    ''' position, so the Add order must follow the order of the placeholders in each SQL text.
    ''' </summary>
    Public Function novo_htm(ByVal wc_nomeformulario As String, ByVal wc_nomehtm As String, ByVal wc_obs As String) As Boolean
        Dim cmd As New OleDb.OleDbCommand
        Dim cmdins As OleDb.OleDbCommand
        Dim dr As OleDb.OleDbDataReader
        cmd.Connection = cn
        cmd.CommandText = "select * from help where nomeformulario=@pnomeformulario and nomehtm=@pnomehtm"
        cmd.Parameters.Add("pnomeformulario", OleDb.OleDbType.VarChar)
        cmd.Parameters.Add("pnomehtm", OleDb.OleDbType.VarChar)
        cmd.Parameters("pnomeformulario").Value = wc_nomeformulario
        cmd.Parameters("pnomehtm").Value = wc_nomehtm
        '----------------------------------------------------------------------
        cmdins = New OleDb.OleDbCommand
        cmdins.Connection = cn
        cmdins.CommandText = "insert into help (nomeformulario,nomehtm,obs) values (@pnomeformulario,@pnomehtm,@pobs)"
        cmdins.Parameters.Add("pnomeformulario", OleDb.OleDbType.VarChar)
        cmdins.Parameters.Add("pnomehtm", OleDb.OleDbType.VarChar)
        cmdins.Parameters.Add("pobs", OleDb.OleDbType.VarChar)
        cmdins.Parameters("pnomeformulario").Value = wc_nomeformulario
        cmdins.Parameters("pnomehtm").Value = wc_nomehtm
        cmdins.Parameters("pobs").Value = wc_obs
        '------------------------------------------------
        Dim wl_ok As Boolean = False
        dr = cmd.ExecuteReader
        If dr.Read Then wl_ok = True
        ' The reader is closed before the insert, because a second command cannot run on the same
        ' OleDb connection while a reader is open.
        dr.Close()

        If wl_ok = False Then
            cmdins.ExecuteNonQuery()
        End If
        Return True
    End Function
    ''' <summary>
    ''' Weighted digit sum of the first ten characters: each character's Val is multiplied by its
    ''' 1-based position. Characters that are not digits, and positions past the end of the string,
    ''' add 0. For example, "1234567890" gives 1*1+2*2+...+9*9+0*10 = 285.
    ''' </summary>
    Public Function soma_serial(ByVal wc_serial As String) As Integer
        Dim wn_valor As Integer
        Dim wn_cont As Integer
        wn_valor = 0
        For wn_cont = 1 To 10 Step 1
            wn_valor = wn_valor + (Val(Mid(wc_serial, wn_cont, 1)) * wn_cont)
        Next
        Return wn_valor
    End Function
    ''' <summary>
    ''' Runs the checks in a fixed order: serial checksum, validity signature, expiry with release
    ''' password, then the lock flag. The first failure shows a message and returns False. The With
    ''' block reads the cached controle row, so changes that libera_produto makes to the cache
    ''' during this method are visible to the checks that follow it.
    ''' </summary>
    Public Function valida_entrada_sistema() As Boolean
        Dim wc_suporte As String
        Dim wc_mensagem As String
        wc_suporte = dsParametros.Tables("parametros").Rows(0).Item("suporte")
        With dsParametros.Tables("controle").Rows(0)
            '**************************************************************

            '                          VALIDA O SISTEMA

            '**************************************************************
            '**************************************************************

            '                          VALIDA O SISTEMA

            '**************************************************************
            If Trim(wc_versaomdb) <> "2.15" Then
                ' Skipped for the one database version named in the condition. Otherwise the
                ' soma_serial checksum of controle.serial must equal parametros.relatorio, the
                ' same field the demo path sets to 1.
                If soma_serial(.Item("serial").ToString) <> dsParametros.Tables("parametros").Rows(0).Item("relatorio") Then
                    mensagem("Falha na validação do sistema. Favor entrar em contato com nosso suporte pelo e-mail " & wc_suporte & " e informe o número de registro " & dsParametros.Tables("controle").Rows(0).Item("registro") & ".")
                    Return False
                End If
            End If

            '                      VALIDA A VALIDADE
            If criptSenha(formatdate(.Item("validade"))) <> .Item("conferencia") Then
                ' The formatted validade, passed through criptSenha, must equal conferencia.
                ' libera_produto's extension answer writes both fields from the same returned date
                ' text, which keeps them paired.
                mensagem("Falha na validade do sistema. Favor entrar em contato com nosso suporte pelo e-mail " & wc_suporte & " e informe o número de registro " & dsParametros.Tables("controle").Rows(0).Item("registro") & ".")
                Return False
            End If
            If dtos(.Item("validade")) <= dtos(Today) Then
                ' Once validade is reached, criptSenha(registro) must match liberacao. The
                ' catch-all answer in libera_produto stores the service's text in liberacao, so
                ' that text is what this comparison accepts.
                If criptSenha(.Item("registro")) <> .Item("liberacao").ToString Then
                    If .Item("serialregistrada") = "S" Then
                        libera_produto(dsParametros.Tables("parametros").Rows(0).Item("versao"))
                    End If
                    ' validade is read again from the cache because libera_produto may have
                    ' extended it. The expiry message appears only if the date still has not
                    ' moved.
                    If dtos(.Item("validade")) <= dtos(Today) Then
                        wc_mensagem = "A Senha de Liberação do software não foi cadastrada e o período de utilização expirou. Entre em contato via e-mail pelo endereço " & wc_suporte & ", assunto : PEDIDO DE SENHA DE LIBERAÇÃO. Na mensagem, informe o Nome, o CNPJ e o Telefone de sua corretora."
                        mensagem(wc_mensagem)
                        Return False
                    End If
                End If
            End If
            '                      VALIDA A TRAVA
            If .Item("bloqueio") = "S" Then
                ' A locked product offers one online attempt. libera_produto updates the cached
                ' bloqueio, which is read right after. A "TRAVA" answer or an exception in that
                ' call leaves bloqueio at "S", so the check fails.
                wc_mensagem = "Falha na validade do sistema. Favor entrar em contato com nosso suporte pelo e-mail " & wc_suporte & " e informe o número de registro " & .Item("registro").ToString & "."
                wc_mensagem = wc_mensagem & vbCr & vbCr & "Quer tentar validação online ?"
                If MsgBox(wc_mensagem, vbYesNo, "Validação") = vbYes Then
                    libera_produto(dsParametros.Tables("parametros").Rows(0).Item("versao"))
                    ' The empty Then branch means bloqueio is now "N" and validation continues.
                    If .Item("bloqueio") = "N" Then
                    Else
                        mensagem("Não foi possível fazer validação online.")
                        Return False
                    End If

                Else
                    Return False
                End If
            End If
            '**************************************************************
            '                       FIM DA VALIDAÇÃO DO SISTEMA
            '**************************************************************

        End With
        '----- Caso tenha passado na validação vai até aqui
        Return True
    End Function
    ''' <summary>
    ''' Same flow as registra2_serial_produto, but sends the DataSet through the webautorun service.
    ''' Returns True when there is nothing to do or the answer is "0". Returns False on "TRAVA" or
    ''' an exception. Any other answer writes nothing and leaves the return value at the Boolean
    ''' default, False.
    ''' </summary>
    Public Function registra_serial_produto(ByVal wc_tipo As String) As Boolean
        Dim objwsp As New webautorun.Service
        Dim cmdc As New OleDb.OleDbCommand
        Dim cmdp As New OleDb.OleDbCommand
        Dim drc As OleDb.OleDbDataReader
        Dim dsSerial As New DataSet
        Dim dr As DataRow
        Dim dt As New DataTable
        Dim cmdUPdatas As OleDb.OleDbCommand
        Dim cmdtrava As OleDb.OleDbCommand
        Dim wc_retorno As String


        '--------- monta o dataset Serial

        dsSerial.Tables.Add(dt)
        ' The column names here are the names the readers below fill and the DataSet carries to
        ' the service; both selects return their fields in this same order.
        dsSerial.Tables(0).Columns.Add("registro", GetType(String))
        dsSerial.Tables(0).Columns.Add("validade", GetType(Date))
        dsSerial.Tables(0).Columns.Add("serial", GetType(String))
        dsSerial.Tables(0).Columns.Add("serialregistrada", GetType(String))
        dsSerial.Tables(0).Columns.Add("datapregistro", GetType(Date))
        dsSerial.Tables(0).Columns.Add("nome", GetType(String))
        dsSerial.Tables(0).Columns.Add("endereco", GetType(String))
        dsSerial.Tables(0).Columns.Add("bairro", GetType(String))
        dsSerial.Tables(0).Columns.Add("cidade", GetType(String))
        dsSerial.Tables(0).Columns.Add("estado", GetType(String))
        dsSerial.Tables(0).Columns.Add("cep", GetType(String))
        dsSerial.Tables(0).Columns.Add("fone", GetType(String))
        dsSerial.Tables(0).Columns.Add("fax", GetType(String))
        dsSerial.Tables(0).Columns.Add("website", GetType(String))
        dsSerial.Tables(0).Columns.Add("email", GetType(String))
        dsSerial.Tables(0).Columns.Add("versao", GetType(String))
        dsSerial.Tables(0).Columns.Add("tipo", GetType(String))
        cmdc.Connection = cn
        cmdp.Connection = cn
        cmdc.CommandText = "select registro,validade,serial,serialregistrada,datapregistro from controle"
        cmdp.CommandText = "select nome,endereco,bairro,cidade,estado,cep,fone,fax,website,email,versao from parametros"
        ' cn is opened here and closed before the web call, so the connection is never held open
        ' during the network request.
        cn.Open()
        dr = dsSerial.Tables(0).NewRow
        '-------  registro,validade e serial

        drc = cmdc.ExecuteReader
        If drc.Read = True Then
            dr("registro") = IIf(IsDBNull(drc.GetValue(0)), "", drc.GetString(0))
            dr("validade") = IIf(IsDBNull(drc.GetValue(1)), Today, drc.GetDateTime(1))
            dr("serial") = IIf(IsDBNull(drc.GetValue(2)), "", drc.GetString(2))
            dr("serialregistrada") = IIf(IsDBNull(drc.GetValue(3)), "", drc.GetString(3))
            dr("datapregistro") = IIf(IsDBNull(drc.GetValue(4)), "", drc.GetDateTime(4))
        End If
        drc.Close()

        '--- nome,endereco,bairro,cidade,estado,cep,fone,fax,website,email,versao
        drc = cmdp.ExecuteReader
        If drc.Read = True Then
            dr("nome") = IIf(IsDBNull(drc.GetValue(0)), "", drc.GetString(0))
            dr("endereco") = IIf(IsDBNull(drc.GetValue(1)), "", drc.GetString(1))
            dr("bairro") = IIf(IsDBNull(drc.GetValue(2)), "", drc.GetString(2))
            dr("cidade") = IIf(IsDBNull(drc.GetValue(3)), "", drc.GetString(3))
            dr("estado") = IIf(IsDBNull(drc.GetValue(4)), "", drc.GetString(4))
            dr("cep") = IIf(IsDBNull(drc.GetValue(5)), "", drc.GetString(5))
            dr("fone") = IIf(IsDBNull(drc.GetValue(6)), "", drc.GetString(6))
            dr("fax") = IIf(IsDBNull(drc.GetValue(7)), "", drc.GetString(7))
            dr("website") = IIf(IsDBNull(drc.GetValue(8)), "", drc.GetString(8))
            dr("email") = IIf(IsDBNull(drc.GetValue(9)), "", drc.GetString(9))
            dr("versao") = IIf(IsDBNull(drc.GetValue(10)), "", drc.GetString(10))
        End If
        ' tipo carries the caller's label, for example "ENTRADA" from the startup flow.
        dr("tipo") = wc_tipo
        drc.Close()
        cn.Close()
        dsSerial.Tables(0).Rows.Add(dr)
        dsSerial.AcceptChanges()
        ' The three early exits read the row just loaded from the database, not dsParametros. An
        ' already registered serial, a registration date not yet reached, or an empty nome in
        ' parametros all skip the online call and return True.
        With dsSerial.Tables(0).Rows(0)
            '---- se já estiver registrada vai embora
            If (.Item("serialregistrada") = "S") Then Return True
            '---- se vencer a data tem de relgistrar
            If data_1_menorigual_2(.Item("datapregistro"), Today) = False Then Return True
            '---- se ainda não}o tiver nome. ainda não colocou o analista responsável
            If .Item("nome") = "" Then Return True

        End With

        '---------------------------------- registra na web
        Try
            ' "0" marks the serial registered and schedules the next online check. Registering on
            ' day D sets datawebservice to D+5 in both the database and the cache. The update has
            ' no WHERE clause, because controle is treated as a single row throughout.
            wc_retorno = objwsp.registrar_serial(dsSerial)
            Select Case wc_retorno
                Case "0"
                    cmdUPdatas = New OleDb.OleDbCommand
                    cmdUPdatas.Connection = cn
                    cmdUPdatas.CommandText = "update controle set serialregistrada='S',datawebservice=@pdatawebservice"
                    cmdUPdatas.Parameters.Add("pdatawebservice", OleDb.OleDbType.Date)
                    cmdUPdatas.Parameters("pdatawebservice").Value = Today.AddDays(5)
                    dsParametros.Tables("controle").Rows(0).Item("serialregistrada") = "S"
                    dsParametros.Tables("controle").Rows(0).Item("datawebservice") = Today.AddDays(5)
                    cn.Open()
                    cmdUPdatas.ExecuteNonQuery()
                    cn.Close()
                    registra_serial_produto = True
                ' "TRAVA" also marks the serial registered, so registration is not retried, but it
                ' sets bloqueio to "S". valida_entrada_sistema then stops at its lock check unless
                ' an online release clears it.
                Case "TRAVA"
                    cmdtrava = New OleDb.OleDbCommand
                    cmdtrava.Connection = cn
                    cmdtrava.CommandText = "update controle set serialregistrada='S',datawebservice=@pdatawebservice,bloqueio='S'"
                    cmdtrava.Parameters.Add("pdatawebservice", OleDb.OleDbType.Date)
                    cmdtrava.Parameters("pdatawebservice").Value = Today.AddDays(5)
                    dsParametros.Tables("controle").Rows(0).Item("bloqueio") = "S"
                    dsParametros.Tables("controle").Rows(0).Item("serialregistrada") = "S"
                    dsParametros.Tables("controle").Rows(0).Item("datawebservice") = Today.AddDays(5)
                    cn.Open()
                    cmdtrava.ExecuteNonQuery()
                    cn.Close()
                    registra_serial_produto = False
                ' Any other answer, including the "X" from a failed remote call, writes nothing.
                ' serialregistrada stays "N", so the next startup tries to register again.
                Case Else
            End Select

        Catch ex As Exception

            Return False
        End Try
  
    End Function
    ''' <summary>
    ''' The variant the startup flow uses: it builds the same one-row DataSet and applies the same
    ''' early exits, but hands the row to registrar2_serial. The return value follows the same
    ''' rules: True when skipped or on "0", and False on "TRAVA", on any other answer, or on an
    ''' exception.
    ''' </summary>
    Public Function registra2_serial_produto(ByVal wc_tipo As String) As Boolean
        Dim cmdc As New OleDb.OleDbCommand
        Dim cmdp As New OleDb.OleDbCommand
        Dim drc As OleDb.OleDbDataReader
        Dim dsSerial As New DataSet
        Dim dr As DataRow
        Dim dt As New DataTable
        Dim cmdUPdatas As OleDb.OleDbCommand
        Dim cmdtrava As OleDb.OleDbCommand
        Dim wc_retorno As String


        '--------- monta o dataset Serial

        dsSerial.Tables.Add(dt)
        dsSerial.Tables(0).Columns.Add("registro", GetType(String))
        dsSerial.Tables(0).Columns.Add("validade", GetType(Date))
        dsSerial.Tables(0).Columns.Add("serial", GetType(String))
        dsSerial.Tables(0).Columns.Add("serialregistrada", GetType(String))
        dsSerial.Tables(0).Columns.Add("datapregistro", GetType(Date))
        dsSerial.Tables(0).Columns.Add("nome", GetType(String))
        dsSerial.Tables(0).Columns.Add("endereco", GetType(String))
        dsSerial.Tables(0).Columns.Add("bairro", GetType(String))
        dsSerial.Tables(0).Columns.Add("cidade", GetType(String))
        dsSerial.Tables(0).Columns.Add("estado", GetType(String))
        dsSerial.Tables(0).Columns.Add("cep", GetType(String))
        dsSerial.Tables(0).Columns.Add("fone", GetType(String))
        dsSerial.Tables(0).Columns.Add("fax", GetType(String))
        dsSerial.Tables(0).Columns.Add("website", GetType(String))
        dsSerial.Tables(0).Columns.Add("email", GetType(String))
        dsSerial.Tables(0).Columns.Add("versao", GetType(String))
        dsSerial.Tables(0).Columns.Add("tipo", GetType(String))
        cmdc.Connection = cn
        cmdp.Connection = cn
        cmdc.CommandText = "select registro,validade,serial,serialregistrada,datapregistro from controle"
        cmdp.CommandText = "select nome,endereco,bairro,cidade,estado,cep,fone,fax,website,email,versao from parametros"
        cn.Open()
        dr = dsSerial.Tables(0).NewRow
        '-------  registro,validade e serial

        drc = cmdc.ExecuteReader
        If drc.Read = True Then
            dr("registro") = IIf(IsDBNull(drc.GetValue(0)), "", drc.GetString(0))
            dr("validade") = IIf(IsDBNull(drc.GetValue(1)), Today, drc.GetDateTime(1))
            dr("serial") = IIf(IsDBNull(drc.GetValue(2)), "", drc.GetString(2))
            dr("serialregistrada") = IIf(IsDBNull(drc.GetValue(3)), "", drc.GetString(3))
            dr("datapregistro") = IIf(IsDBNull(drc.GetValue(4)), "", drc.GetDateTime(4))
        End If
        drc.Close()

        '--- nome,endereco,bairro,cidade,estado,cep,fone,fax,website,email,versao
        drc = cmdp.ExecuteReader
        If drc.Read = True Then
            dr("nome") = IIf(IsDBNull(drc.GetValue(0)), "", drc.GetString(0))
            dr("endereco") = IIf(IsDBNull(drc.GetValue(1)), "", drc.GetString(1))
            dr("bairro") = IIf(IsDBNull(drc.GetValue(2)), "", drc.GetString(2))
            dr("cidade") = IIf(IsDBNull(drc.GetValue(3)), "", drc.GetString(3))
            dr("estado") = IIf(IsDBNull(drc.GetValue(4)), "", drc.GetString(4))
            dr("cep") = IIf(IsDBNull(drc.GetValue(5)), "", drc.GetString(5))
            dr("fone") = IIf(IsDBNull(drc.GetValue(6)), "", drc.GetString(6))
            dr("fax") = IIf(IsDBNull(drc.GetValue(7)), "", drc.GetString(7))
            dr("website") = IIf(IsDBNull(drc.GetValue(8)), "", drc.GetString(8))
            dr("email") = IIf(IsDBNull(drc.GetValue(9)), "", drc.GetString(9))
            dr("versao") = IIf(IsDBNull(drc.GetValue(10)), "", drc.GetString(10))
        End If
        ' wc_tipo is stored in the row and ends up in the tipo column of the softregistrado
        ' insert.
        dr("tipo") = wc_tipo
        drc.Close()
        cn.Close()
        dsSerial.Tables(0).Rows.Add(dr)
        dsSerial.AcceptChanges()
        ' The same early exits apply, using the database values just read.
        With dsSerial.Tables(0).Rows(0)
            '---- se já estiver registrada vai embora
            If (.Item("serialregistrada") = "S") Then Return True
            '---- se vencer a data tem de relgistrar
            If data_1_menorigual_2(.Item("datapregistro"), Today) = False Then Return True
            '---- se ainda não}o tiver nome. ainda não colocou o analista responsável
            If .Item("nome") = "" Then Return True

        End With

        '---------------------------------- registra na web
        Try
            ' registrar2_serial returns "X" rather than throwing when the connection or a command
            ' fails. "X" falls into Case Else, so a failed attempt changes nothing locally.
            wc_retorno = registrar2_serial(dsSerial)
            Select Case wc_retorno
                Case "0"
                    cmdUPdatas = New OleDb.OleDbCommand
                    cmdUPdatas.Connection = cn
                    cmdUPdatas.CommandText = "update controle set serialregistrada='S',datawebservice=@pdatawebservice"
                    cmdUPdatas.Parameters.Add("pdatawebservice", OleDb.OleDbType.Date)
                    cmdUPdatas.Parameters("pdatawebservice").Value = Today.AddDays(5)
                    dsParametros.Tables("controle").Rows(0).Item("serialregistrada") = "S"
                    dsParametros.Tables("controle").Rows(0).Item("datawebservice") = Today.AddDays(5)
                    cn.Open()
                    cmdUPdatas.ExecuteNonQuery()
                    cn.Close()
                    registra2_serial_produto = True
                ' Same lock handling as the web-service variant: the serial counts as registered,
                ' bloqueio becomes "S", and datawebservice moves to Today+5.
                Case "TRAVA"
                    cmdtrava = New OleDb.OleDbCommand
                    cmdtrava.Connection = cn
                    cmdtrava.CommandText = "update controle set serialregistrada='S',datawebservice=@pdatawebservice,bloqueio='S'"
                    cmdtrava.Parameters.Add("pdatawebservice", OleDb.OleDbType.Date)
                    cmdtrava.Parameters("pdatawebservice").Value = Today.AddDays(5)
                    dsParametros.Tables("controle").Rows(0).Item("bloqueio") = "S"
                    dsParametros.Tables("controle").Rows(0).Item("serialregistrada") = "S"
                    dsParametros.Tables("controle").Rows(0).Item("datawebservice") = Today.AddDays(5)
                    cn.Open()
                    cmdtrava.ExecuteNonQuery()
                    cn.Close()
                    registra2_serial_produto = False
                Case Else
            End Select

        Catch ex As Exception
            Return False
        End Try

    End Function
    ''' <summary>
    ''' Registers the serial directly in a SQL Server database, inside one transaction. A registro
    ''' found in listanegra, a compras row with codsituacao 3 or 4, or no compras row at all gives
    ''' "TRAVA". Any other compras row gives "0". Every non-"X" result inserts a softregistrado row,
    ''' and each "TRAVA" also inserts a travados row. A failed open or command gives "X".
    ''' </summary>
    Public Function registrar2_serial(ByVal dsSerial As DataSet) As String
        Try
            ' This local cn is a SqlConnection and shadows the module's OleDb cn for the rest of
            ' this function.
            Dim cn As New SqlClient.SqlConnection
            cn.ConnectionString = "User ID=<usuario>;PWD=<senha>;Initial Catalog=<banco>;Connect Timeout=20;Data Source=licencas.example,1433"
            '----------
            Dim cmdbusca As New SqlClient.SqlCommand
            Dim drselect As SqlClient.SqlDataReader
            cmdbusca.Connection = cn
            cmdbusca.CommandText = "select qtde from listanegra where registro=@pregistro"
            cmdbusca.Parameters.Add("pregistro", SqlDbType.VarChar)
            ' Expects dsSerial to hold at least one row with the registro and serial columns built
            ' by registra2_serial_produto.
            cmdbusca.Parameters("pregistro").Value = dsSerial.Tables(0).Rows(0).Item("registro")
            '-----------------------------------------------------------------
            Dim cmdacerto As New SqlClient.SqlCommand
            Dim drverifica As SqlClient.SqlDataReader
            cmdacerto.Connection = cn
            cmdacerto.CommandText = "select codsituacao from compras where registro=@pregistro"
            cmdacerto.Parameters.Add("pregistro", SqlDbType.VarChar)
            cmdacerto.Parameters("pregistro").Value = dsSerial.Tables(0).Rows(0).Item("registro")
            '-----------------------------------------------------------
            Dim cmdlistanegra As New SqlClient.SqlCommand
            cmdlistanegra.Connection = cn
            cmdlistanegra.CommandText = "insert into travados (data,registro,serial) values (@pdata,@pregistro,@pserial)"
            cmdlistanegra.Parameters.Add("pdata", SqlDbType.SmallDateTime)
            cmdlistanegra.Parameters.Add("pregistro", SqlDbType.VarChar)
            cmdlistanegra.Parameters.Add("pserial", SqlDbType.VarChar)
            cmdlistanegra.Parameters("pdata").Value = Today
            cmdlistanegra.Parameters("pregistro").Value = dsSerial.Tables(0).Rows(0).Item("registro")
            cmdlistanegra.Parameters("pserial").Value = dsSerial.Tables(0).Rows(0).Item("serial")
            '------------------------------------------------------------------

            Dim cmd As New SqlClient.SqlCommand
            cmd.Connection = cn
            cmd.CommandText = "insert into softregistrado (registro,validade,serial,nome,endereco,bairro,cidade,estado,cep,fone,fax,website,email,versao,dataregistro,tipo) values (@pregistro,@pvalidade,@pserial,@pnome,@pendereco,@pbairro,@pcidade,@pestado,@pcep,@pfone,@pfax,@pwebsite,@pemail,@pversao,@pdataregistro,@ptipo)"
            cmd.Parameters.Add("pregistro", SqlDbType.VarChar)
            cmd.Parameters.Add("pvalidade", SqlDbType.SmallDateTime)
            cmd.Parameters.Add("pserial", SqlDbType.VarChar)
            cmd.Parameters.Add("pnome", SqlDbType.VarChar)
            cmd.Parameters.Add("pendereco", SqlDbType.VarChar)
            cmd.Parameters.Add("pbairro", SqlDbType.VarChar)
            cmd.Parameters.Add("pcidade", SqlDbType.VarChar)
            cmd.Parameters.Add("pestado", SqlDbType.VarChar)
            cmd.Parameters.Add("pcep", SqlDbType.VarChar)
            cmd.Parameters.Add("pfone", SqlDbType.VarChar)
            cmd.Parameters.Add("pfax", SqlDbType.VarChar)
            cmd.Parameters.Add("pwebsite", SqlDbType.VarChar)
            cmd.Parameters.Add("pemail", SqlDbType.VarChar)
            cmd.Parameters.Add("pversao", SqlDbType.VarChar)
            cmd.Parameters.Add("pdataregistro", SqlDbType.SmallDateTime)
            cmd.Parameters.Add("ptipo", SqlDbType.VarChar)
            With dsSerial.Tables(0).Rows(0)
                cmd.Parameters("pregistro").Value = .Item("registro")
                cmd.Parameters("pvalidade").Value = .Item("validade")
                cmd.Parameters("pserial").Value = .Item("serial")
                cmd.Parameters("pnome").Value = .Item("nome")
                cmd.Parameters("pendereco").Value = .Item("endereco")
                cmd.Parameters("pbairro").Value = .Item("bairro")
                cmd.Parameters("pcidade").Value = .Item("cidade")
                cmd.Parameters("pestado").Value = .Item("estado")
                cmd.Parameters("pcep").Value = .Item("cep")
                cmd.Parameters("pfone").Value = .Item("fone")
                cmd.Parameters("pfax").Value = .Item("fax")
                cmd.Parameters("pwebsite").Value = .Item("website")
                cmd.Parameters("pemail").Value = .Item("email")
                cmd.Parameters("pversao").Value = .Item("versao")
                cmd.Parameters("pdataregistro").Value = Today
                cmd.Parameters("ptipo").Value = .Item("tipo")
            End With
            Try
                ' A failed open returns "X" before any transaction exists, so nothing needs
                ' rolling back.
                cn.Open()
            Catch ex As Exception
                If cn.State = ConnectionState.Open Then
                    cn.Close()
                End If
                Return "X"
            End Try
            '** Inicia a transação
            Dim trans As SqlClient.SqlTransaction
            ' SqlClient requires every command that runs on a connection with a pending local
            ' transaction to have its Transaction property set, so all four commands are attached
            ' before any of them runs.
            trans = cn.BeginTransaction
            '*** executa todos dentro da transaçãoo
            cmdbusca.Transaction = trans
            cmdacerto.Transaction = trans
            cmd.Transaction = trans
            cmdlistanegra.Transaction = trans
            '-- faz o teste

            Try
                '----- verifica se o registo já está registrado
                drselect = cmdbusca.ExecuteReader
                '** se ele já estiver registrado quer dizer que teve problema financeiro. então apenas atualiza a data da ultima tentativa
                If drselect.Read = True Then
                    ' Each reader is closed before the inserts because, without multiple active
                    ' result sets, SqlClient allows only one open reader per connection.
                    drselect.Close()
                    cmd.ExecuteNonQuery()
                    cmdlistanegra.ExecuteNonQuery()
                    trans.Commit()
                    cn.Close()
                    Return "TRAVA"

                End If
                drselect.Close()
                '-----------------
                '---- verifica a situação da compra. Só não faz o registro de o registro caso tenha acordo com ctf
                drverifica = cmdacerto.ExecuteReader
                '** se ele já estiver registrado quer dizer que teve problema financeiro. então apenas atualiza a data da ultima tentativa
                If drverifica.Read = True Then
                    Dim wn_cod As Integer
                    ' GetInt32 throws if codsituacao is null or not a 32-bit integer. The catch
                    ' then rolls back and returns "X".
                    wn_cod = drverifica.GetInt32(0)

                    ' Codes 3 and 4 lock the product; any other code, such as 2, records only the
                    ' softregistrado row and returns "0".
                    If wn_cod = 3 Or wn_cod = 4 Then
                        drverifica.Close()
                        cmd.ExecuteNonQuery()
                        cmdlistanegra.ExecuteNonQuery()
                        trans.Commit()
                        cn.Close()
                        Return "TRAVA"
                    End If
                    drverifica.Close()
                    cmd.ExecuteNonQuery()
                    '------------------------------------------------------
                    trans.Commit()
                    cn.Close()
                    Return "0"
                End If
                '----------------------------------------------------------
                drverifica.Close()
                ' No compras row for this registro: it is registered and also recorded in
                ' travados, then "TRAVA" is returned.
                cmd.ExecuteNonQuery()
                cmdlistanegra.ExecuteNonQuery()
                trans.Commit()
                cn.Close()
                Return "TRAVA"
            Catch ex As Exception
                ' Rollback removes any softregistrado or travados insert made before the failure,
                ' so an "X" leaves the remote tables unchanged.
                trans.Rollback()
                If cn.State = ConnectionState.Open Then
                    cn.Close()
                End If
                Return "X"
            End Try
        Catch ex As Exception
            Return "X"
        End Try

    End Function
    ''' <summary>
    ''' Asks the webautorun service for a release and returns True or False; it has no declared
    ''' return type, so the value is an Object. The request row carries registro, serial, the local
    ''' count of orcamento rows and the version passed in. The answer updates controle and the
    ''' cached row together. The one exception is the catch path, which writes only the database.
    ''' </summary>
    Public Function libera_produto(ByVal wc_versaoweb As String)
        Dim objwsp As New webautorun.Service
        Dim cmdc As New OleDb.OleDbCommand
        Dim cmdo As New OleDb.OleDbCommand
        Dim drc As OleDb.OleDbDataReader
        Dim dsSerial As New DataSet
        Dim dr As DataRow
        Dim dt As New DataTable
        Dim cmdUPdatas As OleDb.OleDbCommand
        Dim wc_retorno As String
        Dim wn_qtdorcamento As Integer = 0


        '--------- monta o dataset Serial

        dsSerial.Tables.Add(dt)
        dsSerial.Tables(0).Columns.Add("registro", GetType(String))
        dsSerial.Tables(0).Columns.Add("serial", GetType(String))
        dsSerial.Tables(0).Columns.Add("qtdorcamento", GetType(Integer))
        dsSerial.Tables(0).Columns.Add("versao", GetType(String))
        cmdc.Connection = cn
        cmdc.CommandText = "select registro,serial from controle"
        '------------------------------------------------------
        cmdo.Connection = cn
        cmdo.CommandText = "select count(codorc) as total from orcamento"
        '-----------------------------------------

        cn.Open()
        dr = dsSerial.Tables(0).NewRow
        '-------  registro,validade e serial
        drc = cmdc.ExecuteReader
        If drc.Read = True Then
            dr("registro") = IIf(IsDBNull(drc.GetValue(0)), "", drc.GetString(0))
            dr("serial") = IIf(IsDBNull(drc.GetValue(1)), "", drc.GetString(1))
        End If
        drc.Close()
        '-----------------------------------------------------
        wn_qtdorcamento = cmdo.ExecuteScalar
        dr("qtdorcamento") = wn_qtdorcamento
        '-------------------------------------------------------
        dr("versao") = wc_versaoweb
        cn.Close()
        dsSerial.Tables(0).Rows.Add(dr)
        dsSerial.AcceptChanges()
        '----------------------------------------------------------
        cmdUPdatas = New OleDb.OleDbCommand
        cmdUPdatas.Connection = cn
        '---------------------------------- registra na web
        Try
            wc_retorno = objwsp.liberacao_versao(dsSerial)
            ' An answer starting with "PRORROGA" carries a date in characters 9 to 18. That text
            ' becomes the new validade, criptSenha of the same text becomes conferencia, bloqueio
            ' is cleared, and the next check moves to Today+5. CDate parses the text with the
            ' current culture and throws if it cannot.
            If Mid(wc_retorno, 1, 8) = "PRORROGA" Then
                cmdUPdatas.CommandText = "update controle set bloqueio='N',validade=@pvalidade,conferencia=@pconferencia,datawebservice=@pdatawebservice"
                cmdUPdatas.Parameters.Add("pvalidade", OleDb.OleDbType.Date)
                cmdUPdatas.Parameters.Add("pconferencia", OleDb.OleDbType.VarChar)
                cmdUPdatas.Parameters.Add("pdatawebservice", OleDb.OleDbType.Date)
                cmdUPdatas.Parameters("pvalidade").Value = CDate(Mid(wc_retorno, 9, 10))
                cmdUPdatas.Parameters("pconferencia").Value = criptSenha(Mid(wc_retorno, 9, 10))
                cmdUPdatas.Parameters("pdatawebservice").Value = Today.AddDays(5)
                dsParametros.Tables("controle").Rows(0).Item("bloqueio") = "N"
                dsParametros.Tables("controle").Rows(0).Item("validade") = CDate(Mid(wc_retorno, 9, 10))
                dsParametros.Tables("controle").Rows(0).Item("conferencia") = criptSenha(Mid(wc_retorno, 9, 10))
                dsParametros.Tables("controle").Rows(0).Item("datawebservice") = Today.AddDays(5)
            Else
                Select Case wc_retorno
                    ' "X" retries the online check sooner, at Today+2; bloqueio and validade are
                    ' left as they were.
                    Case "X"
                        cmdUPdatas.CommandText = "update controle set datawebservice=@pdatawebservice"
                        cmdUPdatas.Parameters.Add("pdatawebservice", OleDb.OleDbType.Date)
                        cmdUPdatas.Parameters("pdatawebservice").Value = Today.AddDays(2)
                        dsParametros.Tables("controle").Rows(0).Item("datawebservice") = Today.AddDays(2)
                    Case "0"
                        cmdUPdatas.CommandText = "update controle set bloqueio='N',datawebservice=@pdatawebservice"
                        cmdUPdatas.Parameters.Add("pdatawebservice", OleDb.OleDbType.Date)
                        cmdUPdatas.Parameters("pdatawebservice").Value = Today.AddDays(5)
                        dsParametros.Tables("controle").Rows(0).Item("bloqueio") = "N"
                        dsParametros.Tables("controle").Rows(0).Item("datawebservice") = Today.AddDays(5)
                    ' "TRAVA" sets only bloqueio. datawebservice is not moved, so the next
                    ' startup's due-date check still passes and the release is requested again.
                    Case "TRAVA"
                        cmdUPdatas.CommandText = "update controle set bloqueio='S'"
                        dsParametros.Tables("controle").Rows(0).Item("bloqueio") = "S"
                    ' Any other text is taken as the release password and stored in liberacao,
                    ' which valida_entrada_sistema compares with criptSenha(registro). bloqueio is
                    ' cleared and the next check moves to Today+20.
                    Case Else
                        cmdUPdatas.CommandText = "update controle set bloqueio='N',datawebservice=@pdatawebservice,liberacao=@pliberacao"
                        cmdUPdatas.Parameters.Add("pdatawebservice", OleDb.OleDbType.Date)
                        cmdUPdatas.Parameters.Add("pliberacao", OleDb.OleDbType.VarChar)
                        cmdUPdatas.Parameters("pdatawebservice").Value = Today.AddDays(20)
                        cmdUPdatas.Parameters("pliberacao").Value = wc_retorno
                        dsParametros.Tables("controle").Rows(0).Item("bloqueio") = "N"
                        dsParametros.Tables("controle").Rows(0).Item("datawebservice") = Today.AddDays(20)
                        dsParametros.Tables("controle").Rows(0).Item("liberacao") = wc_retorno
                End Select
            End If
            cn.Open()
            cmdUPdatas.ExecuteNonQuery()
            cn.Close()
            libera_produto = True
        Catch ex As Exception
            ' On an exception only the database is updated, moving the next check to Today+1; the
            ' cached row keeps its old values for the rest of the session.
            cmdUPdatas.CommandText = "update controle set datawebservice=@pdatawebservice"
            cmdUPdatas.Parameters.Add("pdatawebservice", OleDb.OleDbType.Date)
            cmdUPdatas.Parameters("pdatawebservice").Value = Today.AddDays(1)
            cn.Open()
            cmdUPdatas.ExecuteNonQuery()
            cn.Close()
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Sends the same row as libera_produto to the service's blacklist check, and returns True or
    ''' False as an Object. "0" clears bloqueio and moves the next check to Today+20. "TRAVA" sets
    ''' bloqueio to "S" without moving the date. An exception moves the date to Today+2 in the
    ''' database only.
    ''' </summary>
    Public Function listanegra_produto(ByVal wc_versaoweb As String)
        Dim objwsp As New webautorun.Service
        Dim cmdc As New OleDb.OleDbCommand
        Dim cmdo As New OleDb.OleDbCommand
        Dim drc As OleDb.OleDbDataReader
        Dim dsSerial As New DataSet
        Dim dr As DataRow
        Dim dt As New DataTable
        Dim cmdUPdatas As OleDb.OleDbCommand
        Dim wc_retorno As String
        Dim wn_qtdorcamento As Integer = 0


        '--------- monta o dataset Serial

        dsSerial.Tables.Add(dt)
        dsSerial.Tables(0).Columns.Add("registro", GetType(String))
        dsSerial.Tables(0).Columns.Add("serial", GetType(String))
        dsSerial.Tables(0).Columns.Add("qtdorcamento", GetType(Integer))
        dsSerial.Tables(0).Columns.Add("versao", GetType(String))
        cmdc.Connection = cn
        cmdc.CommandText = "select registro,serial from controle"
        '------------------------------------------------------
        cmdo.Connection = cn
        cmdo.CommandText = "select count(codorc) as total from orcamento"
        '-----------------------------------------

        cn.Open()
        dr = dsSerial.Tables(0).NewRow
        '-------  registro,validade e serial
        drc = cmdc.ExecuteReader
        If drc.Read = True Then
            dr("registro") = IIf(IsDBNull(drc.GetValue(0)), "", drc.GetString(0))
            dr("serial") = IIf(IsDBNull(drc.GetValue(1)), "", drc.GetString(1))
        End If
        drc.Close()
        '-----------------------------------------------------
        wn_qtdorcamento = cmdo.ExecuteScalar
        dr("qtdorcamento") = wn_qtdorcamento
        '-------------------------------------------------------
        dr("versao") = wc_versaoweb
        cn.Close()
        dsSerial.Tables(0).Rows.Add(dr)
        dsSerial.AcceptChanges()
        '----------------------------------------------------------
        cmdUPdatas = New OleDb.OleDbCommand
        cmdUPdatas.Connection = cn
        '---------------------------------- registra na web
        Try
            wc_retorno = objwsp.listanegra_versao(dsSerial)
            Select Case wc_retorno
                Case "0"
                    cmdUPdatas.CommandText = "update controle set bloqueio='N',datawebservice=@pdatawebservice"
                    cmdUPdatas.Parameters.Add("pdatawebservice", OleDb.OleDbType.Date)
                    ' The longer Today+20 interval matches the one libera_produto uses after
                    ' storing a release password; this check runs only once liberacao has been
                    ' filled.
                    cmdUPdatas.Parameters("pdatawebservice").Value = Today.AddDays(20)
                    dsParametros.Tables("controle").Rows(0).Item("bloqueio") = "N"
                    dsParametros.Tables("controle").Rows(0).Item("datawebservice") = Today.AddDays(20)
                Case "TRAVA"
                    cmdUPdatas.CommandText = "update controle set bloqueio='S'"
                    dsParametros.Tables("controle").Rows(0).Item("bloqueio") = "S"
                Case Else
            End Select
            cn.Open()
            cmdUPdatas.ExecuteNonQuery()
            cn.Close()
            listanegra_produto = True
        Catch ex As Exception
            cmdUPdatas.CommandText = "update controle set datawebservice=@pdatawebservice"
            cmdUPdatas.Parameters.Add("pdatawebservice", OleDb.OleDbType.Date)
            cmdUPdatas.Parameters("pdatawebservice").Value = Today.AddDays(2)
            cn.Open()
            cmdUPdatas.ExecuteNonQuery()
            cn.Close()
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Reports a demo installation through instalacao_demo. A True answer sets parametros.relatorio
    ''' to 1, which stops procedimentos_entrada from calling this again; dsParametros is not
    ''' updated. Returns True whenever the call completes, whatever the answer, and False on an
    ''' exception.
    ''' </summary>
    Public Function controle_demo()
        Dim objwsp As New webautorun.Service
        Dim cmdUPdatas As OleDb.OleDbCommand
        Dim wl_retorno As Boolean
        cmdUPdatas = New OleDb.OleDbCommand
        cmdUPdatas.Connection = cn
        cmdUPdatas.CommandText = "update parametros set relatorio=1"
        '---------------------------------- registra na web
        Try
            wl_retorno = objwsp.instalacao_demo("10")
            If wl_retorno = True Then
                cn.Open()
                cmdUPdatas.ExecuteNonQuery()
                cn.Close()
            End If
            controle_demo = True
        Catch ex As Exception
            controle_demo = False
            Exit Function
        End Try
    End Function
    ''' <summary>
    ''' Adds a column to a table only if it is missing, returning True if it already exists or was
    ''' added, and False on any exception. Fill opens and closes cnAux by itself, but
    ''' ExecuteNonQuery does not, so cnAux must already be open for the alter to run. If the alter
    ''' succeeds but the update fails, the new column stays in place without values and False is
    ''' returned.
    ''' </summary>
    Public Function criar_novo_campo(ByVal cnAux As OleDb.OleDbConnection, ByVal wc_nomecampo As String, ByVal wc_nometabela As String, ByVal wc_tipotamanho As String, ByVal wc_default As String, ByVal wc_padrao As String, ByVal wn_padrao As Integer) As Boolean
        Try
            '-------- verifica se já existe o campo
            Dim cmbusca As New OleDb.OleDbCommand
            cmbusca.Connection = cnAux
            cmbusca.CommandText = "select top 1 * from " & wc_nometabela
            Dim dtbusca As New DataSet
            Dim adpbusca As New OleDb.OleDbDataAdapter(cmbusca)
            adpbusca.Fill(dtbusca)
            ' The select top 1 is used only for the column schema the adapter returns, which lists
            ' the columns even when the table has no rows.
            If dtbusca.Tables(0).Columns.Contains(wc_nomecampo) Then Return True
            ' ------- cria o campo
            Dim cmacerta As New OleDb.OleDbCommand
            cmacerta.Connection = cnAux
            ' The table name, column name and type text are placed directly into the SQL, so they
            ' must be valid identifiers and a valid type definition for the provider.
            cmacerta.CommandText = "alter table " & wc_nometabela & " add " & wc_nomecampo & " " & wc_tipotamanho
            Dim cmacerta2 As New OleDb.OleDbCommand
            ' wc_default "X" adds the column without filling it. "C" sets every existing row to
            ' wc_padrao exactly as given, so a text value must carry its own quotes: "'N'" gives
            ' "update t set c='N'". Any other value writes the number wn_padrao. Neither update
            ' has a WHERE clause.
            If wc_default <> "X" Then
                cmacerta2.Connection = cnAux
                If wc_default = "C" Then
                    cmacerta2.CommandText = "update " & wc_nometabela & " set " & wc_nomecampo & "=" & wc_padrao
                Else
                    cmacerta2.CommandText = "update " & wc_nometabela & " set " & wc_nomecampo & "=" & wn_padrao
                End If
            End If
            cmacerta.ExecuteNonQuery()
            If wc_default <> "X" Then
                cmacerta2.ExecuteNonQuery()
            End If
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
End Module
