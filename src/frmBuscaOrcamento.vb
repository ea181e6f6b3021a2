' Drives a search dialog for budget records ("orcamento"), joined to their line of business and
' producer names, and loads the matches into frmPrincipal.dsClientes. On load, carrega_combos
' fills four DataSets from lookup tables and mirrors their "descricao" column into four combo
' boxes, so a combo index doubles as a row index. Each checkbox enables its input, and the confirm
' handler turns the checked filters into one query. All queries run on the shared connection cn. A
' successful search sets wl_confirma to True before the form disposes itself.
Imports System.Data.OleDb
Imports System.Windows.Forms
Public Class frmBuscaOrcamento
    ''' <summary>
    ''' Row N of each table here matches item N of the matching combo. The confirm handler relies on
    ''' that to read "codigo" by SelectedIndex.
    ''' </summary>
    Public dsRamo As New DataSet
    Public dsCanal As New DataSet
    Public dsStatus As New DataSet
    Public dsProdutor As New DataSet
    ''' <summary>
    ''' Loads the lookups first so that the combo resets below have items to select.
    ''' </summary>
    Private Sub frmBuscaOrcamento_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        carrega_combos()
        ' Unchecking fires CheckedChanged only when the value actually changes. The explicit
        ' Enabled = False block below covers boxes that were already unchecked.
        Me.chkNumero.Checked = False
        Me.chkPeriodo.Checked = False
        Me.chkRamo.Checked = False
        Me.chkCanal.Checked = False
        Me.chkStatus.Checked = False
        Me.chkProdutor.Checked = False
        Me.chkEmail.Checked = False
        Me.chkNome.Checked = False
        Me.chkDescricao.Checked = False
        Me.txtNumero.Clear()
        Me.dteInicio.EditValue = Nothing
        Me.dteFinal.EditValue = Nothing
        ' Setting index 0 needs at least one row in the ramo, canal and status tables; an empty
        ' table makes this assignment throw. The producer combo may be empty.
        Me.cmbRamo.SelectedIndex = 0
        Me.cmbCanal.SelectedIndex = 0
        Me.cmbStatus.SelectedIndex = 0
        If Me.cmbProdutor.Items.Count > 0 Then Me.cmbProdutor.SelectedIndex = 0
        Me.txtEmail.Clear()
        Me.txtNome.Clear()
        Me.txtDescricao.Clear()
        Me.txtNumero.Enabled = False
        Me.dteInicio.Enabled = False
        Me.dteFinal.Enabled = False
        Me.cmbRamo.Enabled = False
        Me.cmbCanal.Enabled = False
        Me.cmbStatus.Enabled = False
        Me.cmbProdutor.Enabled = False
        Me.txtEmail.Enabled = False
        Me.txtNome.Enabled = False
        Me.txtDescricao.Enabled = False
    End Sub
    ''' <summary>
    ''' Reuses one command and one adapter variable for four lookups in sequence. Only the last,
    ''' producer query adds a parameter, so the earlier queries run with an empty parameter list.
    ''' Moving the producer block earlier would carry "pcodigo" into the later commands. Always
    ''' returns True.
    ''' </summary>
    Function carrega_combos()
        Dim cmd As New OleDbCommand
        cmd.CommandText = "select codigo,descricao from ramos order by ordem"
        cmd.Connection = cn
        ' Fill appends to an existing table, so clearing first keeps row positions aligned with
        ' the freshly cleared combo items.
        dsRamo.Clear()
        Dim da As New OleDbDataAdapter(cmd)
        da.Fill(dsRamo)
        ' Fill opens a closed connection and returns it to closed. This Close also leaves cn
        ' closed when it arrived open.
        cn.Close()
        Me.cmbRamo.Items.Clear()
        For I = 0 To Me.dsRamo.Tables(0).Rows.Count - 1
            Me.cmbRamo.Items.Add(Me.dsRamo.Tables(0).Rows(I).Item("descricao").ToString)
        Next
        Me.cmbRamo.SelectedIndex = 0
        cmd.CommandText = "select * from canais order by ordem"
        cmd.Connection = cn
        dsCanal.Clear()
        da = New OleDbDataAdapter(cmd)
        da.Fill(dsCanal)
        cn.Close()
        Me.cmbCanal.Items.Clear()
        For I = 0 To Me.dsCanal.Tables(0).Rows.Count - 1
            Me.cmbCanal.Items.Add(Me.dsCanal.Tables(0).Rows(I).Item("descricao").ToString)
        Next
        Me.cmbCanal.SelectedIndex = 0
        cmd.CommandText = "select * from status order by ordem"
        cmd.Connection = cn
        dsStatus.Clear()
        da = New OleDbDataAdapter(cmd)
        da.Fill(dsStatus)
        cn.Close()
        Me.cmbStatus.Items.Clear()
        For I = 0 To Me.dsStatus.Tables(0).Rows.Count - 1
            Me.cmbStatus.Items.Add(Me.dsStatus.Tables(0).Rows(I).Item("descricao").ToString)
        Next
        Me.cmbStatus.SelectedIndex = 0
        ' Users of type "S" get every producer. Any other user gets only the row whose code equals
        ' their own CODUSUARIO, so their combo holds at most one item.
        If stUsuario.TIPOUSUARIO = "S" Then
            cmd.CommandText = "select codigo,descricao from produtores order by ordem"
        Else
            cmd.CommandText = "select codigo,descricao from produtores where codigo=@pcodigo order by ordem"
            cmd.Parameters.Add("pcodigo", OleDbType.Integer)
            cmd.Parameters("pcodigo").Value = stUsuario.CODUSUARIO
        End If
        cmd.Connection = cn
        dsProdutor.Clear()
        da = New OleDbDataAdapter(cmd)
        da.Fill(dsProdutor)
        cn.Close()
        Me.cmbProdutor.Items.Clear()
        For I = 0 To Me.dsProdutor.Tables(0).Rows.Count - 1
            Me.cmbProdutor.Items.Add(Me.dsProdutor.Tables(0).Rows(I).Item("descricao").ToString)
        Next
        ' Guarded, unlike the other combos, because the filtered producer query can return no
        ' rows.
        If Me.cmbProdutor.Items.Count > 0 Then Me.cmbProdutor.SelectedIndex = 0
        Return True
    End Function

    ''' <summary>
    ''' Closes without touching wl_confirma or dsClientes.
    ''' </summary>
    Private Sub cmdCancela_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancela.Click
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Validates the period, then builds one of three kinds of query: a lookup by number, a fixed
    ''' predicate for the period/email/name mix plus AND-joined combo filters, or only those combo
    ''' filters. The results replace the contents of frmPrincipal.dsClientes.
    ''' </summary>
    Private Sub cmdConfirma_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdConfirma.Click
        Dim cmd As New OleDbCommand
        Dim da As OleDbDataAdapter
        Dim SqlWhere As String = ""
        Dim Tabela As String = ""
        ' Runs before the number check, so an invalid period blocks even a search by number while
        ' the period box is checked.
        If Me.chkPeriodo.Checked = True Then
            If Not IsDate(Me.dteInicio.EditValue) Then
                mensagem("Data de início do período inválida.")
                Me.dteInicio.Focus()
                Exit Sub
            ElseIf Not IsDate(Me.dteFinal.EditValue) Then
                mensagem("Data de final do período inválida.")
                Me.dteFinal.Focus()
                Exit Sub
            End If
        End If
        ' Shared column list and join, prefixed with "select" in each branch. Because of the inner
        ' joins, a budget whose ramo or producer code has no match is never returned.
        Tabela = "codorc,cliente,dataorc,ramos.descricao as descr_ramo,auto,pessoas,saude,produtores.descricao as descr_produtor,codprodutor" & _
                    " from (orcamento inner join ramos on orcamento.codramo=ramos.codigo) inner join produtores on orcamento.codprodutor=produtores.codigo"
        cmd.Connection = cn
        If Me.chkNumero.Checked = True Then
            If Me.txtNumero.Text = "" Then
                mensagem("Informe o número do orçamento.")
                Exit Sub
            End If
            ' A lookup by number ignores every other filter. Non-"S" users are further limited to
            ' budgets carrying their own producer code.
            If stUsuario.TIPOUSUARIO = "S" Then
                cmd.CommandText = "select " & Tabela & " where orcamento.codorc=@pcodorc"
                cmd.Parameters.Add("pcodorc", OleDbType.Integer)
                cmd.Parameters("pcodorc").Value = Me.txtNumero.Text
            Else
                cmd.CommandText = "select " & Tabela & " where codorc=@pcodorc and orcamento.codprodutor=@pcodprodutor"
                cmd.Parameters.Add("pcodorc", OleDbType.Integer)
                cmd.Parameters.Add("pcodprodutor", OleDbType.Integer)
                cmd.Parameters("pcodorc").Value = Me.txtNumero.Text
                cmd.Parameters("pcodprodutor").Value = stUsuario.CODUSUARIO
            End If
        Else
            ' Forces the producer filter on for non-"S" users. Their combo holds only their own
            ' producer, so every filtered search is scoped to them.
            If stUsuario.TIPOUSUARIO <> "S" Then
                Me.chkProdutor.Checked = True
            End If
            If Me.chkRamo.Checked = True Then
                If SqlWhere <> "" Then SqlWhere = SqlWhere & " and "
                ' Reads the lookup code through SelectedIndex. For example, index 2 in cmbRamo
                ' gives dsRamo row 2's codigo, which is appended as a literal number.
                SqlWhere = SqlWhere & "codramo=" & Me.dsRamo.Tables(0).Rows(Me.cmbRamo.SelectedIndex).Item("codigo")
            End If
            If Me.chkCanal.Checked = True Then
                If SqlWhere <> "" Then SqlWhere = SqlWhere & " and "
                SqlWhere = SqlWhere & "codcanal=" & Me.dsCanal.Tables(0).Rows(Me.cmbCanal.SelectedIndex).Item("codigo")
            End If
            If Me.chkStatus.Checked = True Then
                If SqlWhere <> "" Then SqlWhere = SqlWhere & " and "
                SqlWhere = SqlWhere & "codstatus=" & Me.dsStatus.Tables(0).Rows(Me.cmbStatus.SelectedIndex).Item("codigo")
            End If
            If Me.chkProdutor.Checked = True Then
                If SqlWhere <> "" Then SqlWhere = SqlWhere & " and "
                SqlWhere = SqlWhere & "codprodutor=" & Me.dsProdutor.Tables(0).Rows(Me.cmbProdutor.SelectedIndex).Item("codigo")
            End If
            If Me.chkDescricao.Checked = True Then
                If SqlWhere <> "" Then SqlWhere = SqlWhere & " and "
                ' The subquery text refers to pdescricao, whose value is bound after the branch
                ' below, so it is the last parameter added.
                SqlWhere = SqlWhere & "codorc in (select codorc from orcitens where orcitens.descr like '%' + pdescricao + '%')"
            End If
            ' stOpcoes is always True, so each test below just checks that its own combination of
            ' period, email and name holds. For example, period and name checked with email
            ' unchecked selects the fifth branch.
            Dim stOpcoes As Boolean
            stOpcoes = True
            If stOpcoes = (Me.chkPeriodo.Checked And Not Me.chkEmail.Checked And Not chkNome.Checked) Then
                ' The fixed predicate comes first, so the combo filters are prefixed with " and "
                ' instead of being joined with "where".
                If SqlWhere <> "" Then SqlWhere = " and " & SqlWhere
                ' OleDb binds parameters by position, not by name. The order of the Add calls
                ' follows the order in which the names appear in the command text.
                cmd.CommandText = "select " & Tabela & " where dataorc >= @pinicio and dataorc <= @pfinal " & SqlWhere & " order by codorc desc"
                cmd.Parameters.Add("pinicio", OleDbType.Date)
                cmd.Parameters.Add("pfinal", OleDbType.Date)
                cmd.Parameters("pinicio").Value = Me.dteInicio.DateTime
                cmd.Parameters("pfinal").Value = Me.dteFinal.DateTime
            ElseIf stOpcoes = (Not Me.chkPeriodo.Checked And Me.chkEmail.Checked And Not chkNome.Checked) Then
                If SqlWhere <> "" Then SqlWhere = " and " & SqlWhere
                cmd.CommandText = "select " & Tabela & " where orcamento.email like '%' + pemail + '%' " & SqlWhere & " order by codorc desc"
                cmd.Parameters.Add("pemail", OleDbType.VarChar)
                cmd.Parameters("pemail").Value = Me.txtEmail.Text
            ElseIf stOpcoes = (Not Me.chkPeriodo.Checked And Not Me.chkEmail.Checked And chkNome.Checked) Then
                If SqlWhere <> "" Then SqlWhere = " and " & SqlWhere
                cmd.CommandText = "select " & Tabela & " where cliente like '%' + pNome + '%' " & SqlWhere & " order by codorc desc"
                cmd.Parameters.Add("pNome", OleDbType.VarChar)
                cmd.Parameters("pNome").Value = Me.txtNome.Text
            ElseIf stOpcoes = (Me.chkPeriodo.Checked And Me.chkEmail.Checked And Not chkNome.Checked) Then
                If SqlWhere <> "" Then SqlWhere = " and " & SqlWhere
                cmd.CommandText = "select " & Tabela & " where dataorc >= @pinicio and dataorc <= @pfinal and orcamento.email like '%' + pemail + '%' " & SqlWhere & " order by codorc desc"
                cmd.Parameters.Add("pinicio", OleDbType.Date)
                cmd.Parameters.Add("pfinal", OleDbType.Date)
                cmd.Parameters("pinicio").Value = Me.dteInicio.DateTime
                cmd.Parameters("pfinal").Value = Me.dteFinal.DateTime
                cmd.Parameters.Add("pemail", OleDbType.VarChar)
                cmd.Parameters("pemail").Value = Me.txtEmail.Text
            ElseIf stOpcoes = (Me.chkPeriodo.Checked And Not Me.chkEmail.Checked And chkNome.Checked) Then
                If SqlWhere <> "" Then SqlWhere = " and " & SqlWhere
                cmd.CommandText = "select " & Tabela & " where dataorc >= @pinicio and dataorc <= @pfinal and cliente like '%' + pnome + '%' " & SqlWhere & " order by codorc desc"
                cmd.Parameters.Add("pinicio", OleDbType.Date)
                cmd.Parameters.Add("pfinal", OleDbType.Date)
                cmd.Parameters("pinicio").Value = Me.dteInicio.DateTime
                cmd.Parameters("pfinal").Value = Me.dteFinal.DateTime
                cmd.Parameters.Add("pnome", OleDbType.VarChar)
                cmd.Parameters("pnome").Value = Me.txtNome.Text
            ElseIf stOpcoes = (Not Me.chkPeriodo.Checked And Me.chkEmail.Checked And chkNome.Checked) Then
                If SqlWhere <> "" Then SqlWhere = " and " & SqlWhere
                cmd.CommandText = "select " & Tabela & " where cliente like '%' + pNome + '%' and orcamento.email like '%' + pemail + '%' " & SqlWhere & " order by codorc desc"
                cmd.Parameters.Add("pNome", OleDbType.VarChar)
                cmd.Parameters("pNome").Value = Me.txtNome.Text
                cmd.Parameters.Add("pemail", OleDbType.VarChar)
                cmd.Parameters("pemail").Value = Me.txtEmail.Text
            ElseIf stOpcoes = (Me.chkPeriodo.Checked And Me.chkEmail.Checked And chkNome.Checked) Then
                If SqlWhere <> "" Then SqlWhere = " and " & SqlWhere
                cmd.CommandText = "select " & Tabela & " where dataorc >= @pinicio and dataorc <= @pfinal and cliente like '%' + pnome + '%' and orcamento.email like '%' + pemail + '%' " & SqlWhere & " order by codorc desc"
                cmd.Parameters.Add("pinicio", OleDbType.Date)
                cmd.Parameters.Add("pfinal", OleDbType.Date)
                cmd.Parameters("pinicio").Value = Me.dteInicio.DateTime
                cmd.Parameters("pfinal").Value = Me.dteFinal.DateTime
                cmd.Parameters.Add("pnome", OleDbType.VarChar)
                cmd.Parameters("pnome").Value = Me.txtNome.Text
                cmd.Parameters.Add("pemail", OleDbType.VarChar)
                cmd.Parameters("pemail").Value = Me.txtEmail.Text
            Else
                ' Reached when period, email and name are all unchecked. With no combo filter
                ' either, the handler returns and leaves the form open with no query run.
                If SqlWhere = "" Then Exit Sub
                cmd.CommandText = "select " & Tabela & " where " & SqlWhere & " order by codorc desc"
            End If
            ' Added after every branch-specific parameter, matching the subquery's position at the
            ' end of SqlWhere.
            If Me.chkDescricao.Checked = True Then
                cmd.Parameters.Add("pdescricao", OleDbType.VarChar)
                cmd.Parameters("pdescricao").Value = Me.txtDescricao.Text
            End If
        End If
        ' Clears the main form's DataSet so the results replace the previous search rather than
        ' being appended to it.
        frmPrincipal.dsClientes.Clear()
        da = New OleDbDataAdapter(cmd)
        da.Fill(frmPrincipal.dsClientes)
        cn.Close()
        ' wl_confirma tells code outside this form that dsClientes now holds a new result. Cancel
        ' leaves it untouched.
        wl_confirma = True
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' This and the checkbox handlers below tie each input's Enabled state to its checkbox.
    ''' </summary>
    Private Sub chkNumero_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkNumero.CheckedChanged
        Me.txtNumero.Enabled = Me.chkNumero.Checked
    End Sub

    Private Sub chkPeriodo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPeriodo.CheckedChanged
        Me.dteInicio.Enabled = Me.chkPeriodo.Checked
        Me.dteFinal.Enabled = Me.chkPeriodo.Checked
    End Sub

    Private Sub chkramo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkRamo.CheckedChanged
        Me.cmbRamo.Enabled = Me.chkRamo.Checked
    End Sub

    Private Sub chkcanal_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCanal.CheckedChanged
        Me.cmbCanal.Enabled = Me.chkCanal.Checked
    End Sub

    Private Sub chkStatus_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkStatus.CheckedChanged
        Me.cmbStatus.Enabled = Me.chkStatus.Checked
    End Sub

    Private Sub chkProdutor_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkProdutor.CheckedChanged
        Me.cmbProdutor.Enabled = Me.chkProdutor.Checked
    End Sub

    Private Sub chkEmail_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkEmail.CheckedChanged
        Me.txtEmail.Enabled = Me.chkEmail.Checked
    End Sub

    Private Sub chkNome_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkNome.CheckedChanged
        Me.txtNome.Enabled = Me.chkNome.Checked
    End Sub

    Private Sub chkDescricao_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDescricao.CheckedChanged
        Me.txtDescricao.Enabled = Me.chkDescricao.Checked
    End Sub

    Private Sub txtNumero_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtNumero.KeyPress
        ' Setting Handled to True suppresses the typed key. Rotinas.so_numeros makes that choice
        ' for each keystroke in the number box.
        e.Handled = Rotinas.so_numeros(e, Me.txtNumero)
    End Sub

    Private Sub cmdAjuda_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAjuda.Click
        ' Stores this form's name in wc_formhelp before showing frmHelp, so the help form can read
        ' which screen called it.
        wc_formhelp = Me.Name.ToString
        frmHelp.Show()
    End Sub
End Class
