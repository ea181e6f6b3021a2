Module Rotinas

    '---------------------------------------------------------------- mensagens

    Public Sub mensagem(ByVal wc_texto As String)
        MsgBox(wc_texto, MsgBoxStyle.Information, "PrisaTec")
    End Sub

    ''' <summary>
    ''' Error box of the Catch blocks, called after the caller has rolled back and closed cn:
    ''' number and description, then the full exception text for support.
    ''' </summary>
    Public Sub mensagem_erro2(ByVal wc_descricao As String, ByVal wc_detalhe As String, ByVal wn_numero As Integer)
        Dim wc_texto As String = wc_descricao
        If wn_numero <> 0 Then wc_texto = "Erro " & wn_numero & ": " & wc_texto
        If wc_detalhe <> "" Then wc_texto = wc_texto & vbCrLf & vbCrLf & wc_detalhe
        MsgBox(wc_texto, MsgBoxStyle.Critical, "Erro")
    End Sub

    Public Sub mensagem_erro(ByVal wc_descricao As String)
        mensagem_erro2(wc_descricao, "", 0)
    End Sub

    ''' <summary>
    ''' True for the administrator (TIPOUSUARIO "S"); anyone else gets a message and False.
    ''' </summary>
    Public Function usuario_adm() As Boolean
        If stUsuario.TIPOUSUARIO = "S" Then Return True
        mensagem("Somente o administrador do sistema tem acesso a esta opção.")
        Return False
    End Function

    '---------------------------------------------------------------- números

    ''' <summary>
    ''' Number from a grid cell, text box or data row. Text is read in the current culture, the one
    ''' Format(v, "###,###,##0.00") wrote it in ("1.234,50" in pt-BR). Empty, Nothing, DBNull and
    ''' text that is no number give 0.
    ''' </summary>
    Public Function valor(ByVal wo_valor As Object) As Decimal
        Dim wn_valor As Decimal
        If wo_valor Is Nothing OrElse IsDBNull(wo_valor) Then Return 0
        If TypeOf wo_valor Is String Then
            If Decimal.TryParse(CStr(wo_valor), Globalization.NumberStyles.Number, Globalization.CultureInfo.CurrentCulture, wn_valor) Then Return wn_valor
            Return 0
        End If
        If IsNumeric(wo_valor) Then Return CDec(wo_valor)
        Return 0
    End Function

    ''' <summary>
    ''' Value typed in a money cell: as valor, and 0 above wn_maximo.
    ''' </summary>
    Public Function numero_grid(ByVal wo_celula As Object, ByVal wn_maximo As Double) As Decimal
        Dim wn_valor As Decimal = valor(wo_celula)
        If wn_valor > wn_maximo Then Return 0
        Return wn_valor
    End Function

    ''' <summary>
    ''' A cell of different instalments reads "first | others": primeiro_Valor is the text before
    ''' the "|" (the whole cell when there is none), segundo_Valor the text after it ("" if none).
    ''' </summary>
    Public Function primeiro_Valor(ByVal wo_celula As Object) As String
        Dim wc_celula As String = Convert.ToString(wo_celula)
        Dim wn_pos As Integer = InStr(wc_celula, "|")
        If wn_pos = 0 Then Return Trim(wc_celula)
        Return Trim(Left(wc_celula, wn_pos - 1))
    End Function

    Public Function segundo_Valor(ByVal wo_celula As Object) As String
        Dim wc_celula As String = Convert.ToString(wo_celula)
        Dim wn_pos As Integer = InStr(wc_celula, "|")
        If wn_pos = 0 Then Return ""
        Return Trim(Mid(wc_celula, wn_pos + 1))
    End Function

    ''' <summary>
    ''' Pads the typed item number with zeros ("7" gives "00007"); an empty box stays empty so the
    ''' forms' own "item must be filled" check still applies.
    ''' </summary>
    Public Function strzero(ByVal wc_texto As String, ByVal wn_tamanho As Integer) As String
        wc_texto = Trim(wc_texto)
        If wc_texto = "" Or Not IsNumeric(wc_texto) Then Return wc_texto
        Return wc_texto.PadLeft(wn_tamanho, "0"c)
    End Function

    Public Function strzeron(ByVal wn_numero As Integer, ByVal wn_tamanho As Integer) As String
        Return wn_numero.ToString.PadLeft(wn_tamanho, "0"c)
    End Function

    '---------------------------------------------------------------- teclado

    ''' <summary>
    ''' Enter moves the focus to wc_destino; other keys pass untouched.
    ''' </summary>
    Public Sub muda_enter(ByVal e As KeyPressEventArgs, ByVal wc_destino As Control)
        If e.KeyChar = Convert.ToChar(Keys.Enter) Then
            e.Handled = True
            wc_destino.Focus()
        End If
    End Sub

    ''' <summary>
    ''' For e.Handled: True (swallow the key) unless it is a digit or a control key such as
    ''' Backspace or Enter.
    ''' </summary>
    Public Function so_numeros(ByVal e As KeyPressEventArgs, ByVal wt_caixa As TextBox) As Boolean
        Return Not (Char.IsDigit(e.KeyChar) Or Char.IsControl(e.KeyChar))
    End Function

    ''' <summary>
    ''' As so_numeros, for money fields: the decimal comma and the point also pass.
    ''' </summary>
    Public Function teclas_campo_numerico(ByVal e As KeyPressEventArgs) As Boolean
        Return Not (Char.IsDigit(e.KeyChar) Or Char.IsControl(e.KeyChar) Or e.KeyChar = ","c Or e.KeyChar = "."c)
    End Function

    '---------------------------------------------------------------- grids e combos

    ''' <summary>
    ''' Keeps grid row i on dataset row i: no sorting, no rows added or deleted by the user.
    ''' ReadOnly is left to the callers.
    ''' </summary>
    Public Sub trava_grid(ByVal dbgAux As DataGridView)
        dbgAux.AllowUserToAddRows = False
        dbgAux.AllowUserToDeleteRows = False
        For Each wc_coluna As DataGridViewColumn In dbgAux.Columns
            wc_coluna.SortMode = DataGridViewColumnSortMode.NotSortable
        Next
    End Sub

    ''' <summary>
    ''' Row index in the orcamentos data source of the grid's focused row.
    ''' </summary>
    Public Function wn_linhadev(ByVal gvAux As DevExpress.XtraGrid.Views.Grid.GridView) As Integer
        Return gvAux.GetDataSourceRowIndex(gvAux.FocusedRowHandle)
    End Function

    ''' <summary>
    ''' Index of the first row of ds.Tables(wc_tabela) (Tables(0) when wc_tabela is "") whose
    ''' numeric wc_campo equals wo_valor; the combos hold the rows in the same order. -1 when none.
    ''' </summary>
    Public Function posiciona_combo_dataset(ByVal dsAux As DataSet, ByVal wc_tabela As String, ByVal wc_campo As String, ByVal wo_valor As Object) As Integer
        Dim dtAux As DataTable = If(wc_tabela = "", dsAux.Tables(0), dsAux.Tables(wc_tabela))
        For i As Integer = 0 To dtAux.Rows.Count - 1
            If valor(dtAux.Rows(i)(wc_campo)) = valor(wo_valor) Then Return i
        Next
        Return -1
    End Function

    ''' <summary>
    ''' Same for the bonus table, whose code is text.
    ''' </summary>
    Public Function posiciona_combo_dataset_bonus(ByVal dsAux As DataSet, ByVal wc_tabela As String, ByVal wc_campo As String, ByVal wo_valor As Object) As Integer
        Dim dtAux As DataTable = If(wc_tabela = "", dsAux.Tables(0), dsAux.Tables(wc_tabela))
        For i As Integer = 0 To dtAux.Rows.Count - 1
            If Trim(dtAux.Rows(i)(wc_campo).ToString) = Trim(Convert.ToString(wo_valor)) Then Return i
        Next
        Return -1
    End Function

    '---------------------------------------------------------------- banco

    ''' <summary>
    ''' Moves the grid's current row one place up: swaps its wc_campoordem in wc_tabela with the
    ''' row above. wn_reg_move keeps the index before the move, so callers select wn_reg_move - 1
    ''' after reloading. False at the first row or on an empty grid.
    ''' </summary>
    Public Function move_para_cima(ByVal dbgAux As DataGridView, ByVal wc_campocodigo As String, ByVal wc_campoordem As String, ByVal wc_tabela As String) As Boolean
        If dbgAux.Rows.Count = 0 Then Return False
        If dbgAux.CurrentRow.Index = 0 Then Return False
        wn_reg_move = dbgAux.CurrentRow.Index
        Return troca_ordem(dbgAux, wn_reg_move, wn_reg_move - 1, wc_campocodigo, wc_campoordem, wc_tabela)
    End Function

    ''' <summary>
    ''' Same one place down; callers select wn_reg_move + 1. False at the last row.
    ''' </summary>
    Public Function move_para_baixo(ByVal dbgAux As DataGridView, ByVal wc_campocodigo As String, ByVal wc_campoordem As String, ByVal wc_tabela As String) As Boolean
        If dbgAux.Rows.Count = 0 Then Return False
        If dbgAux.CurrentRow.Index = dbgAux.Rows.Count - 1 Then Return False
        wn_reg_move = dbgAux.CurrentRow.Index
        Return troca_ordem(dbgAux, wn_reg_move, wn_reg_move + 1, wc_campocodigo, wc_campoordem, wc_tabela)
    End Function

    Private Function troca_ordem(ByVal dbgAux As DataGridView, ByVal wn_linha1 As Integer, ByVal wn_linha2 As Integer, ByVal wc_campocodigo As String, ByVal wc_campoordem As String, ByVal wc_tabela As String) As Boolean
        Dim cmd1, cmd2 As OleDb.OleDbCommand
        Dim tr As OleDb.OleDbTransaction
        Dim wn_colcodigo As Integer = indice_coluna(dbgAux, wc_campocodigo)
        Dim wn_colordem As Integer = indice_coluna(dbgAux, wc_campoordem)
        ' Each row takes the other's ordem.
        cmd1 = New OleDb.OleDbCommand
        cmd1.Connection = cn
        cmd1.CommandText = "update " & wc_tabela & " set " & wc_campoordem & "=@pordem where " & wc_campocodigo & "=@pcodigo"
        cmd1.Parameters.Add("pordem", OleDb.OleDbType.Integer)
        cmd1.Parameters.Add("pcodigo", OleDb.OleDbType.Integer)
        cmd1.Parameters("pordem").Value = dbgAux.Item(wn_colordem, wn_linha2).Value
        cmd1.Parameters("pcodigo").Value = dbgAux.Item(wn_colcodigo, wn_linha1).Value
        cmd2 = New OleDb.OleDbCommand
        cmd2.Connection = cn
        cmd2.CommandText = cmd1.CommandText
        cmd2.Parameters.Add("pordem", OleDb.OleDbType.Integer)
        cmd2.Parameters.Add("pcodigo", OleDb.OleDbType.Integer)
        cmd2.Parameters("pordem").Value = dbgAux.Item(wn_colordem, wn_linha1).Value
        cmd2.Parameters("pcodigo").Value = dbgAux.Item(wn_colcodigo, wn_linha2).Value
        cn.Open()
        tr = cn.BeginTransaction()
        cmd1.Transaction = tr
        cmd2.Transaction = tr
        Try
            cmd1.ExecuteNonQuery()
            cmd2.ExecuteNonQuery()
            tr.Commit()
            cn.Close()
            Return True
        Catch ex As Exception
            tr.Rollback()
            If cn.State = ConnectionState.Open Then cn.Close()
            Call mensagem_erro2(Err.Description, Err.GetException.ToString, Err.Number)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Index of the grid column named wc_nome, ignoring case as the callers write the names
    ''' ("codigo" for a column CODIGO); Mono's lookup by name minds the case.
    ''' </summary>
    Private Function indice_coluna(ByVal dbgAux As DataGridView, ByVal wc_nome As String) As Integer
        For Each wc_coluna As DataGridViewColumn In dbgAux.Columns
            If String.Compare(wc_coluna.Name, wc_nome, True) = 0 Then Return wc_coluna.Index
        Next
        Return -1
    End Function

    ''' <summary>
    ''' True while some row of wc_tabela still has wc_campo = wo_valor (the code is in use and must
    ''' not be deleted). Opens and closes cn.
    ''' </summary>
    Public Function verifica_utilizacao(ByVal wc_tabela As String, ByVal wc_campo As String, ByVal wo_valor As Object) As Boolean
        Dim cmd As New OleDb.OleDbCommand
        Dim wl_usado As Boolean
        cmd.Connection = cn
        cmd.CommandText = "select " & wc_campo & " from " & wc_tabela & " where " & wc_campo & "=@pvalor"
        cmd.Parameters.Add("pvalor", OleDb.OleDbType.Integer)
        cmd.Parameters("pvalor").Value = wo_valor
        cn.Open()
        Dim dr As OleDb.OleDbDataReader = cmd.ExecuteReader
        wl_usado = dr.Read
        dr.Close()
        cn.Close()
        Return wl_usado
    End Function

    ''' <summary>
    ''' Adds an empty table wc_nome to dsAux, unless it is there already (dsParametros is global).
    ''' </summary>
    Public Sub criar_tabela(ByVal wc_nome As String, ByVal dsAux As DataSet)
        If Not dsAux.Tables.Contains(wc_nome) Then dsAux.Tables.Add(wc_nome)
    End Sub

    ''' <summary>
    ''' Reloads dsAux.Tables(wc_tabelads) from wc_tabelabanco ordered by wc_ordem, on the cn that
    ''' the caller has already opened (and will close).
    ''' </summary>
    Public Sub carrega_tabela(ByVal wc_tabelads As String, ByVal wc_tabelabanco As String, ByVal wc_ordem As String, ByVal dsAux As DataSet)
        Dim cmd As New OleDb.OleDbCommand
        cmd.Connection = cn
        cmd.CommandText = "select * from " & wc_tabelabanco & " order by " & wc_ordem
        dsAux.Tables(wc_tabelads).Clear()
        Dim da As New OleDb.OleDbDataAdapter(cmd)
        da.Fill(dsAux.Tables(wc_tabelads))
    End Sub

    ''' <summary>
    ''' One-way encoding in which stored passwords and codes are compared: the SHA-1 of the text in
    ''' hexadecimal.
    ''' </summary>
    Public Function criptSenha(ByVal wc_texto As String) As String
        Dim wb_hash() As Byte = Security.Cryptography.SHA1.Create().ComputeHash(Text.Encoding.UTF8.GetBytes(wc_texto))
        Return BitConverter.ToString(wb_hash).Replace("-", "")
    End Function

    '---------------------------------------------------------------- datas

    ''' <summary>
    ''' "dd/MM/yyyy" (10 characters); "" when d is empty or no date.
    ''' </summary>
    Public Function formatdate(ByVal wd_data As Object) As String
        If wd_data Is Nothing OrElse IsDBNull(wd_data) OrElse Not IsDate(wd_data) Then Return ""
        Return Format(CDate(wd_data), "dd/MM/yyyy")
    End Function

    ''' <summary>
    ''' "yyyyMMdd", so that comparing the texts compares the dates.
    ''' </summary>
    Public Function dtos(ByVal wd_data As Object) As String
        If wd_data Is Nothing OrElse IsDBNull(wd_data) OrElse Not IsDate(wd_data) Then Return ""
        Return Format(CDate(wd_data), "yyyyMMdd")
    End Function

    Public Function hora_atual() As String
        Return Format(Now, "HH:mm:ss")
    End Function

    ''' <summary>
    ''' False for an empty DateEdit, whose DateTime is Date.MinValue.
    ''' </summary>
    Public Function myisdate(ByVal wd_data As Date) As Boolean
        Return wd_data > Date.MinValue
    End Function

    ''' <summary>
    ''' Date-only d1 &lt;= d2; False when d1 is DBNull or no date.
    ''' </summary>
    Public Function data_1_menorigual_2(ByVal wd_data1 As Object, ByVal wd_data2 As Date) As Boolean
        If wd_data1 Is Nothing OrElse IsDBNull(wd_data1) OrElse Not IsDate(wd_data1) Then Return False
        Return CDate(wd_data1).Date <= wd_data2.Date
    End Function

    ''' <summary>
    ''' Date-only d1 &gt; d2; False when d1 is DBNull or no date.
    ''' </summary>
    Public Function data_1_maior_2(ByVal wd_data1 As Object, ByVal wd_data2 As Date) As Boolean
        If wd_data1 Is Nothing OrElse IsDBNull(wd_data1) OrElse Not IsDate(wd_data1) Then Return False
        Return CDate(wd_data1).Date > wd_data2.Date
    End Function

    ''' <summary>
    ''' Completed years from wd_nascimento to today.
    ''' </summary>
    Public Function calcula_idade(ByVal wd_nascimento As Date) As Integer
        Dim wn_idade As Integer = Today.Year - wd_nascimento.Year
        If Today < wd_nascimento.Date.AddYears(wn_idade) Then wn_idade = wn_idade - 1
        Return wn_idade
    End Function

End Module
