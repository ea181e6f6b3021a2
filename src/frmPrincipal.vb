''' <summary>
''' Main window of the quote manager: it lists quotes (orcamento rows joined to their ramo and
''' produtor) in a grid and dispatches the commands picked in four menu list views. carrega_clientes
''' queries the shared connection cn into dsClientes, then copies each row into
''' DsRelatorio.orcamentos, which the grid rows map to through wn_linhadev(GridView1). Most commands
''' share state with dialogs through module-level values: wn_codorc, wl_confirma, stRamo, stBasicos
''' and wn_tipoorcamento are set before a ShowDialog and read after it. cn is expected to be closed
''' between operations, because each operation opens it and closes it again. Deleting and copying a
''' quote each run all their statements in one transaction.
''' </summary>
Public Class frmPrincipal

    ''' <summary>
    ''' Raw result of the grid query. carrega_clientes refills it, and cmdBuscaDetalhada_Click
    ''' copies its first table into the grid table without running a query of its own.
    ''' </summary>
    Public dsClientes As New DataSet


    ''' <summary>
    ''' Runs on every activation, including when a modal dialog closes, so the status bar always
    ''' shows the user currently in stUsuario. Only a TIPOUSUARIO of "S" gets the administrator
    ''' suffix, and only that branch trims the name.
    ''' </summary>
    Private Sub frmPrincipal_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        If stUsuario.TIPOUSUARIO = "S" Then
            strUsuario.Text = "Usuário: " + Trim(stUsuario.NOMEUSUARIO) + " - (Administrador)"
        Else
            strUsuario.Text = "Usuário: " + stUsuario.NOMEUSUARIO
        End If
        ' The grid reloads only when the wl_carregaclientes flag is set, and the flag is cleared
        ' straight after. A request made elsewhere therefore causes exactly one reload on the next
        ' activation.
        If wl_carregaclientes Then
            carrega_clientes(wn_qtdgrid)
            wl_carregaclientes = False
        End If
    End Sub

    ''' <summary>
    ''' Closing the main window also closes frmLogin, so the two forms end together.
    ''' </summary>
    Private Sub frmPrincipal_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        frmLogin.Close()
    End Sub

    ''' <summary>
    ''' Initializes window-size globals, loads the first page of quotes and fills the status bar
    ''' with machine and version details.
    ''' </summary>
    Private Sub frmPrincipal_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Clears any pending reload request, since the grid is loaded directly a few lines below.
        wl_carregaclientes = False

        ' The size follows the working area width. For example, a 1280-pixel area gives 1000x700,
        ' while exactly 1000 pixels does not pass the strict test and gives 800x600.
        If SystemInformation.WorkingArea.Width > 1000 Then
            wn_widthform = 1000
            wn_heightform = 700
        Else
            wn_widthform = 800
            wn_heightform = 600
        End If

        ' The grid is loaded with wn_qtdgrid rows and whatever is in txtCliente at load time.
        carrega_clientes(wn_qtdgrid)
        wc_nomedamaquina = SystemInformation.ComputerName.ToString

        ' Only a wc_tipodemaquina of "S" is labelled as server; any other value is shown as a
        ' workstation.
        strMaquina.Text = "Computador: " & IIf(wc_tipodemaquina = "S", "SERVIDOR", "ESTAÇÃO") & " - (" & wc_nomedamaquina & ")"
        ' The release suffix is appended with a hyphen only when it is non-blank after trimming.
        ' For example, version "2" with release "b" shows "2-b", and with a blank release it shows
        ' just "2".
        If Trim(wc_release) = "" Then
            strVersao.Text = "Versão: " & wc_versao
        Else
            strVersao.Text = "Versão: " & wc_versao & "-" & wc_release
        End If

        ' Leaves cn closed because the other methods call cn.Open() without checking its state,
        ' and opening an OleDb connection that is already open throws.
        If cn.State = ConnectionState.Open Then cn.Close()
    End Sub
    ''' <summary>
    ''' Builds the newest-first quote query, limited to wn_qtdgridcarrega rows and filtered by the
    ''' client-name prefix typed in txtCliente. Non-administrators see only quotes whose codprodutor
    ''' equals their own user code. The result goes into dsClientes and is then copied row by row
    ''' into DsRelatorio.orcamentos. The connection stays open across that copy so that nome_seguro
    ''' can run its lookups on it. cn must be closed on entry.
    ''' </summary>
    Function carrega_clientes(ByVal wn_qtdgridcarrega As Integer) As Boolean
        Dim comando As New OleDb.OleDbCommand
        Dim adapter As OleDb.OleDbDataAdapter

        Dim wc_campos As String = ""

        ' descr_ramo and descr_produtor are aliases for the two joined descricao columns, which
        ' would otherwise clash. The copy loop below reads the columns by these aliases.
        wc_campos = "codorc,cliente,dataorc,ramos.descricao as descr_ramo,auto,pessoas,saude,produtores.descricao as descr_produtor,codprodutor from (orcamento inner join ramos on orcamento.codramo=ramos.codigo) inner join produtores"
        wc_campos &= " on orcamento.codprodutor=produtores.codigo"

        If stUsuario.TIPOUSUARIO = "S" Then
            ' Str adds a leading space for positive numbers, so Str(50) yields " 50" and the text
            ' becomes "select top  50 ...", which the parser accepts. The like test with a
            ' trailing '%' is a prefix match: "SIL" matches "SILVA" but not "ASSIS".
            comando.CommandText = "select top " + Str(wn_qtdgridcarrega) + " " + wc_campos + " where cliente like pNome + '%' order by codorc desc"
        Else
            ' Same query with an extra producer filter, whose placeholder comes before the name
            ' placeholder in the text.
            comando.CommandText = "select top " + Str(wn_qtdgridcarrega) + " " + wc_campos + " where codprodutor=@pcodprodutor and cliente like pNome + '%' order by codorc desc"
            ' OleDb binds parameters by position, not by name. The producer parameter must
            ' therefore be added before the name parameter, matching the order of the placeholders
            ' in the SQL.
            comando.Parameters.Add("pcodprodutor", OleDb.OleDbType.Char)
            comando.Parameters("pcodprodutor").Value = stUsuario.CODUSUARIO
        End If
        ' Added last in both branches because the name placeholder is the last one in either
        ' command text. The text is trimmed, so a box containing only spaces filters the same way
        ' as an empty box.
        comando.Parameters.Add("pNome", OleDb.OleDbType.Char)
        comando.Parameters("pNome").Value = Trim(txtCliente.Text)

        comando.Connection = cn

        ' Fill appends into existing tables, so the rows are cleared first; otherwise a second
        ' search would show the old rows plus the new ones.
        dsClientes.Clear()
        adapter = New OleDb.OleDbDataAdapter(comando)

        ' Opened explicitly, rather than letting Fill open and close it, so that the connection is
        ' still open for the nome_seguro calls inside the loop below.
        cn.Open()

        adapter.Fill(dsClientes)
        Dim i As Integer
        ' The grid table is rebuilt from scratch, so row i here matches row i of dsClientes. Code
        ' that maps a grid selection to a row index depends on that order.
        DsRelatorio.orcamentos.Rows.Clear()
        For i = 0 To dsClientes.Tables(0).Rows.Count - 1
            ' Rows.Add with no values appends an empty row. Because the table was just cleared,
            ' Rows(i) is exactly that new row.
            DsRelatorio.orcamentos.Rows.Add()

            DsRelatorio.orcamentos.Rows(i).Item("codorc") = dsClientes.Tables(0).Rows(i).Item("CODORC")
            DsRelatorio.orcamentos.Rows(i).Item("data") = dsClientes.Tables(0).Rows(i).Item("DATAORC")
            DsRelatorio.orcamentos.Rows(i).Item("ramo") = dsClientes.Tables(0).Rows(i).Item("descr_ramo")
            DsRelatorio.orcamentos.Rows(i).Item("cliente") = dsClientes.Tables(0).Rows(i).Item("cliente")
            ' Passes False because cn is already open here, so nome_seguro must neither open nor
            ' close it.
            DsRelatorio.orcamentos.Rows(i).Item("seguro") = nome_seguro(dsClientes.Tables(0).Rows(i).Item("CODORC"), False)

            DsRelatorio.orcamentos.Rows(i).Item("codprodutor") = dsClientes.Tables(0).Rows(i).Item("codprodutor")
            DsRelatorio.orcamentos.Rows(i).Item("produtor") = dsClientes.Tables(0).Rows(i).Item("descr_produtor")

            DsRelatorio.orcamentos.Rows(i).Item("auto") = dsClientes.Tables(0).Rows(i).Item("auto")
            DsRelatorio.orcamentos.Rows(i).Item("saude") = dsClientes.Tables(0).Rows(i).Item("saude")
            DsRelatorio.orcamentos.Rows(i).Item("pessoas") = dsClientes.Tables(0).Rows(i).Item("pessoas")

        Next
        cn.Close()
        ' Returns focus to the search box so the user can type the next filter straight away.
        txtCliente.Focus()
    End Function

    ''' <summary>
    ''' With an empty search box this loads up to 5000 quotes. Otherwise it only clears the text and
    ''' does not reload.
    ''' </summary>
    Private Sub cmdTodos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If txtCliente.Text = "" Then
            carrega_clientes(5000)
        Else
            txtCliente.Text = ""

        End If
    End Sub

    ''' <summary>
    ''' Starts the system calculator. If Shell cannot start it and throws, a short "not available"
    ''' message is shown instead.
    ''' </summary>
    Private Sub cmdCalculadora_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCalculadora.Click
        Try
            Dim appId As Integer = Shell("CALC.EXE", AppWinStyle.NormalFocus)
        Catch ex As Exception
            mensagem("Recurso não disponível.")
        End Try

    End Sub
    ''' <summary>
    ''' Returns the text shown in the grid's "seguro" column for one quote. With more than one
    ''' orcitens row it returns a count label; for example, 3 items give "Coletiva de 3 itens".
    ''' Otherwise it returns the descr of the row the second query finds, and with zero items that
    ''' query finds nothing and the result is Nothing. wl_abrirconexao must be True only when cn is
    ''' closed on entry, as in editar_orcamento, and False when the caller already holds it open, as
    ''' in the grid-loading loops.
    ''' </summary>
    Public Function nome_seguro(ByVal wn_codorcamento As Integer, ByVal wl_abrirconexao As Boolean) As String
        Dim comando As New OleDb.OleDbCommand
        comando.Connection = cn
        comando.CommandText = "select count(chave) as total from orcitens where codorc=@pcodorc"
        comando.Parameters.Add("pcodorc", OleDb.OleDbType.Integer)
        comando.Parameters("pcodorc").Value = wn_codorcamento

        Dim comando2 As New OleDb.OleDbCommand
        comando2.Connection = cn
        ' Built up front with the same code, but executed only when the count is 0 or 1.
        comando2.CommandText = "select descr from orcitens where codorc=@pcodorc"
        comando2.Parameters.Add("pcodorc", OleDb.OleDbType.Integer)
        comando2.Parameters("pcodorc").Value = wn_codorcamento

        If wl_abrirconexao Then cn.Open()

        ' ExecuteScalar returns an Object, and the count is converted implicitly to Integer. A
        ' count query always returns one row, so this value is never Nothing.
        Dim wt_total As Integer = comando.ExecuteScalar

        If wt_total > 1 Then
            nome_seguro = "Coletiva de " & wt_total & " itens"
        Else
            nome_seguro = comando2.ExecuteScalar
        End If

        If wl_abrirconexao Then cn.Close()

    End Function

    ''' <summary>
    ''' Opens the selected quote for editing, exactly as the "lstEditar" menu entry does.
    ''' </summary>
    Private Sub dbgClientes_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
        editar_orcamento()

    End Sub

    ''' <summary>
    ''' After this modal dialog closes, the main form is activated again and frmPrincipal_Activated
    ''' refreshes the user label from stUsuario.
    ''' </summary>
    Private Sub strTrocaUsuario_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles strTrocaUsuario.Click
        frmTrocaUsuario.ShowDialog()
    End Sub

    ''' <summary>
    ''' Deletes a quote and all its dependent rows, ten child tables keyed by codorc, inside one
    ''' transaction, so either every delete is committed or none is. Returns True on commit. On any
    ''' failure it rolls back, closes cn, reports the error and returns False. The caller reloads
    ''' the grid only on True. cn must be closed on entry.
    ''' </summary>
    Function excluir_orcamento(ByVal wn_codorcexcluir As Integer) As Boolean

        Dim comando As New OleDb.OleDbCommand
        comando.Connection = cn
        comando.CommandText = "delete from orcamento where codorc=@pcodorc"
        comando.Parameters.Add("pcodorc", OleDb.OleDbType.Integer)

        Dim comando2 As New OleDb.OleDbCommand
        comando2.Connection = cn
        comando2.CommandText = "delete from orccoberturas where codorc=@pcodorc"
        comando2.Parameters.Add("pcodorc", OleDb.OleDbType.Integer)

        Dim comando3 As New OleDb.OleDbCommand
        comando3.Connection = cn
        comando3.CommandText = "delete from orcpagto where codorc=@pcodorc"
        comando3.Parameters.Add("pcodorc", OleDb.OleDbType.Integer)

        Dim comando4 As New OleDb.OleDbCommand
        comando4.Connection = cn
        comando4.CommandText = "delete from orcitens where codorc=@pcodorc"
        comando4.Parameters.Add("pcodorc", OleDb.OleDbType.Integer)

        Dim comando5 As New OleDb.OleDbCommand
        comando5.Connection = cn
        comando5.CommandText = "delete from orcclausulas where codorc=@pcodorc"
        comando5.Parameters.Add("pcodorc", OleDb.OleDbType.Integer)

        Dim comando6 As New OleDb.OleDbCommand
        comando6.Connection = cn
        comando6.CommandText = "delete from orcfranqre where codorc=@pcodorc"
        comando6.Parameters.Add("pcodorc", OleDb.OleDbType.Integer)

        Dim comando7 As New OleDb.OleDbCommand
        comando7.Connection = cn
        comando7.CommandText = "delete from historicoarq where codorc=@pcodorc"
        comando7.Parameters.Add("pcodorc", OleDb.OleDbType.Integer)

        Dim comando8 As New OleDb.OleDbCommand
        comando8.Connection = cn
        comando8.CommandText = "delete from coberturasitem where codorc=@pcodorc"
        comando8.Parameters.Add("pcodorc", OleDb.OleDbType.Integer)

        Dim comando9 As New OleDb.OleDbCommand
        comando9.Connection = cn
        comando9.CommandText = "delete from obsitem where codorc=@pcodorc"
        comando9.Parameters.Add("pcodorc", OleDb.OleDbType.Integer)

        Dim comandoAA As New OleDb.OleDbCommand
        comandoAA.Connection = cn
        comandoAA.CommandText = "delete from orcobs where codorc=@pcodorc"
        comandoAA.Parameters.Add("pcodorc", OleDb.OleDbType.Integer)

        Dim comandoAB As New OleDb.OleDbCommand
        comandoAB.Connection = cn
        comandoAB.CommandText = "delete from premios where codorc=@pcodorc"
        comandoAB.Parameters.Add("pcodorc", OleDb.OleDbType.Integer)

        ' Every command deletes by the same quote code, so all of them receive the same value.
        comando.Parameters("pcodorc").Value = wn_codorcexcluir
        comando2.Parameters("pcodorc").Value = wn_codorcexcluir
        comando3.Parameters("pcodorc").Value = wn_codorcexcluir
        comando4.Parameters("pcodorc").Value = wn_codorcexcluir
        comando5.Parameters("pcodorc").Value = wn_codorcexcluir
        comando6.Parameters("pcodorc").Value = wn_codorcexcluir
        comando7.Parameters("pcodorc").Value = wn_codorcexcluir
        comando8.Parameters("pcodorc").Value = wn_codorcexcluir
        comando9.Parameters("pcodorc").Value = wn_codorcexcluir
        comandoAA.Parameters("pcodorc").Value = wn_codorcexcluir
        comandoAB.Parameters("pcodorc").Value = wn_codorcexcluir

        cn.Open()

        ' Once a transaction is pending, OleDb rejects any command on that connection whose
        ' Transaction property is not set, so each of the eleven commands is enlisted before
        ' execution.
        Dim transacao As OleDb.OleDbTransaction = cn.BeginTransaction()

        comando.Transaction = transacao
        comando2.Transaction = transacao
        comando3.Transaction = transacao
        comando4.Transaction = transacao
        comando5.Transaction = transacao
        comando6.Transaction = transacao
        comando7.Transaction = transacao
        comando8.Transaction = transacao
        comando9.Transaction = transacao
        comandoAA.Transaction = transacao
        comandoAB.Transaction = transacao

        Try
            ' The header row is deleted first and the child tables after it. All of them run in
            ' the same transaction, so the order only matters if the database enforces
            ' relationships between these tables.
            comando.ExecuteNonQuery()
            comando2.ExecuteNonQuery()
            comando3.ExecuteNonQuery()
            comando4.ExecuteNonQuery()
            comando5.ExecuteNonQuery()
            comando6.ExecuteNonQuery()
            comando7.ExecuteNonQuery()
            comando8.ExecuteNonQuery()
            comando9.ExecuteNonQuery()
            comandoAA.ExecuteNonQuery()
            comandoAB.ExecuteNonQuery()
            ' Commit comes before Close; closing a connection with a pending transaction would
            ' roll it back.
            transacao.Commit()
            cn.Close()
            Return True
        Catch ex As Exception
            ' Rollback undoes every delete already executed, so a failure partway through leaves
            ' the quote complete.
            transacao.Rollback()
            If cn.State = ConnectionState.Open Then cn.Close()
            ' Inside the Catch block, VB's Err object describes the same exception, so its text,
            ' details and number are passed to the error dialog.
            mensagem_erro2(Err.Description, Err.GetException.ToString, Err.Number)
            Return False
        End Try


    End Function
    ''' <summary>
    ''' Opens the edit dialog that matches the selected quote's kind and, if the dialog confirms,
    ''' updates that grid row in place instead of reloading. Returns False only when the grid is
    ''' empty. The dialog receives the quote through the global wn_codorc and reports success
    ''' through wl_confirma, which is reset first so a stale True from an earlier dialog cannot
    ''' count.
    ''' </summary>
    Function editar_orcamento()

        If GridView1.RowCount = 0 Then Return False

        wn_codorc = DsRelatorio.orcamentos.Rows(wn_linhadev(GridView1))("codorc")
        wl_confirma = False

        With DsRelatorio.orcamentos.Rows(wn_linhadev(GridView1))
            ' The tests are ordered and the first match wins. For example, auto "N", pessoas "S",
            ' saude "N" opens frmOrcamentoPessoas, while auto "N", pessoas "S", saude "S" falls
            ' through to frmOrcamentoSaude. Any auto "S" opens frmOrcamentoAuto whatever the other
            ' flags are.
            If .Item("auto") = "S" Then
                frmOrcamentoAuto.ShowDialog()
            ElseIf .Item("pessoas") = "N" Then
                frmOrcamentoRE.ShowDialog()
            ElseIf .Item("saude") = "N" Then
                frmOrcamentoPessoas.ShowDialog()
            Else
                frmOrcamentoSaude.ShowDialog()
            End If
        End With

        ' Only the client name, taken from wc_nomeclientealtera, and the insurance description are
        ' refreshed. The other columns of the row keep their loaded values.
        If wl_confirma Then
            DsRelatorio.orcamentos.Rows(wn_linhadev(GridView1))("cliente") = Trim(wc_nomeclientealtera)
            ' Passes True because cn is closed at this point, so nome_seguro opens and closes it
            ' around its own lookup.
            DsRelatorio.orcamentos.Rows(wn_linhadev(GridView1))("seguro") = nome_seguro(DsRelatorio.orcamentos.Rows(wn_linhadev(GridView1))("codorc"), True)
        End If

        Return True

    End Function

    ''' <summary>
    ''' Finds the Tag of the first selected item and runs the matching command. If nothing is
    ''' selected, the tag stays empty and no case matches, so a click on blank space does nothing.
    ''' </summary>
    Private Sub lstView_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lstView.MouseClick
        Dim wc_itemclicado As String = ""
        Dim ii As Integer
        For ii = 0 To lstView.Items.Count - 1
            If lstView.Items(ii).Selected Then
                wc_itemclicado = lstView.Items(ii).Tag
                Exit For
            End If
        Next

        Select Case wc_itemclicado

            Case "lstNovo"
                ' A new quote is refused until the brokerage name has been filled in the
                ' parameters table, which is read from row 0 of dsParametros.
                If dsParametros.Tables("parametros").Rows(0).Item("nome").ToString = "" Then
                    mensagem("Antes de fazer orçamentos, acesse a opção PREFERÊNCIAS e cadastre as informações da corretora.")
                    Exit Sub
                End If
                ' In demo mode, the total number of quotes in the database caps new ones. With 19
                ' quotes the user may create one more, and at 20 or more creation is refused.
                If wl_demo Then
                    Dim comando As New OleDb.OleDbCommand()
                    Dim wn_qtdorcamento As Integer = 0

                    comando.Connection = cn
                    comando.CommandText = "select count(codorc) as total from orcamento"

                    cn.Open()
                    wn_qtdorcamento = comando.ExecuteScalar()
                    cn.Close()

                    If wn_qtdorcamento >= 20 Then
                        mensagem("Está é uma versão de demonstração do programa PrisaTec. Não é possível realizar novos orçamentos. Na versão completa do sistema não há limitação de quantidade de orçamentos.")
                        Exit Sub
                    End If
                End If

                ' The ramo chosen in frmRamosSelecionar arrives in stRamo. Cancelling leaves
                ' wl_confirma False and stops here.
                wl_confirma = False
                frmRamosSelecionar.ShowDialog()

                If Not wl_confirma Then Exit Sub
                ' wn_codorc is set to 0 before the quote form opens, whereas editing passes the
                ' selected quote's code. wl_confirma is reset again so that only the quote form's
                ' own confirmation counts.
                wn_codorc = 0
                wl_confirma = False

                ' Same routing order as editar_orcamento, but it reads the flags of the chosen
                ' ramo instead of a grid row.
                If stRamo.AUTO = "S" Then
                    frmOrcamentoAuto.ShowDialog()
                ElseIf stRamo.PESSOAS = "N" Then
                    frmOrcamentoRE.ShowDialog()
                ElseIf stRamo.SAUDE = "N" Then
                    frmOrcamentoPessoas.ShowDialog()
                Else
                    frmOrcamentoSaude.ShowDialog()
                End If

                ' The grid is reloaded only when the new quote was confirmed, so that the new
                ' quote appears in the list.
                If wl_confirma Then
                    carrega_clientes(wn_qtdgrid)
                End If

            Case "lstEditar"
                editar_orcamento()

            Case "lstImprimir"
                If GridView1.RowCount = 0 Then Exit Sub
                ' Maps the row's flags to wn_tipoorcamento for the print center, using the same
                ' test order as editing: auto "S" gives 1, pessoas "N" gives 2, saude "N" gives 3,
                ' and anything else gives 4. For example, auto "N", pessoas "S", saude "N" gives
                ' 3.
                wn_codorc = DsRelatorio.orcamentos.Rows(wn_linhadev(GridView1))("codorc")
                With DsRelatorio.orcamentos.Rows(wn_linhadev(GridView1))
                    If .Item("auto") = "S" Then
                        wn_tipoorcamento = 1
                    ElseIf .Item("pessoas") = "N" Then
                        wn_tipoorcamento = 2
                    ElseIf .Item("saude") = "N" Then
                        wn_tipoorcamento = 3
                    Else
                        wn_tipoorcamento = 4
                    End If
                End With

                frmCentraldeImpressao.ShowDialog()

            Case "lstEmail"
                If GridView1.RowCount = 0 Then Exit Sub
                ' Same 1 to 4 mapping as printing, here for the e-mail center.
                wn_codorc = DsRelatorio.orcamentos.Rows(wn_linhadev(GridView1))("codorc")
                With DsRelatorio.orcamentos.Rows(wn_linhadev(GridView1))
                    If .Item("auto") = "S" Then
                        wn_tipoorcamento = 1
                    ElseIf .Item("pessoas") = "N" Then
                        wn_tipoorcamento = 2
                    ElseIf .Item("saude") = "N" Then
                        wn_tipoorcamento = 3
                    Else
                        wn_tipoorcamento = 4
                    End If
                End With

                frmCentraldeEmail.ShowDialog()

            Case "lstCopia"

                If GridView1.RowCount = 0 Then Exit Sub
                ' salvar_copia reads the selected row again for its flags, so the grid selection
                ' must not change between here and that call. The grid is reloaded only after a
                ' successful copy.
                wn_codorc = DsRelatorio.orcamentos.Rows(wn_linhadev(GridView1))("codorc")
                If salvar_copia(wn_codorc) Then
                    carrega_clientes(wn_qtdgrid)
                End If

            Case "lstHistorico"
                If GridView1.RowCount = 0 Then Exit Sub
                wn_codorc = DsRelatorio.orcamentos.Rows(wn_linhadev(GridView1))("codorc")
                frmHistorico.ShowDialog()

            Case "lstExcluir"

                ' The checks run in this order: a non-empty grid, administrator rights, then a
                ' Yes/No prompt that names the client. The code is read only after all three pass.
                If GridView1.RowCount = 0 Then Exit Sub
                If Not usuario_adm() Then Exit Sub
                If MsgBox("Pode excluir orçamento de " & Trim(DsRelatorio.orcamentos.Rows(wn_linhadev(GridView1))("cliente")) & " ?", vbYesNo, "Excluir Orçamento") = MsgBoxResult.No Then Exit Sub

                wn_codorc = DsRelatorio.orcamentos.Rows(wn_linhadev(GridView1))("codorc")
                ' The reload happens only after a committed delete; after a failure, the grid
                ' keeps showing the quote.
                If excluir_orcamento(wn_codorc) Then
                    carrega_clientes(wn_qtdgrid)
                End If


            Case "lstPreferencias"
                If Not usuario_adm() Then Exit Sub
                frmPreferencias.ShowDialog()

            Case "lstManual"
                ' The help form learns which screen asked for help through the global wc_formhelp.
                ' It is shown modeless, so the user can keep working.
                wc_formhelp = Me.Name.ToString
                frmHelp.Show()
        End Select
    End Sub

    ''' <summary>
    ''' Dispatches the configuration menu by the Tag of the first selected item, the same way
    ''' lstView_MouseClick does. Most entries are restricted to administrators.
    ''' </summary>
    Private Sub lstParametrizacao_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lstParametrizacao.MouseClick
        Dim wc_itemclicado As String = ""
        Dim ii As Integer
        For ii = 0 To lstParametrizacao.Items.Count - 1
            If lstParametrizacao.Items(ii).Selected Then
                wc_itemclicado = lstParametrizacao.Items(ii).Tag
                Exit For
            End If
        Next

        Select Case wc_itemclicado

            Case "lstPlanos"
                If Not usuario_adm() Then Exit Sub
                frmCadastrodePlanos.ShowDialog()

            Case "lstAssistente"
                If Not usuario_adm() Then Exit Sub
                ' Three selection dialogs run in a chain: ramo, then insurer, then product.
                ' wl_confirma is reset before each one, so cancelling any of them aborts the whole
                ' wizard.
                wl_confirma = False
                frmRamosSelecionar.ShowDialog()
                If Not wl_confirma Then Exit Sub

                ' Health and dental ramos (SAUDE "S") are excluded from the interest setup.
                If stRamo.SAUDE = "S" Then
                    mensagem("A configuração de juros não é aplicada para planos de Saúde/Odontológico.")
                    Exit Sub
                End If

                wl_confirma = False
                frmSeguradorasSelecionar.ShowDialog()
                If Not wl_confirma Then Exit Sub

                wl_confirma = False
                frmProdutosSelecionar.ShowDialog()
                If Not wl_confirma Then Exit Sub

                Dim comando As New OleDb.OleDbCommand
                Dim reader As OleDb.OleDbDataReader

                Dim wl_continuar As Boolean = True
                comando.Connection = cn
                ' Checks whether the chosen product, taken from stProduto.CODIGO, already has rows
                ' in prod_juros. If it does, the user must confirm redoing the setup before the
                ' assistant opens.
                comando.CommandText = "select top 1 produto from prod_juros where produto=@pcodproduto"
                comando.Parameters.Add("pcodproduto", OleDb.OleDbType.Integer)
                comando.Parameters("pcodproduto").Value = stProduto.CODIGO
                cn.Open()
                reader = comando.ExecuteReader

                If reader.Read Then
                    If MsgBox("Este produto já tem configurações de juros cadastradas. Deseja refazer as configurações ?", vbYesNo) = MsgBoxResult.No Then
                        wl_continuar = False
                    End If
                End If
                ' The reader is closed before the connection, and both are closed before
                ' frmAssistente opens, so the dialog finds cn closed.
                reader.Close()
                cn.Close()

                If wl_continuar Then
                    frmAssistente.ShowDialog()
                End If
            Case "lstProdutos"
                If Not usuario_adm() Then Exit Sub
                wl_confirma = False
                frmRamosSelecionar.ShowDialog()
                If Not wl_confirma Then Exit Sub

                ' Health and dental ramos are sent to the plans screen instead of the products
                ' screen.
                If stRamo.SAUDE = "S" Then
                    mensagem("Para planos de Saúde/Odontológico, utilize a opção CADASTRO DE PLANOS.")
                    Exit Sub
                End If

                frmCadastrodeProdutos.ShowDialog()

            Case "lstCalculo"
                If Not usuario_adm() Then Exit Sub
                frmMetodo.ShowDialog()

            Case "lstEstatisticas"
                frmEstatisticas.ShowDialog()

            Case "lstRelatorio"
                frmRelatorio.ShowDialog()

            Case "lstLimpeza"
                If Not usuario_adm() Then Exit Sub

                ' Two gates come before cleaning: a password dialog, then the cleaning dialog
                ' itself. The grid reloads only when the cleaning dialog confirms that it changed
                ' data.
                wl_confirma = False
                frmPedidoSenhaLimpeza.ShowDialog()
                If Not wl_confirma Then Exit Sub

                wl_confirma = False
                frmLimparOrcamento.ShowDialog()

                If wl_confirma Then
                    carrega_clientes(wn_qtdgrid)
                End If

            Case "lstBackup"
                If Not usuario_adm() Then Exit Sub
                frmBackup.ShowDialog()

            Case "lstSenhaLimpeza"
                If Not usuario_adm() Then Exit Sub
                frmSenhaLimpeza.ShowDialog()

            Case "lstLiberacao"
                If wl_demo Then
                    mensagem("Opção disponível somente na versão completa.")
                    Exit Sub
                End If

                Dim comando As New OleDb.OleDbCommand
                comando.Connection = cn
                comando.CommandText = "select liberacao from controle"
                cn.Open()

                ' The system counts as released when criptSenha applied to the stored registro
                ' value equals the liberacao column of controle. Both branches close cn before
                ' showing anything, so the release dialog finds it closed.
                If criptSenha(dsParametros.Tables("controle").Rows(0)("registro")) = comando.ExecuteScalar.ToString Then
                    cn.Close()
                    mensagem("Este sistema já está liberado.")
                Else
                    cn.Close()
                    frmSenhaLiberacao.ShowDialog()
                End If

            Case "lstCompactar"
                If Not usuario_adm() Then Exit Sub
                ' Only a wc_tipodemaquina of "S" passes this check.
                If wc_tipodemaquina <> "S" Then
                    mensagem("Esta operação só pode ser realizada no Servidor.")
                    Exit Sub
                End If
                mensagem("Compactação realizada com sucesso.")


            Case "lstRestaurar"
                If Not usuario_adm() Then Exit Sub
                wl_confirma = False
                ' When a restore is confirmed, this main form is disposed.
                frmRestore.ShowDialog()
                If wl_confirma Then
                    Dispose()
                End If

            Case "lstWinseg"
                If Not usuario_adm() Then Exit Sub
                frmWinSeg.ShowDialog()
            Case "lstSegFlex"
                If Not usuario_adm() Then Exit Sub
                frmSegFlex.ShowDialog()

            Case "lstSuporteRemoto"
                If wl_demo Then
                    mensagem("Rotina disponível apenas na versão completa do sistema.")
                    Exit Sub
                End If
                ' Outside demo mode, a password dialog must confirm first. The remote-access
                ' executable is then started only if it exists at its fixed path; if it is
                ' missing, a message is shown instead.
                wl_confirma = False
                frmSenhaRemoto.ShowDialog()
                If wl_confirma Then
                    Dim newFile As System.IO.FileInfo = New System.IO.FileInfo("c:\prisatec\Remoto\TeamViewerQS_pt.exe")
                    If Not newFile.Exists Then
                        mensagem("Não foi possível encontrar o arquivo de acesso remoto.")
                        Exit Sub
                    End If
                    Dim appId As Integer = Shell("c:\prisatec\Remoto\TeamViewerQS_pt.exe", AppWinStyle.NormalFocus)
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Dispatches the lookup-table menu by selected Tag. lstProdutores is the only entry in this
    ''' menu without the administrator check.
    ''' </summary>
    Private Sub lstAuxiliares_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lstAuxiliares.MouseClick
        Dim wc_itemclicado As String = ""
        Dim ii As Integer
        For ii = 0 To lstAuxiliares.Items.Count - 1
            If lstAuxiliares.Items(ii).Selected Then
                wc_itemclicado = lstAuxiliares.Items(ii).Tag
                Exit For
            End If
        Next

        Select Case wc_itemclicado
            Case "lstRamos"
                If Not usuario_adm() Then Exit Sub
                frmRamos.ShowDialog()
            Case "lstSeguradoras"
                If Not usuario_adm() Then Exit Sub
                frmSeguradoras.ShowDialog()
            Case "lstCoberturas"
                If Not usuario_adm() Then Exit Sub
                ' Coverages and clauses are kept per ramo, so a ramo must be chosen first.
                ' Cancelling that choice skips the screen.
                wl_confirma = False
                frmRamosSelecionar.ShowDialog()
                If wl_confirma Then
                    frmCoberturas.ShowDialog()
                End If
            Case "lstProdutores"
                frmProdutores.ShowDialog()
            Case "lstClausulas"
                If Not usuario_adm() Then Exit Sub
                wl_confirma = False
                frmRamosSelecionar.ShowDialog()
                If wl_confirma Then
                    frmClausulas.ShowDialog()
                End If
            Case "lstFormas"
                If Not usuario_adm() Then Exit Sub
                frmFormas.ShowDialog()
            Case "lstObservacoes"
                If Not usuario_adm() Then Exit Sub
                frmObs.ShowDialog()
            Case "lstStatus"
                If Not usuario_adm() Then Exit Sub
                ' frmBasicos is a generic editor configured only through the shared stBasicos
                ' value. All four fields are set before every ShowDialog so that no setting from
                ' an earlier entry carries over. For example, this entry edits the "status" table,
                ' keyed by "codstatus", with text of at most 15 characters.
                stBasicos.TITULO = "Status do Orçamento"
                stBasicos.TABELA = "status"
                stBasicos.CAMPOCODIGO = "codstatus"
                stBasicos.CAMPOMAXLENGHT = 15
                frmBasicos.ShowDialog()
            Case "lstCanais"
                If Not usuario_adm() Then Exit Sub
                stBasicos.TITULO = "Canais de Venda"
                stBasicos.TABELA = "canais"
                stBasicos.CAMPOCODIGO = "codcanal"
                stBasicos.CAMPOMAXLENGHT = 20
                frmBasicos.ShowDialog()
            Case "lstTratamentos"
                If Not usuario_adm() Then Exit Sub
                stBasicos.TITULO = "Tratamento Cliente"
                stBasicos.TABELA = "trato"
                stBasicos.CAMPOCODIGO = "codtrato"
                stBasicos.CAMPOMAXLENGHT = 10
                frmBasicos.ShowDialog()
            Case "lstAvisos"
                If Not usuario_adm() Then Exit Sub
                stBasicos.TITULO = "Avisos para FAX"
                stBasicos.TABELA = "avisos"
                stBasicos.CAMPOCODIGO = ""
                stBasicos.CAMPOMAXLENGHT = 50
                frmBasicos.ShowDialog()
            Case "lstCores"
                If Not usuario_adm() Then Exit Sub
                frmCores.ShowDialog()
            Case "lstBonus"
                If Not usuario_adm() Then Exit Sub
                frmBonus.ShowDialog()
        End Select

    End Sub

    ''' <summary>
    ''' Dispatches the maintenance menu by selected Tag. Several entries repeat the configuration
    ''' menu's logic; compaction and disconnection are handled only here.
    ''' </summary>
    Private Sub lstManutencao_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lstManutencao.MouseClick
        Dim wc_itemclicado As String = ""
        Dim ii As Integer
        For ii = 0 To lstManutencao.Items.Count - 1
            If lstManutencao.Items(ii).Selected Then
                wc_itemclicado = lstManutencao.Items(ii).Tag
                Exit For
            End If
        Next

        Select Case wc_itemclicado

            Case "lstLimpeza"
                If Not usuario_adm() Then Exit Sub

                wl_confirma = False
                frmPedidoSenhaLimpeza.ShowDialog()
                If Not wl_confirma Then Exit Sub

                wl_confirma = False
                frmLimparOrcamento.ShowDialog()

                If wl_confirma Then
                    carrega_clientes(wn_qtdgrid)
                End If

            Case "lstBackup"
                If Not usuario_adm() Then Exit Sub
                frmBackup.ShowDialog()

            Case "lstSenhaLimpeza"
                If Not usuario_adm() Then Exit Sub
                frmSenhaLimpeza.ShowDialog()

            Case "lstLiberacao"
                If wl_demo Then
                    mensagem("Opção disponível somente na versão completa.")
                    Exit Sub
                End If

                Dim comando As New OleDb.OleDbCommand
                comando.Connection = cn
                comando.CommandText = "select liberacao from controle"
                cn.Open()

                If criptSenha(dsParametros.Tables("controle").Rows(0)("registro")) = comando.ExecuteScalar.ToString Then
                    cn.Close()
                    mensagem("Este sistema já está liberado.")
                Else
                    cn.Close()
                    frmSenhaLiberacao.ShowDialog()
                End If

            Case "lstRestaurar"
                If Not usuario_adm() Then Exit Sub
                wl_confirma = False
                frmRestore.ShowDialog()
                If wl_confirma Then
                    Dispose()
                End If

            Case "lstWinseg"
                If Not usuario_adm() Then Exit Sub
                frmWinSeg.ShowDialog()
            Case "lstSegFlex"
                If Not usuario_adm() Then Exit Sub
                frmSegFlex.ShowDialog()

            Case "lstSuporteRemoto"
                If wl_demo Then
                    mensagem("Rotina disponível apenas na versão completa do sistema.")
                    Exit Sub
                End If
                wl_confirma = False
                frmSenhaRemoto.ShowDialog()
                If wl_confirma Then
                    Dim newFile As System.IO.FileInfo = New System.IO.FileInfo("c:\prisatec\Remoto\TeamViewerQS_pt.exe")
                    If Not newFile.Exists Then
                        mensagem("Não foi possível encontrar o arquivo de acesso remoto.")
                        Exit Sub
                    End If
                    Dim appId As Integer = Shell("c:\prisatec\Remoto\TeamViewerQS_pt.exe", AppWinStyle.NormalFocus)
                End If

            Case "lstCompacta"
                If Not usuario_adm() Then Exit Sub
                ' Here only a wc_tipodemaquina of "E" is rejected, so values other than "S" and
                ' "E" are allowed through.
                If wc_tipodemaquina = "E" Then
                    mensagem("Esta operação só pode ser realizada no servidor.")
                    Exit Sub
                End If
                ' The existence of the lock file at wc_pathfile_ldb is taken to mean that some
                ' machine still has the database open, so compaction is refused until it is gone.
                If System.IO.File.Exists(wc_pathfile_ldb) Then
                    mensagem("O banco de dados do PrisaTec está aberto. Feche o sistema em todas as estações antes de utilizar esta rotina.")
                    Exit Sub
                End If
                Dim mgs As String = "A Compactação de Arquivos elimina informações desnecessárias que caso estejam no banco de dados. Recomendamos que está operação seja feita mensalmente."
                mgs &= vbNewLine & vbNewLine & "Por medida de segurança, faça um backup do arquivo antes de fazer a compactação."
                mgs &= vbNewLine & vbNewLine & "Está operação não afeta em nada as informações gravadas no Banco de Dados do PrisaTec."
                mgs &= vbNewLine & vbNewLine & "Confirma a Operação ?"

                If MsgBox(mgs, vbYesNo, "Compactar") = MsgBoxResult.No Then Exit Sub

                Try
                    ' Any leftover temporary file is removed first, because DAO's CompactDatabase
                    ' writes into a new file and fails if the destination already exists.
                    If System.IO.File.Exists(wc_pathfile_temp) Then System.IO.File.Delete(wc_pathfile_temp)
                    If System.IO.File.Exists(wc_pathfile) Then
                        Dim engine As DAO.DBEngine
                        engine = New DAO.DBEngineClass()
                        ' DAO compacts the database at wc_pathfile into a new file at
                        ' wc_pathfile_temp, leaving the source unchanged. The skipped optional
                        ' arguments keep their defaults, and the last argument carries the connect
                        ' string.
                        engine.CompactDatabase(wc_pathfile, wc_pathfile_temp, , , ";pwd=DB_PASSWORD_PLACEHOLDER")
                    End If
                    ' The original is replaced only when the compacted copy exists. If compaction
                    ' throws, control jumps to the Catch block before this point and the original
                    ' is left as it was. If wc_pathfile is missing, nothing is compacted, but the
                    ' success message is still shown.
                    If System.IO.File.Exists(wc_pathfile_temp) Then
                        System.IO.File.Delete(wc_pathfile)
                        System.IO.File.Move(wc_pathfile_temp, wc_pathfile)
                    End If
                    mensagem("Operação realizada com sucesso.")
                Catch ex As Exception

                    mensagem_erro2(Err.Description, Err.GetException.ToString, Err.Number)

                End Try

            Case "lstDesconectar"
                ' The opposite guard to compaction: this runs only on workstations, and only a
                ' wc_tipodemaquina of "S" is refused.
                If wc_tipodemaquina = "S" Then
                    mensagem("Esta operação só pode ser realizada em estações.")
                    Exit Sub
                End If
                Dim mgs As String = "Sua estação será desconectada do servidor e o programa será encerrado. Ao entrar novamente no PrisaTec através desta estação, você deverá selecionar qual o caminho do Servidor que deverá ser usado."
                mgs &= vbNewLine & vbNewLine & "Está operação não afeta em nada as informações gravadas no Banco de Dados do PrisaTec."
                mgs &= vbNewLine & vbNewLine & "Confirma a Operação ?"

                If MsgBox(mgs, vbYesNo, "Desconectar") = MsgBoxResult.No Then Exit Sub

                ' Uses cnConection, a connection separate from cn, and clears nomepasta in every
                ' row of tabela. The confirmation text above tells the user that the server path
                ' will be asked for again on the next start.
                Dim comando As New OleDb.OleDbCommand
                comando.Connection = cnConection
                comando.CommandText = "update tabela set nomepasta=''"

                Try
                    cnConection.Open()
                    comando.ExecuteNonQuery()
                    cnConection.Close()
                    ' The main form is disposed only after the update succeeds. On failure the
                    ' connection is closed, the error is shown and the form stays open.
                    Dispose()
                Catch ex As Exception
                    If cnConection.State = ConnectionState.Open Then cnConection.Close()
                    mensagem_erro2(Err.Description, Err.GetException.ToString, Err.Number)
                End Try
        End Select
    End Sub


    ''' <summary>
    ''' Duplicates quote wn_cod as a new quote dated today and returns True after commit, or False
    ''' if the user declines or anything fails. All reads and inserts run in one transaction on cn.
    ''' The header is inserted first and its new identity becomes the codorc of every child row.
    ''' Each item is then inserted and its own new identity is used for the rows attached to that
    ''' item. A historicoarq row with tipo 7 is added last. cn must be closed on entry.
    ''' </summary>
    Function salvar_copia(ByVal wn_cod As Integer) As Boolean
        Dim wl_parcelasfixas = False
        If MsgBox("Pode salvar cópia do orçamento " & wn_cod & " ?", vbYesNo, "Salvar Cópia") = MsgBoxResult.No Then Return False

        With DsRelatorio.orcamentos.Rows(wn_linhadev(GridView1))
            ' True only for the kind that editing routes to frmOrcamentoSaude: auto not "S", with
            ' pessoas "S" and saude "S". In that mode the payment rows are copied per item instead
            ' of per quote. For example, auto "N", pessoas "S", saude "S" gives True, while auto
            ' "N", pessoas "S", saude "N" gives False.
            If .Item("auto") <> "S" And .Item("pessoas") = "S" And .Item("saude") = "S" Then
                wl_parcelasfixas = True
            End If
        End With

        ' ************ leitura dos dados
        Dim comandoGrava, comandoGrava2, comandoGrava3, comandoGrava4, comandoGrava5, comandoGrava6, comandoGrava7, comandoGrava8, comandoGrava9, comandoGrava10, comgravapremio As OleDb.OleDbCommand

        ' The named tables are created up front so that each Fill below can target a table by
        ' name.
        Dim dsGrava As New DataSet
        dsGrava.Tables.Clear()
        Dim adapterGrava As OleDb.OleDbDataAdapter
        Dim i, ii, iii As Integer

        Dim tablegrava As New DataTable
        tablegrava.TableName = "orcamento"
        dsGrava.Tables.Add(tablegrava)
        Dim tablegrava2 As New DataTable
        tablegrava2.TableName = "coberturasitem"
        dsGrava.Tables.Add(tablegrava2)
        Dim tablegrava3 As New DataTable
        tablegrava3.TableName = "orcclausulas"
        dsGrava.Tables.Add(tablegrava3)
        Dim tablegrava4 As New DataTable
        tablegrava4.TableName = "orccoberturas"
        dsGrava.Tables.Add(tablegrava4)
        Dim tablegrava5 As New DataTable
        tablegrava5.TableName = "orcfranqre"
        dsGrava.Tables.Add(tablegrava5)
        Dim tablegrava6 As New DataTable
        tablegrava6.TableName = "orcitens"
        dsGrava.Tables.Add(tablegrava6)
        Dim tablegrava7 As New DataTable
        tablegrava7.TableName = "orcobs"
        dsGrava.Tables.Add(tablegrava7)
        Dim tablegrava8 As New DataTable
        tablegrava8.TableName = "orcpagto"
        dsGrava.Tables.Add(tablegrava8)
        Dim tablegrava9 As New DataTable
        tablegrava9.TableName = "premios"
        dsGrava.Tables.Add(tablegrava9)
        Dim tablegrava10 As New DataTable
        tablegrava10.TableName = "obsitem"
        dsGrava.Tables.Add(tablegrava10)

        Dim comandoleituraorc As New OleDb.OleDbCommand
        comandoleituraorc.Connection = cn
        comandoleituraorc.CommandText = "select * from orcamento where codorc=@pcodorc"
        comandoleituraorc.Parameters.Add("pcodorc", OleDb.OleDbType.Integer)
        comandoleituraorc.Parameters("pcodorc").Value = wn_cod

        Dim comandoleituraItensCoberturas As New OleDb.OleDbCommand
        comandoleituraItensCoberturas.Connection = cn
        ' The parameter is filled inside the item loop with each source item's chave, so coverages
        ' are fetched one item at a time.
        comandoleituraItensCoberturas.CommandText = "select * from coberturasitem where coditem=@pcoditem"
        comandoleituraItensCoberturas.Parameters.Add("pcoditem", OleDb.OleDbType.Integer)

        Dim comandoleituraItensObs As New OleDb.OleDbCommand
        comandoleituraItensObs.Connection = cn
        comandoleituraItensObs.CommandText = "select * from obsitem where coditem=@pcoditem"
        comandoleituraItensObs.Parameters.Add("pcoditem", OleDb.OleDbType.Integer)

        Dim comandoleituraClausulas As New OleDb.OleDbCommand
        comandoleituraClausulas.Connection = cn
        comandoleituraClausulas.CommandText = "select * from orcclausulas where codorc=@pcodorc order by chave"
        comandoleituraClausulas.Parameters.Add("pcodorc", OleDb.OleDbType.Integer)
        comandoleituraClausulas.Parameters("pcodorc").Value = wn_cod

        Dim comandoleituraCoberturas As New OleDb.OleDbCommand
        comandoleituraCoberturas.Connection = cn
        comandoleituraCoberturas.CommandText = "select * from orccoberturas where codorc=@pcodorc order by chave"
        comandoleituraCoberturas.Parameters.Add("pcodorc", OleDb.OleDbType.Integer)
        comandoleituraCoberturas.Parameters("pcodorc").Value = wn_cod

        Dim comandoleituraFranquias As New OleDb.OleDbCommand
        comandoleituraFranquias.Connection = cn
        comandoleituraFranquias.CommandText = "select * from orcfranqre where codorc=@pcodorc order by chave"
        comandoleituraFranquias.Parameters.Add("pcodorc", OleDb.OleDbType.Integer)
        comandoleituraFranquias.Parameters("pcodorc").Value = wn_cod

        Dim comandoleituraUnidadeSeguros As New OleDb.OleDbCommand
        comandoleituraUnidadeSeguros.Connection = cn
        comandoleituraUnidadeSeguros.CommandText = "select * from orcitens where codorc=@pcodorc order by chave"
        comandoleituraUnidadeSeguros.Parameters.Add("pcodorc", OleDb.OleDbType.Integer)
        comandoleituraUnidadeSeguros.Parameters("pcodorc").Value = wn_cod

        Dim comandoleituraObs As New OleDb.OleDbCommand
        comandoleituraObs.Connection = cn
        comandoleituraObs.CommandText = "select * from orcobs where codorc=@pcodorc order by chave"
        comandoleituraObs.Parameters.Add("pcodorc", OleDb.OleDbType.Integer)
        comandoleituraObs.Parameters("pcodorc").Value = wn_cod

        Dim comandoleituraPagtos As New OleDb.OleDbCommand
        comandoleituraPagtos.Connection = cn
        If wl_parcelasfixas Then
            ' In fixed-installment mode, payment rows are found by codformapag equal to the source
            ' item's chave, so here codformapag holds an item key rather than a payment-form code.
            comandoleituraPagtos.CommandText = "select * from orcpagto where codformapag=@pcoditem"
            comandoleituraPagtos.Parameters.Add("pcoditem", OleDb.OleDbType.Integer)
        Else
            comandoleituraPagtos.CommandText = "select * from orcpagto where codorc=@pcodorc order by chave"
            comandoleituraPagtos.Parameters.Add("pcodorc", OleDb.OleDbType.Integer)
            comandoleituraPagtos.Parameters("pcodorc").Value = wn_cod
        End If

        Dim comandoleiturapremios As New OleDb.OleDbCommand
        comandoleiturapremios.Connection = cn
        comandoleiturapremios.CommandText = "select * from premios where codorc=@pcodorc"
        comandoleiturapremios.Parameters.Add("pcodorc", OleDb.OleDbType.Integer)
        comandoleiturapremios.Parameters("pcodorc").Value = wn_cod

        '*********************** grava dados

        comandoGrava = New OleDb.OleDbCommand
        comandoGrava.Connection = cn
        comandoGrava.CommandText = "insert into orcamento (dataorc,codramo,codprodutor,codcanal,codstatus,pessoa,cliente,responsavel,depto,chktrato,codtrato,fone,fax,email,obs,exibefranquia,exibepremios,vencimento,seguronovo,obsfinal,tipocobertura,recomendar,corimp,coremail,txtinicioemail) values (@pdataorc,@pcodramo,@pcodprodutor,@pcodcanal,@pcodstatus,@ppessoa,@pcliente,@presponsavel,@pdepto,@pchktrato,@pcodtrato,@pfone,@pfax,@pemail,@pobs,@pexibefranquia,@pexibepremios,@pvencimento,@pseguronovo,@pobsfinal,@ptipocobertura,@precomendar,@pcorimp,@pcoremail,@ptxtinicioemail)"

        comandoGrava.Parameters.Add("pdataorc", OleDb.OleDbType.Date)
        comandoGrava.Parameters.Add("pcodramo", OleDb.OleDbType.Integer)
        comandoGrava.Parameters.Add("pcodprodutor", OleDb.OleDbType.Integer)
        comandoGrava.Parameters.Add("pcodcanal", OleDb.OleDbType.Integer)
        comandoGrava.Parameters.Add("pcodstatus", OleDb.OleDbType.Integer)
        comandoGrava.Parameters.Add("ppessoa", OleDb.OleDbType.VarChar)
        comandoGrava.Parameters.Add("pcliente", OleDb.OleDbType.VarChar)
        comandoGrava.Parameters.Add("presponsavel", OleDb.OleDbType.VarChar)
        comandoGrava.Parameters.Add("pdepto", OleDb.OleDbType.VarChar)
        comandoGrava.Parameters.Add("pchktrato", OleDb.OleDbType.Integer)
        comandoGrava.Parameters.Add("pcodtrato", OleDb.OleDbType.VarChar)
        comandoGrava.Parameters.Add("pfone", OleDb.OleDbType.VarChar)
        comandoGrava.Parameters.Add("pfax", OleDb.OleDbType.VarChar)
        comandoGrava.Parameters.Add("pemail", OleDb.OleDbType.VarChar)
        comandoGrava.Parameters.Add("pobs", OleDb.OleDbType.VarChar)
        comandoGrava.Parameters.Add("pexibefranquia", OleDb.OleDbType.Integer)
        comandoGrava.Parameters.Add("pexibepremios", OleDb.OleDbType.Integer)
        comandoGrava.Parameters.Add("pvencimento", OleDb.OleDbType.VarChar)
        comandoGrava.Parameters.Add("pseguronovo", OleDb.OleDbType.Integer)
        comandoGrava.Parameters.Add("pobsfinal", OleDb.OleDbType.LongVarChar)
        comandoGrava.Parameters.Add("ptipocobertura", OleDb.OleDbType.Integer)
        comandoGrava.Parameters.Add("precomendar", OleDb.OleDbType.Integer)
        comandoGrava.Parameters.Add("pcorimp", OleDb.OleDbType.Integer)
        comandoGrava.Parameters.Add("pcoremail", OleDb.OleDbType.Integer)
        comandoGrava.Parameters.Add("ptxtinicioemail", OleDb.OleDbType.VarChar)

        ' The new codorc is read back as the identity the insert generated, right after the
        ' insert, inside the same transaction.
        Dim wn_ultcodorc As Integer
        Dim comandoUltimoCodigoOrc As New OleDb.OleDbCommand
        comandoUltimoCodigoOrc.Connection = cn
        comandoUltimoCodigoOrc.CommandText = "select @@IDENTITY"

        comandoGrava2 = New OleDb.OleDbCommand
        comandoGrava2.Connection = cn
        comandoGrava2.CommandText = "insert into orcitens (codorc,anofab,anomod,chkzero,descr,codcomb,portas,vlfipe,placa,codbonus,item,franq1,franq2,franq3,franq4,franq5,franq6,pl1,pl2,pl3,pl4,pl5,pl6,nascimento,idade) values (@pcodorc,@panofab,@panomod,@pchkzero,@pdescr,@pcodcomb,@pportas,@pvlfipe,@pplaca,@pcodbonus,@pitem,@pfranq1,@pfranq2,@pfranq3,@pfranq4,@pfranq5,@pfranq6,@ppl1,@ppl2,@ppl3,@ppl4,@ppl5,@ppl6,@pnascimento,@pidade)"

        comandoGrava2.Parameters.Add("pcodorc", OleDb.OleDbType.Integer)
        comandoGrava2.Parameters.Add("panofab", OleDb.OleDbType.VarChar)
        comandoGrava2.Parameters.Add("panomod", OleDb.OleDbType.VarChar)
        comandoGrava2.Parameters.Add("pchkzero", OleDb.OleDbType.Integer)
        comandoGrava2.Parameters.Add("pdescr", OleDb.OleDbType.VarChar)
        comandoGrava2.Parameters.Add("pcodcomb", OleDb.OleDbType.Integer)
        comandoGrava2.Parameters.Add("pportas", OleDb.OleDbType.VarChar)
        comandoGrava2.Parameters.Add("pvlfipe", OleDb.OleDbType.VarChar)
        comandoGrava2.Parameters.Add("pplaca", OleDb.OleDbType.VarChar)
        comandoGrava2.Parameters.Add("pcodbonus", OleDb.OleDbType.VarChar)
        comandoGrava2.Parameters.Add("pitem", OleDb.OleDbType.VarChar)
        comandoGrava2.Parameters.Add("pfranq1", OleDb.OleDbType.VarChar)
        comandoGrava2.Parameters.Add("pfranq2", OleDb.OleDbType.VarChar)
        comandoGrava2.Parameters.Add("pfranq3", OleDb.OleDbType.VarChar)
        comandoGrava2.Parameters.Add("pfranq4", OleDb.OleDbType.VarChar)
        comandoGrava2.Parameters.Add("pfranq5", OleDb.OleDbType.VarChar)
        comandoGrava2.Parameters.Add("pfranq6", OleDb.OleDbType.VarChar)
        comandoGrava2.Parameters.Add("ppl1", OleDb.OleDbType.VarChar)
        comandoGrava2.Parameters.Add("ppl2", OleDb.OleDbType.VarChar)
        comandoGrava2.Parameters.Add("ppl3", OleDb.OleDbType.VarChar)
        comandoGrava2.Parameters.Add("ppl4", OleDb.OleDbType.VarChar)
        comandoGrava2.Parameters.Add("ppl5", OleDb.OleDbType.VarChar)
        comandoGrava2.Parameters.Add("ppl6", OleDb.OleDbType.VarChar)
        comandoGrava2.Parameters.Add("pnascimento", OleDb.OleDbType.VarChar)
        comandoGrava2.Parameters.Add("pidade", OleDb.OleDbType.Integer)

        ' Receives the identity of each newly inserted orcitens row. It is used as coditem for the
        ' copied coverages and notes and, in fixed-installment mode, as codformapag for the copied
        ' payments.
        Dim wn_ultcodobritem As Integer
        Dim comandoUltimoCodigoOrcitem As New OleDb.OleDbCommand
        comandoUltimoCodigoOrcitem.Connection = cn
        comandoUltimoCodigoOrcitem.CommandText = "select @@IDENTITY"

        comandoGrava3 = New OleDb.OleDbCommand
        comandoGrava3.Connection = cn
        comandoGrava3.CommandText = "insert into coberturasitem (codorc,coditem,cobertura) values (@pcodorc,@pcoditem,@pcobertura)"

        comandoGrava3.Parameters.Add("pcodorc", OleDb.OleDbType.Integer)
        comandoGrava3.Parameters.Add("pcoditem", OleDb.OleDbType.Integer)
        comandoGrava3.Parameters.Add("pcobertura", OleDb.OleDbType.VarChar)

        comandoGrava9 = New OleDb.OleDbCommand
        comandoGrava9.Connection = cn
        comandoGrava9.CommandText = "insert into obsitem (coditem,codorc,obs) values (@pcoditem,@pcodorc,@pobs)"

        comandoGrava9.Parameters.Add("pcoditem", OleDb.OleDbType.Integer)
        comandoGrava9.Parameters.Add("pcodorc", OleDb.OleDbType.Integer)
        comandoGrava9.Parameters.Add("pobs", OleDb.OleDbType.VarChar)


        comandoGrava4 = New OleDb.OleDbCommand
        comandoGrava4.Connection = cn
        comandoGrava4.CommandText = "insert into orcclausulas (codorc,codproduto,codclausula,descr,seq) values (@pcodorc,@pcodproduto,@pcodclausula,@pdescr,@pseq)"

        comandoGrava4.Parameters.Add("pcodorc", OleDb.OleDbType.Integer)
        comandoGrava4.Parameters.Add("pcodproduto", OleDb.OleDbType.Integer)
        comandoGrava4.Parameters.Add("pcodclausula", OleDb.OleDbType.Integer)
        comandoGrava4.Parameters.Add("pdescr", OleDb.OleDbType.VarChar)
        comandoGrava4.Parameters.Add("pseq", OleDb.OleDbType.Integer)

        comandoGrava5 = New OleDb.OleDbCommand
        comandoGrava5.Connection = cn
        comandoGrava5.CommandText = "insert into orccoberturas (codorc,codproduto,codcobertura,descr,seq) values (@pcodorc,@pcodproduto,@pcodcobertura,@pdescr,@pseq)"

        comandoGrava5.Parameters.Add("pcodorc", OleDb.OleDbType.Integer)
        comandoGrava5.Parameters.Add("pcodproduto", OleDb.OleDbType.Integer)
        comandoGrava5.Parameters.Add("pcodcobertura", OleDb.OleDbType.Integer)
        comandoGrava5.Parameters.Add("pdescr", OleDb.OleDbType.VarChar)
        comandoGrava5.Parameters.Add("pseq", OleDb.OleDbType.Integer)

        comandoGrava6 = New OleDb.OleDbCommand
        comandoGrava6.Connection = cn
        comandoGrava6.CommandText = "insert into orcfranqre (codorc,codproduto,codcobertura,descr,seq) values (@pcodorc,@pcodproduto,@pcodcobertura,@pdescr,@pseq)"

        comandoGrava6.Parameters.Add("pcodorc", OleDb.OleDbType.Integer)
        comandoGrava6.Parameters.Add("pcodproduto", OleDb.OleDbType.Integer)
        comandoGrava6.Parameters.Add("pcodcobertura", OleDb.OleDbType.Integer)
        comandoGrava6.Parameters.Add("pdescr", OleDb.OleDbType.VarChar)
        comandoGrava6.Parameters.Add("pseq", OleDb.OleDbType.Integer)

        comandoGrava7 = New OleDb.OleDbCommand
        comandoGrava7.Connection = cn
        comandoGrava7.CommandText = "insert into orcobs (codorc,codobs) values (@pcodorc,@pcodobs)"

        comandoGrava7.Parameters.Add("pcodorc", OleDb.OleDbType.Integer)
        comandoGrava7.Parameters.Add("pcodobs", OleDb.OleDbType.Integer)

        comandoGrava8 = New OleDb.OleDbCommand
        comandoGrava8.Connection = cn
        comandoGrava8.CommandText = "insert into orcpagto (codorc,codproduto,codformapag,valor,valordemais,tipoparcela,seq) values (@pcodorc,@pcodproduto,@pcodformapag,@pvalor,@pvalordemais,@ptipoparcela,@pseq)"

        comandoGrava8.Parameters.Add("pcodorc", OleDb.OleDbType.Integer)
        comandoGrava8.Parameters.Add("pcodproduto", OleDb.OleDbType.Integer)
        comandoGrava8.Parameters.Add("pcodformapag", OleDb.OleDbType.Integer)
        comandoGrava8.Parameters.Add("pvalor", OleDb.OleDbType.VarChar)
        comandoGrava8.Parameters.Add("pvalordemais", OleDb.OleDbType.VarChar)
        comandoGrava8.Parameters.Add("ptipoparcela", OleDb.OleDbType.VarChar)
        comandoGrava8.Parameters.Add("pseq", OleDb.OleDbType.Integer)

        comgravapremio = New OleDb.OleDbCommand
        comgravapremio.Connection = cn
        comgravapremio.CommandText = "insert into premios (codorc,seq,tipo,pl,ca) values (@pcodorc,@pseq,@ptipo,@ppl,@pca)"

        comgravapremio.Parameters.Add("pcodorc", OleDb.OleDbType.Integer)
        comgravapremio.Parameters.Add("pseq", OleDb.OleDbType.Integer)
        comgravapremio.Parameters.Add("ptipo", OleDb.OleDbType.Integer)
        comgravapremio.Parameters.Add("ppl", OleDb.OleDbType.VarChar)
        comgravapremio.Parameters.Add("pca", OleDb.OleDbType.VarChar)

        comandoGrava10 = New OleDb.OleDbCommand
        comandoGrava10.Connection = cn
        comandoGrava10.CommandText = "insert into historicoarq (codorc,data,hora,tipo) values (@pcodorc,@pdata,@phora,@ptipo)"

        comandoGrava10.Parameters.Add("pcodorc", OleDb.OleDbType.Integer)
        comandoGrava10.Parameters.Add("pdata", OleDb.OleDbType.Date)
        comandoGrava10.Parameters.Add("phora", OleDb.OleDbType.VarChar)
        comandoGrava10.Parameters.Add("ptipo", OleDb.OleDbType.Integer)

        ' The history row records today's date, the current time from hora_atual and type 7. Its
        ' codorc is set only after the new quote's code is known.
        comandoGrava10.Parameters("pdata").Value = Today
        comandoGrava10.Parameters("phora").Value = hora_atual()
        comandoGrava10.Parameters("ptipo").Value = 7

        ' If the connection cannot be opened, the method returns False before any transaction
        ' exists, so there is nothing to roll back.
        Try
            cn.Open()
        Catch ex As Exception
            If cn.State = ConnectionState.Open Then cn.Close()
            mensagem_erro2(Err.Description, Err.GetException.ToString, Err.Number)
            Return False
        End Try

        ' Every command, reads included, is enlisted, because OleDb refuses to execute an
        ' unenlisted command while the transaction is pending.
        Dim transacao As OleDb.OleDbTransaction = cn.BeginTransaction()
        comandoleituraorc.Transaction = transacao
        comandoleituraItensCoberturas.Transaction = transacao
        comandoleituraItensObs.Transaction = transacao
        comandoleituraClausulas.Transaction = transacao
        comandoleituraCoberturas.Transaction = transacao
        comandoleituraFranquias.Transaction = transacao
        comandoleituraUnidadeSeguros.Transaction = transacao
        comandoleituraObs.Transaction = transacao
        comandoleituraPagtos.Transaction = transacao
        comandoleiturapremios.Transaction = transacao
        comandoGrava.Transaction = transacao
        comandoUltimoCodigoOrc.Transaction = transacao
        comandoUltimoCodigoOrcitem.Transaction = transacao
        comandoGrava3.Transaction = transacao
        comandoGrava9.Transaction = transacao
        comandoGrava2.Transaction = transacao
        comandoGrava4.Transaction = transacao
        comandoGrava5.Transaction = transacao
        comandoGrava6.Transaction = transacao
        comandoGrava7.Transaction = transacao
        comandoGrava8.Transaction = transacao
        comgravapremio.Transaction = transacao
        comandoGrava10.Transaction = transacao

        Try
            '******************************  lê dados
            adapterGrava = New OleDb.OleDbDataAdapter(comandoleituraorc)
            ' Row 0 of this table is read a few lines below. If wn_cod no longer exists, that
            ' access throws, and the Catch block rolls back and reports the error.
            adapterGrava.Fill(dsGrava.Tables("orcamento"))

            adapterGrava = New OleDb.OleDbDataAdapter(comandoleituraClausulas)
            adapterGrava.Fill(dsGrava.Tables("orcclausulas"))

            adapterGrava = New OleDb.OleDbDataAdapter(comandoleituraCoberturas)
            adapterGrava.Fill(dsGrava.Tables("orccoberturas"))

            adapterGrava = New OleDb.OleDbDataAdapter(comandoleituraFranquias)
            adapterGrava.Fill(dsGrava.Tables("orcfranqre"))

            adapterGrava = New OleDb.OleDbDataAdapter(comandoleituraUnidadeSeguros)
            adapterGrava.Fill(dsGrava.Tables("orcitens"))

            adapterGrava = New OleDb.OleDbDataAdapter(comandoleituraObs)
            adapterGrava.Fill(dsGrava.Tables("orcobs"))

            ' In fixed-installment mode, payments are not read here; they are read per item inside
            ' the item loop.
            If Not wl_parcelasfixas Then
                adapterGrava = New OleDb.OleDbDataAdapter(comandoleituraPagtos)
                adapterGrava.Fill(dsGrava.Tables("orcpagto"))
            End If

            adapterGrava = New OleDb.OleDbDataAdapter(comandoleiturapremios)
            adapterGrava.Fill(dsGrava.Tables("premios"))

            ' ************ grava_dados
            Dim rowOrcamento As DataRow = dsGrava.Tables("orcamento").Rows(0)
            ' The copy gets today's date instead of the source quote's date. Every other header
            ' column is copied unchanged.
            comandoGrava.Parameters("pdataorc").Value = Today
            comandoGrava.Parameters("pcodramo").Value = rowOrcamento("codramo")
            comandoGrava.Parameters("pcodprodutor").Value = rowOrcamento("codprodutor")
            comandoGrava.Parameters("pcodcanal").Value = rowOrcamento("codcanal")
            comandoGrava.Parameters("pcodstatus").Value = rowOrcamento("codstatus")
            comandoGrava.Parameters("ppessoa").Value = rowOrcamento("pessoa")
            comandoGrava.Parameters("pcliente").Value = rowOrcamento("cliente")
            comandoGrava.Parameters("presponsavel").Value = rowOrcamento("responsavel")
            comandoGrava.Parameters("pdepto").Value = rowOrcamento("depto")
            comandoGrava.Parameters("pchktrato").Value = rowOrcamento("chktrato")
            comandoGrava.Parameters("pcodtrato").Value = rowOrcamento("codtrato")
            comandoGrava.Parameters("pfone").Value = rowOrcamento("fone")
            comandoGrava.Parameters("pfax").Value = rowOrcamento("fax")
            comandoGrava.Parameters("pemail").Value = rowOrcamento("email")
            comandoGrava.Parameters("pobs").Value = rowOrcamento("obs")
            comandoGrava.Parameters("pexibefranquia").Value = rowOrcamento("exibefranquia")
            comandoGrava.Parameters("pexibepremios").Value = rowOrcamento("exibepremios")
            comandoGrava.Parameters("pvencimento").Value = rowOrcamento("vencimento")
            comandoGrava.Parameters("pseguronovo").Value = rowOrcamento("seguronovo")
            comandoGrava.Parameters("pobsfinal").Value = rowOrcamento("obsfinal")
            comandoGrava.Parameters("ptipocobertura").Value = rowOrcamento("tipocobertura")
            comandoGrava.Parameters("precomendar").Value = rowOrcamento("recomendar")
            comandoGrava.Parameters("pcorimp").Value = rowOrcamento("corimp")
            comandoGrava.Parameters("pcoremail").Value = rowOrcamento("coremail")
            comandoGrava.Parameters("ptxtinicioemail").Value = rowOrcamento("txtinicioemail")
            rowOrcamento = Nothing

            'gravar
            comandoGrava.ExecuteNonQuery()

            ' Read before any other insert runs, because the identity query returns the value
            ' generated by the most recent insert on this connection.
            wn_ultcodorc = comandoUltimoCodigoOrc.ExecuteScalar

            ' Items are visited in the source's chave order, so the new items receive increasing
            ' identities in the same order.
            For ii = 0 To dsGrava.Tables("orcitens").Rows.Count - 1
                With dsGrava.Tables("orcitens").Rows(ii)
                    comandoGrava2.Parameters("pcodorc").Value = wn_ultcodorc
                    comandoGrava2.Parameters("panofab").Value = .Item("anofab")
                    comandoGrava2.Parameters("panomod").Value = .Item("anomod")
                    comandoGrava2.Parameters("pchkzero").Value = .Item("chkzero")
                    comandoGrava2.Parameters("pdescr").Value = .Item("descr")
                    comandoGrava2.Parameters("pcodcomb").Value = .Item("codcomb")
                    comandoGrava2.Parameters("pportas").Value = .Item("portas")
                    comandoGrava2.Parameters("pvlfipe").Value = .Item("vlfipe")
                    comandoGrava2.Parameters("pplaca").Value = .Item("placa")
                    comandoGrava2.Parameters("pcodbonus").Value = .Item("codbonus")
                    comandoGrava2.Parameters("pitem").Value = .Item("item")
                    comandoGrava2.Parameters("pfranq1").Value = .Item("franq1")
                    comandoGrava2.Parameters("pfranq2").Value = .Item("franq2")
                    comandoGrava2.Parameters("pfranq3").Value = .Item("franq3")
                    comandoGrava2.Parameters("pfranq4").Value = .Item("franq4")
                    comandoGrava2.Parameters("pfranq5").Value = .Item("franq5")
                    comandoGrava2.Parameters("pfranq6").Value = .Item("franq6")
                    comandoGrava2.Parameters("ppl1").Value = .Item("pl1")
                    comandoGrava2.Parameters("ppl2").Value = .Item("pl2")
                    comandoGrava2.Parameters("ppl3").Value = .Item("pl3")
                    comandoGrava2.Parameters("ppl4").Value = .Item("pl4")
                    comandoGrava2.Parameters("ppl5").Value = .Item("pl5")
                    comandoGrava2.Parameters("ppl6").Value = .Item("pl6")
                    comandoGrava2.Parameters("pnascimento").Value = .Item("nascimento")
                    comandoGrava2.Parameters("pidade").Value = .Item("idade")

                    comandoGrava2.ExecuteNonQuery()

                    ' Read immediately after the item insert, before the per-item coverage, note
                    ' and payment inserts, since those inserts could generate identities of their
                    ' own.
                    wn_ultcodobritem = comandoUltimoCodigoOrcitem.ExecuteScalar

                    '************************ coberturas itens
                    dsGrava.Tables("coberturasitem").Rows.Clear()

                    ' The table is cleared before each fill because Fill appends. Without the
                    ' clear, the coverages of earlier items would be inserted again under the
                    ' current item. For example, the second item would receive the first item's
                    ' rows as well.
                    comandoleituraItensCoberturas.Parameters("pcoditem").Value = .Item("chave")
                    adapterGrava = New OleDb.OleDbDataAdapter(comandoleituraItensCoberturas)
                    adapterGrava.Fill(dsGrava.Tables("coberturasitem"))

                    For iii = 0 To dsGrava.Tables("coberturasitem").Rows.Count - 1
                        comandoGrava3.Parameters("pcodorc").Value = wn_ultcodorc
                        comandoGrava3.Parameters("pcoditem").Value = wn_ultcodobritem
                        comandoGrava3.Parameters("pcobertura").Value = dsGrava.Tables("coberturasitem").Rows(iii).Item("cobertura")
                        comandoGrava3.ExecuteNonQuery()
                    Next

                    ' Cleared for the same reason as the coverages, so that each new item receives
                    ' only its own notes.
                    dsGrava.Tables("obsitem").Rows.Clear()
                    comandoleituraItensObs.Parameters("pcoditem").Value = .Item("chave")
                    adapterGrava = New OleDb.OleDbDataAdapter(comandoleituraItensObs)
                    adapterGrava.Fill(dsGrava.Tables("obsitem"))

                    For iii = 0 To dsGrava.Tables("obsitem").Rows.Count - 1
                        comandoGrava9.Parameters("pcodorc").Value = wn_ultcodorc
                        comandoGrava9.Parameters("pcoditem").Value = wn_ultcodobritem
                        comandoGrava9.Parameters("pobs").Value = dsGrava.Tables("obsitem").Rows(iii).Item("obs")
                        comandoGrava9.ExecuteNonQuery()
                    Next


                    If wl_parcelasfixas Then
                        ' The per-item payment table is cleared before each fill so that payments
                        ' from earlier items are not copied again.
                        dsGrava.Tables("orcpagto").Rows.Clear()
                        comandoleituraPagtos.Parameters("pcoditem").Value = .Item("chave")
                        adapterGrava = New OleDb.OleDbDataAdapter(comandoleituraPagtos)
                        adapterGrava.Fill(dsGrava.Tables("orcpagto"))

                        For iii = 0 To dsGrava.Tables("orcpagto").Rows.Count - 1
                            With dsGrava.Tables("orcpagto").Rows(iii)
                                comandoGrava8.Parameters("pcodorc").Value = wn_ultcodorc
                                comandoGrava8.Parameters("pcodproduto").Value = .Item("codproduto")
                                ' Mirrors the lookup above. For example, source item 120 copied as
                                ' new item 345 sends its payments, found with codformapag 120,
                                ' back in with codformapag 345.
                                comandoGrava8.Parameters("pcodformapag").Value = wn_ultcodobritem
                                comandoGrava8.Parameters("pvalor").Value = .Item("valor")
                                comandoGrava8.Parameters("pvalordemais").Value = .Item("valordemais")
                                comandoGrava8.Parameters("ptipoparcela").Value = .Item("tipoparcela")
                                comandoGrava8.Parameters("pseq").Value = .Item("seq")

                                comandoGrava8.ExecuteNonQuery()

                            End With
                        Next
                    End If

                End With

            Next

            ' Clauses are copied with the new codorc while keeping their seq values, so their
            ' order within the quote is preserved.
            For i = 0 To dsGrava.Tables("orcclausulas").Rows.Count - 1
                With dsGrava.Tables("orcclausulas").Rows(i)
                    comandoGrava4.Parameters("pcodorc").Value = wn_ultcodorc
                    comandoGrava4.Parameters("pcodproduto").Value = .Item("codproduto")
                    comandoGrava4.Parameters("pcodclausula").Value = .Item("codclausula")
                    comandoGrava4.Parameters("pdescr").Value = .Item("descr")
                    comandoGrava4.Parameters("pseq").Value = .Item("seq")

                    comandoGrava4.ExecuteNonQuery()
                End With
            Next

            For i = 0 To dsGrava.Tables("orccoberturas").Rows.Count - 1
                With dsGrava.Tables("orccoberturas").Rows(i)
                    comandoGrava5.Parameters("pcodorc").Value = wn_ultcodorc
                    comandoGrava5.Parameters("pcodproduto").Value = .Item("codproduto")
                    comandoGrava5.Parameters("pcodcobertura").Value = .Item("codcobertura")
                    comandoGrava5.Parameters("pdescr").Value = .Item("descr")
                    comandoGrava5.Parameters("pseq").Value = .Item("seq")

                    comandoGrava5.ExecuteNonQuery()
                End With
            Next

            For i = 0 To dsGrava.Tables("orcfranqre").Rows.Count - 1
                With dsGrava.Tables("orcfranqre").Rows(i)
                    comandoGrava6.Parameters("pcodorc").Value = wn_ultcodorc
                    comandoGrava6.Parameters("pcodproduto").Value = .Item("codproduto")
                    comandoGrava6.Parameters("pcodcobertura").Value = .Item("codcobertura")
                    comandoGrava6.Parameters("pdescr").Value = .Item("descr")
                    comandoGrava6.Parameters("pseq").Value = .Item("seq")

                    comandoGrava6.ExecuteNonQuery()
                End With
            Next

            For i = 0 To dsGrava.Tables("orcobs").Rows.Count - 1
                With dsGrava.Tables("orcobs").Rows(i)
                    comandoGrava7.Parameters("pcodorc").Value = wn_ultcodorc
                    comandoGrava7.Parameters("pcodobs").Value = .Item("codobs")
                    comandoGrava7.ExecuteNonQuery()
                End With
            Next

            ' In the ordinary mode, payments are copied per quote and keep their original
            ' codformapag.
            If Not wl_parcelasfixas Then
                For i = 0 To dsGrava.Tables("orcpagto").Rows.Count - 1
                    With dsGrava.Tables("orcpagto").Rows(i)
                        comandoGrava8.Parameters("pcodorc").Value = wn_ultcodorc
                        comandoGrava8.Parameters("pcodproduto").Value = .Item("codproduto")
                        comandoGrava8.Parameters("pcodformapag").Value = .Item("codformapag")
                        comandoGrava8.Parameters("pvalor").Value = .Item("valor")
                        comandoGrava8.Parameters("pvalordemais").Value = .Item("valordemais")
                        comandoGrava8.Parameters("ptipoparcela").Value = .Item("tipoparcela")
                        comandoGrava8.Parameters("pseq").Value = .Item("seq")

                        comandoGrava8.ExecuteNonQuery()
                    End With
                Next
            End If

            For i = 0 To dsGrava.Tables("premios").Rows.Count - 1
                With dsGrava.Tables("premios").Rows(i)
                    comgravapremio.Parameters("pcodorc").Value = wn_ultcodorc
                    comgravapremio.Parameters("pseq").Value = .Item("seq")
                    comgravapremio.Parameters("ptipo").Value = .Item("tipo")
                    comgravapremio.Parameters("ppl").Value = .Item("pl")
                    comgravapremio.Parameters("pca").Value = .Item("ca")
                    comgravapremio.ExecuteNonQuery()
                End With
            Next

            ' The history entry is written last, once every other row of the new quote exists.
            comandoGrava10.Parameters("pcodorc").Value = wn_ultcodorc
            comandoGrava10.ExecuteNonQuery()

            ' Commit is the only point where the copy becomes visible. Any exception before it
            ' reaches the Rollback below and leaves no partial quote.
            transacao.Commit()
            cn.Close()

            ' The new quote number is shown to the user because it differs from the source number.
            mensagem("Novo orçamento gerado número: " & wn_ultcodorc & ".")
            Return True

        Catch ex As Exception
            ' The rollback discards every insert of this copy, including the header row.
            transacao.Rollback()
            If cn.State = ConnectionState.Open Then cn.Close()
            mensagem_erro2(Err.Description, Err.GetException.ToString, Err.Number)
            Return False
        End Try

    End Function


    ''' <summary>
    ''' After frmBuscaOrcamento confirms, the grid table is rebuilt from the current contents of
    ''' dsClientes without querying again. cn is opened for the whole loop because nome_seguro is
    ''' called with False.
    ''' </summary>
    Private Sub cmdBuscaDetalhada_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBuscaDetalhada.Click
        wl_confirma = False
        frmBuscaOrcamento.ShowDialog()

        If wl_confirma Then
            Dim i As Integer

            DsRelatorio.orcamentos.Rows.Clear()
            cn.Open()
            ' Same column mapping as carrega_clientes, kept column for column so that both paths
            ' produce identical grid rows.
            For i = 0 To dsClientes.Tables(0).Rows.Count - 1
                DsRelatorio.orcamentos.Rows.Add()

                DsRelatorio.orcamentos.Rows(i).Item("codorc") = dsClientes.Tables(0).Rows(i).Item("CODORC")
                DsRelatorio.orcamentos.Rows(i).Item("data") = dsClientes.Tables(0).Rows(i).Item("DATAORC")
                DsRelatorio.orcamentos.Rows(i).Item("ramo") = dsClientes.Tables(0).Rows(i).Item("descr_ramo")
                DsRelatorio.orcamentos.Rows(i).Item("cliente") = dsClientes.Tables(0).Rows(i).Item("cliente")
                DsRelatorio.orcamentos.Rows(i).Item("seguro") = nome_seguro(dsClientes.Tables(0).Rows(i).Item("CODORC"), False)
                DsRelatorio.orcamentos.Rows(i).Item("codprodutor") = dsClientes.Tables(0).Rows(i).Item("codprodutor")
                DsRelatorio.orcamentos.Rows(i).Item("produtor") = dsClientes.Tables(0).Rows(i).Item("descr_produtor")
                DsRelatorio.orcamentos.Rows(i).Item("auto") = dsClientes.Tables(0).Rows(i).Item("auto")
                DsRelatorio.orcamentos.Rows(i).Item("saude") = dsClientes.Tables(0).Rows(i).Item("saude")
                DsRelatorio.orcamentos.Rows(i).Item("pessoas") = dsClientes.Tables(0).Rows(i).Item("pessoas")

            Next
            cn.Close()
        End If
        ' Focus returns to the search box whether or not the detailed search was confirmed.
        txtCliente.Focus()

    End Sub

    Private Sub cmdTodosOrcamentos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTodosOrcamentos.Click
        ' The text is cleared before loading so the name filter matches every client, and up to
        ' 5000 quotes are loaded regardless of wn_qtdgrid.
        txtCliente.Text = ""
        carrega_clientes(5000)
    End Sub

    Private Sub txtCliente_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCliente.KeyPress
        ' Pressing Enter (character 13) runs the search with the larger 5000-row limit. Setting
        ' Handled stops the text box from processing the key itself.
        If e.KeyChar = Convert.ToChar(13) Then
            e.Handled = True
            carrega_clientes(5000)
        End If
    End Sub

    Private Sub txtCliente_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCliente.EditValueChanged

    End Sub
End Class
