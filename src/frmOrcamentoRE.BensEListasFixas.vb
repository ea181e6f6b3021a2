' Sets up and maintains the insured-goods part of the quote form: criar_dataset prepares the
' in-memory dsaux tables, carrega_fixos fills the combos, the fixed grids and those tables from
' the database, and limpar_campos_grids puts every field and grid back to its starting state. The
' goods grid dbgBens is mirrored row for row by dbgCoberturasItem, dbgPL and dbgObsItem, and the
' add, change and delete handlers keep those four grids aligned by row index. The dsaux tables
' must exist before carrega_fixos writes to them, and the combos must already hold items before
' limpar_campos_grids selects index 0.
Option Strict Off
Option Explicit On
Imports System.Data.OleDb


Partial Public Class frmOrcamentoRE
    Inherits System.Windows.Forms.Form
    'ROTINA DE CRIACAO DE UM PROPOSTA

    'EVENTO QUE POE NA POSICAO INICIAL
    Public Function limpar_campos_grids() As Object
        tabOrcamento.SelectedIndex = 0
        dbgSel.Rows.Clear()
        trava_grid(dbg)
        trava_grid(dbgSel)
        txtSeguradora.Clear()
        dbgClientes.Rows.Clear()
        optPF.Checked = True
        trava_grid(dbgClientes)
        chkTrato.Checked = True
        txtCliente.Clear()
        txtResponsavel.Clear()
        txtDepartamento.Clear()
        txtFone.Clear()
        txtFAX.Clear()
        txtEmail.Clear()
        txtObs.Clear()
        dteVencimento.Enabled = True
        dteVencimento.EditValue = Nothing
        ' Setting SelectedIndex to 0 on an empty ComboBox throws, so these four lines need the
        ' combos already filled, as carrega_fixos does.
        cmbProdutor.SelectedIndex = 0
        cmbCanal.SelectedIndex = 0
        cmbStatus.SelectedIndex = 0
        cmbTrato.SelectedIndex = 0
        cmbTipo.SelectedIndex = 0
        dbgBens.Rows.Clear()
        trava_grid(dbgBens)
        ' Item numbering restarts at the same five-digit form that cmdIncluiBem_Click produces for
        ' later items.
        txtItem.Text = "00001"
        txtBem.Clear()
        dbgCoberturasItem.Rows.Clear()
        fraCoberturas.Visible = True
        fraCoberturasItem.Visible = False
        optCoberturaPadrao.Checked = True
        trava_grid(dbgCoberturas)
        dbgCoberturas.Columns(1).ReadOnly = True

        dbgCoberturasItem.Columns(0).ReadOnly = True
        trava_grid(dbgCoberturasItem)

        trava_grid(dbgClausulas)
        dbgClausulas.Columns(1).ReadOnly = True
        dbgClausulas.Columns(2).ReadOnly = True
        dbgClausulas.Columns(3).ReadOnly = True
        dbgClausulas.Columns(4).ReadOnly = True
        dbgClausulas.Columns(5).ReadOnly = True
        dbgClausulas.Columns(6).ReadOnly = True
        dbgClausulas.Columns(7).ReadOnly = True

        trava_grid(dbgFranquias)
        dbgFranquias.Columns(0).ReadOnly = True

        trava_grid(dbgPL)
        dbgPL.Rows.Clear()
        dbgPL.Columns(0).ReadOnly = True

        trava_grid(dbgFormas)
        dbgFormas.Columns(1).ReadOnly = True

        trava_grid(dbgObsItem)
        dbgObsItem.Rows.Clear()
        dbgObsItem.Columns(0).ReadOnly = True

        Dim J As Integer
        ' Every dbgSel column is locked first, so that the next line can reopen RECOMENDAR alone;
        ' swapping the two steps would leave RECOMENDAR locked too.
        For J = 0 To dbgSel.ColumnCount - 1
            dbgSel.Columns(J).ReadOnly = True
        Next

        dbgSel.Columns("RECOMENDAR").ReadOnly = False

        ' The True result is returned as Object and carries no other information.
        Return True

    End Function
    ''' <summary>
    ''' Adds a good only when the item number is filled in and unused and the description is filled
    ''' in, then proposes the next free number.
    ''' </summary>
    Private Sub cmdIncluiBem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdIncluiBem.Click



        If txtItem.Text = "" Then
            mensagem(("Informe o número do item."))
            txtItem.Focus()
            Exit Sub
        Else
            Dim J As Integer
            For J = 0 To dbgBens.Rows.Count - 1
                ' The check compares the typed text with the stored text, so "1" and "00001" count
                ' as different numbers.
                If txtItem.Text = dbgBens("ITEM", J).Value Then
                    mensagem(("Já foi utilizado este número de item. Informe outro número."))
                    txtItem.Focus()
                    Exit Sub
                End If
            Next
        End If
        If txtBem.Text = "" Then
            mensagem(("Informe a descrição do bem segurado."))
            txtBem.Focus()
            Exit Sub
        Else
            dbgBens.Rows.Add()
            dbgBens.Item("ITEM", dbgBens.Rows.Count - 1).Value = txtItem.Text
            dbgBens.Item("DESCRICAO", dbgBens.Rows.Count - 1).Value = txtBem.Text

            ' Each good also gets a row in the three per-item grids, labelled as item and
            ' description, e.g. "00003 - Warehouse".
            dbgCoberturasItem.Rows.Add()
            dbgCoberturasItem.Item("ITEMCOBERTURA", dbgCoberturasItem.Rows.Count - 1).Value = txtItem.Text & " - " & txtBem.Text

            dbgPL.Rows.Add()
            ' The index comes from dbgCoberturasItem's last row. It points at the new row of dbgPL
            ' and dbgObsItem only while all these grids have the same row count.
            dbgPL.Item("ITEMPL", dbgCoberturasItem.Rows.Count - 1).Value = txtItem.Text & " - " & txtBem.Text
            dbgObsItem.Rows.Add()
            dbgObsItem.Item("ITEMOBS", dbgCoberturasItem.Rows.Count - 1).Value = txtItem.Text & " - " & txtBem.Text


            ' The next number is the highest Val of any ITEM plus one. For example, items 00001,
            ' 00004 and 00002 give T = 4, and strzeron(5, 5) fills the box. Non-numeric text has a
            ' Val of 0, so it never raises the maximum.
            Dim T As Integer = 0
            Dim J As Integer
            For J = 0 To dbgBens.Rows.Count - 1
                If T < Val(dbgBens("ITEM", J).Value) Then
                    T = Val(dbgBens("ITEM", J).Value)
                End If
            Next
            txtItem.Text = strzeron(T + 1, 5)
            txtBem.Clear()
            txtBem.Focus()
        End If

    End Sub

    Private Sub cmdAlterarItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAlterarItem.Click
        If dbgBens.Rows.Count = 0 Then
            Exit Sub
        End If
        ' The shared flag is cleared before the dialog opens, so only a confirmation from this run
        ' triggers the update.
        wl_confirma = False
        frmAlteraRE.ShowDialog()
        If wl_confirma Then
            ' The label is rebuilt from dbgBens after the dialog closes and written at the same
            ' row index in the three mirrored grids.
            Dim S As String = dbgBens("ITEM", dbgBens.CurrentRow.Index).Value & " - " & dbgBens("DESCRICAO", dbgBens.CurrentRow.Index).Value
            dbgCoberturasItem("ITEMCOBERTURA", dbgBens.CurrentRow.Index).Value = S
            dbgPL("ITEMPL", dbgBens.CurrentRow.Index).Value = S
            dbgObsItem("ITEMOBS", dbgBens.CurrentRow.Index).Value = S
        End If
    End Sub

    Private Sub cmdExcluiItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExcluiItem.Click
        If dbgBens.Rows.Count = 0 Then
            Exit Sub
        End If
        ' Pointing CurrentCell at column 0 of the goods row index makes that row current, so
        ' Rows.Remove(CurrentRow) deletes the matching row in each mirrored grid.
        dbgCoberturasItem.CurrentCell = dbgCoberturasItem(0, dbgBens.CurrentRow.Index)
        dbgCoberturasItem.Rows.Remove(dbgCoberturasItem.CurrentRow)

        dbgPL.CurrentCell = dbgPL(0, dbgBens.CurrentRow.Index)
        dbgPL.Rows.Remove(dbgPL.CurrentRow)
        dbgObsItem.CurrentCell = dbgObsItem(0, dbgBens.CurrentRow.Index)
        dbgObsItem.Rows.Remove(dbgObsItem.CurrentRow)

        ' dbgBens is removed last because its CurrentRow.Index supplies the index for the other
        ' three grids. Removing it first would move the current row.
        dbgBens.Rows.Remove(dbgBens.CurrentRow)

    End Sub

    ''' <summary>
    ''' Builds the eight lookup tables in dsaux on the first call. On later calls it keeps their
    ''' schemas and only empties their rows, so carrega_fixos always starts from empty tables.
    ''' </summary>
    Public Function criar_dataset() As Object


        Dim tbProdutor As DataTable
        Dim tbCanal As DataTable
        Dim tbStatus As DataTable
        Dim tbTrato As DataTable
        Dim tbCoberturas As DataTable
        Dim tbClausulas As DataTable
        Dim tbFormas As DataTable
        Dim tbObs As DataTable



        'tabelas do orçamento
        'produtor,canal,status,trato


        If dsaux.Tables.Count Then
            ' This branch runs when dsaux already holds tables (any nonzero count converts to
            ' True). The lowercase names find tables created as "Produtor" and so on, because
            ' DataTableCollection name lookup ignores case when only one table matches.
            dsaux.Tables("produtor").Rows.Clear()
            dsaux.Tables("canal").Rows.Clear()
            dsaux.Tables("status").Rows.Clear()
            dsaux.Tables("trato").Rows.Clear()
            dsaux.Tables("coberturas").Rows.Clear()
            dsaux.Tables("clausulas").Rows.Clear()
            dsaux.Tables("formas").Rows.Clear()
            dsaux.Tables("obs").Rows.Clear()
        Else

            'produtor
            Dim tbProdutorx As New DataTable
            ' The local variable only gives a handle for naming the table. After it is added to
            ' dsaux, the table is reached by name.
            tbProdutor = tbProdutorx
            tbProdutor.TableName = "Produtor"
            dsaux.Tables.Add(tbProdutor)

            dsaux.Tables("Produtor").Columns.Add("codigo", GetType(Integer))
            dsaux.Tables("Produtor").Columns.Add("descricao", GetType(String))

            'canal
            Dim tbCanalx As New DataTable
            tbCanal = tbCanalx
            tbCanal.TableName = "Canal"
            dsaux.Tables.Add(tbCanal)

            dsaux.Tables("Canal").Columns.Add("codigo", GetType(Integer))
            dsaux.Tables("Canal").Columns.Add("descricao", GetType(String))


            'status
            Dim tbStatusx As New DataTable
            tbStatus = tbStatusx
            tbStatus.TableName = "Status"
            dsaux.Tables.Add(tbStatus)

            dsaux.Tables("Status").Columns.Add("codigo", GetType(Integer))
            dsaux.Tables("Status").Columns.Add("descricao", GetType(String))

            'trato
            Dim tbTratox As New DataTable
            tbTrato = tbTratox
            tbTrato.TableName = "Trato"
            dsaux.Tables.Add(tbTrato)

            dsaux.Tables("Trato").Columns.Add("codigo", GetType(Integer))
            dsaux.Tables("Trato").Columns.Add("descricao", GetType(String))


            'coberturas
            Dim tbCoberturasx As New DataTable
            tbCoberturas = tbCoberturasx
            tbCoberturas.TableName = "Coberturas"
            dsaux.Tables.Add(tbCoberturas)

            ' These five columns match, in order, the five fields that carrega_fixos reads from
            ' the coberturas query.
            dsaux.Tables("Coberturas").Columns.Add("codigo", GetType(Integer))
            dsaux.Tables("Coberturas").Columns.Add("descricao", GetType(String))
            dsaux.Tables("Coberturas").Columns.Add("situacao", GetType(String))
            dsaux.Tables("Coberturas").Columns.Add("padrao", GetType(String))
            dsaux.Tables("Coberturas").Columns.Add("padraoexibe", GetType(String))


            'clausulas
            Dim tbClausulasx As New DataTable
            tbClausulas = tbClausulasx
            tbClausulas.TableName = "Clausulas"
            dsaux.Tables.Add(tbClausulas)

            dsaux.Tables("Clausulas").Columns.Add("codigo", GetType(Integer))
            dsaux.Tables("Clausulas").Columns.Add("descricao", GetType(String))
            dsaux.Tables("Clausulas").Columns.Add("padraoexibe", GetType(String))

            'formas de pagamento
            Dim tbFormasx As New DataTable
            tbFormas = tbFormasx
            tbFormas.TableName = "Formas"
            dsaux.Tables.Add(tbFormas)

            dsaux.Tables("Formas").Columns.Add("codigo", GetType(Integer))
            dsaux.Tables("Formas").Columns.Add("descricao", GetType(String))
            dsaux.Tables("Formas").Columns.Add("qtd", GetType(Integer))
            dsaux.Tables("Formas").Columns.Add("padraoexibe", GetType(String))

            'observações
            Dim tbObsx As New DataTable
            tbObs = tbObsx
            tbObs.TableName = "Obs"
            dsaux.Tables.Add(tbObs)

            ' This table's key column is codobs rather than codigo, matching the column read from
            ' observacoes.
            dsaux.Tables("Obs").Columns.Add("codobs", GetType(Integer))
            dsaux.Tables("Obs").Columns.Add("descricao", GetType(String))
            dsaux.Tables("Obs").Columns.Add("padraoexibe", GetType(String))


        End If
        Return True
    End Function
    ''' <summary>
    ''' Loads the display flags and the lookup data. Each loader fills a combo or grid and the
    ''' matching dsaux table in the same order as the query. This requires criar_dataset to have
    ''' run, or the table lookups return Nothing.
    ''' </summary>
    Public Function carrega_fixos() As Object


        Dim comm As New OleDbCommand
        comm.Connection = cn
        ' Only the first row of parametros is read. A value of 0 unchecks a box and any other
        ' value checks it. If there is no row, both boxes keep their state.
        comm.CommandText = "select chkfranquiare,chkpremioliquidore from parametros"

        Dim rst As OleDbDataReader = comm.ExecuteReader

        If rst.Read Then
            chkExibeFranquia.Checked = IIf(rst.GetValue(0) = 0, False, True)
            chkExibePL.Checked = IIf(rst.GetValue(1) = 0, False, True)
        End If
        ' Each reader is closed before the next command runs on cn, because the connection cannot
        ' serve another command while a reader is open.
        rst.Close()


        'carregar dados fixos
        Dim Prod As New OleDbCommand
        Prod.Connection = cn
        ' Users of type "S" see every producer, ordered by ordem. Any other user sees only the
        ' producer whose codigo equals their own CODUSUARIO.
        If stUsuario.TIPOUSUARIO = "S" Then
            Prod.CommandText = "select codigo,descricao from produtores order by ordem"
        Else
            Prod.CommandText = "select codigo,descricao from produtores where codigo=@pcodigo"
            ' OleDb binds parameters by position, so this single parameter fills @pcodigo whatever
            ' its name.
            Prod.Parameters.Add("pcodigo", OleDbType.Integer)
            Prod.Parameters("pcodigo").Value = stUsuario.CODUSUARIO
        End If

        rst = Prod.ExecuteReader
        ' The combo is cleared here, and criar_dataset has already emptied the table. Combo index
        ' i and table row i therefore name the same producer, which is how a selected entry maps
        ' back to its codigo.
        cmbProdutor.Items.Clear()
        Do While rst.Read
            cmbProdutor.Items.Add(rst.GetString(1))
            Dim t As DataRow
            t = dsaux.Tables("produtor").NewRow
            t("codigo") = rst.GetInt32(0)
            t("descricao") = rst.GetString(1)
            dsaux.Tables("produtor").Rows.Add(t)
            ' AcceptChanges after each Add marks the new rows Unchanged, so these lookup rows
            ' never appear as pending changes.
            dsaux.AcceptChanges()
        Loop
        rst.Close()

        Dim Canal As New OleDbCommand
        Canal.Connection = cn
        Canal.CommandText = "select codigo,descricao from canais order by ordem"
        rst = Canal.ExecuteReader
        cmbCanal.Items.Clear()
        Do While rst.Read
            cmbCanal.Items.Add(rst.GetString(1))
            Dim t As DataRow
            t = dsaux.Tables("canal").NewRow
            t("codigo") = rst.GetInt32(0)
            t("descricao") = rst.GetString(1)
            dsaux.Tables("canal").Rows.Add(t)
            dsaux.AcceptChanges()
        Loop
        rst.Close()


        Dim Status As New OleDbCommand
        Status.Connection = cn
        Status.CommandText = "select codigo,descricao from status order by ordem"
        rst = Status.ExecuteReader
        cmbStatus.Items.Clear()
        Do While rst.Read
            cmbStatus.Items.Add(rst.GetString(1))
            Dim t As DataRow
            t = dsaux.Tables("status").NewRow
            t("codigo") = rst.GetInt32(0)
            t("descricao") = rst.GetString(1)
            dsaux.Tables("status").Rows.Add(t)
            dsaux.AcceptChanges()
        Loop
        rst.Close()

        Dim Trato As New OleDbCommand
        Trato.Connection = cn
        Trato.CommandText = "select codigo,descricao from trato order by ordem"
        rst = Trato.ExecuteReader
        cmbTrato.Items.Clear()
        Do While rst.Read
            cmbTrato.Items.Add(rst.GetString(1))
            Dim t As DataRow
            t = dsaux.Tables("trato").NewRow
            t("codigo") = rst.GetInt32(0)
            t("descricao") = rst.GetString(1)
            dsaux.Tables("trato").Rows.Add(t)
            dsaux.AcceptChanges()
        Loop
        rst.Close()


        Dim Coberturas As New OleDbCommand
        Coberturas.Connection = cn
        ' Coverages are limited to the current line of business in stRamo.CODIGO.
        Coberturas.CommandText = "select codigo,descricao,situacao,padrao,padraoexibe from coberturas where ramo=@pramo order by ordem"
        Coberturas.Parameters.Add("pramo", OleDbType.Integer)
        Coberturas.Parameters("pramo").Value = stRamo.CODIGO
        rst = Coberturas.ExecuteReader
        dbgCoberturas.Rows.Clear()
        dbgFranquias.Rows.Clear()
        Do While rst.Read

            ' Each coverage adds one row to both dbgCoberturas and dbgFranquias with the same
            ' description. Both grids therefore follow the row order of the coberturas table.
            dbgCoberturas.Rows.Add()
            dbgCoberturas.Item("DESCRCOBERTURA", dbgCoberturas.Rows.Count - 1).Value = rst.GetString(1)

            dbgFranquias.Rows.Add()
            dbgFranquias.Item("FRANQUIACOBERTURA", dbgFranquias.Rows.Count - 1).Value = rst.GetString(1)

            'atualiza dataset
            Dim t As DataRow
            t = dsaux.Tables("coberturas").NewRow
            t("codigo") = rst.GetInt32(0)
            t("descricao") = rst.GetString(1)
            t("situacao") = rst.GetString(2)
            t("padrao") = rst.GetString(3)
            t("padraoexibe") = rst.GetString(4)
            dsaux.Tables("coberturas").Rows.Add(t)
            dsaux.AcceptChanges()
        Loop
        rst.Close()

        Dim Clausulas As New OleDbCommand
        Clausulas.Connection = cn
        Clausulas.CommandText = "select codigo,descricao,padraoexibe from clausulas where ramo=@pramo order by ordem"
        Clausulas.Parameters.Add("pramo", OleDbType.Integer)
        Clausulas.Parameters("pramo").Value = stRamo.CODIGO
        rst = Clausulas.ExecuteReader
        dbgClausulas.Rows.Clear()

        Do While rst.Read

            dbgClausulas.Rows.Add()
            ' The clause checkbox starts ticked only when padraoexibe is exactly "S". Any other
            ' value, including lowercase "s", leaves it clear.
            dbgClausulas.Item("CHKCLAUSULA", dbgClausulas.Rows.Count - 1).Value = IIf(rst.GetString(2) = "S", True, False)
            dbgClausulas.Item("DESCRCLAUSULA", dbgClausulas.Rows.Count - 1).Value = rst.GetString(1)

            'atualiza dataset
            Dim t As DataRow
            t = dsaux.Tables("Clausulas").NewRow
            t("codigo") = rst.GetInt32(0)
            t("descricao") = rst.GetString(1)
            t("padraoexibe") = rst.GetString(2)
            dsaux.Tables("Clausulas").Rows.Add(t)
            dsaux.AcceptChanges()
        Loop
        rst.Close()

        Dim Formas As New OleDbCommand
        Formas.Connection = cn
        'formas de pagamento nao pode ser associado a pessoas
        Formas.CommandText = "select codigo,descricao,qtd,padraoexibe from formapag where pessoas<>'S' order by ordem"
        rst = Formas.ExecuteReader
        dbgFormas.Rows.Clear()
        Do While rst.Read
            dbgFormas.Rows.Add()
            dbgFormas.Item("CHKFORMA", dbgFormas.Rows.Count - 1).Value = IIf(rst.GetString(3) = "S", True, False)
            dbgFormas.Item("DESCRFORMA", dbgFormas.Rows.Count - 1).Value = rst.GetString(1)

            'atualiza dataset
            Dim t As DataRow
            t = dsaux.Tables("Formas").NewRow
            t("codigo") = rst.GetInt32(0)
            t("descricao") = rst.GetString(1)
            ' qtd is read with GetValue and stored in the Integer column, which converts the value
            ' on assignment.
            t("qtd") = rst.GetValue(2)
            t("padraoexibe") = rst.GetString(3)


            dsaux.Tables("Formas").Rows.Add(t)
            dsaux.AcceptChanges()
        Loop
        rst.Close()


        Dim cmdObs As New OleDbCommand
        cmdObs.Connection = cn
        ' Observations with ramoseg 0 are loaded for every line of business, alongside those tied
        ' to the current one.
        cmdObs.CommandText = "select codobs,descricao,padraoexibe from observacoes where ramoseg=0 or ramoseg=@pramoseg order by ordem"
        cmdObs.Parameters.Add("pramoseg", OleDbType.Integer)
        cmdObs.Parameters("pramoseg").Value = stRamo.CODIGO

        rst = cmdObs.ExecuteReader
        dbgObs.Rows.Clear()
        Do While rst.Read
            dbgObs.Rows.Add()
            ' As with clauses and payment forms, the checkbox starts ticked only when padraoexibe
            ' is "S".
            dbgObs.Item("CHKOBS", dbgObs.Rows.Count - 1).Value = IIf(rst.GetString(2) = "S", True, False)
            dbgObs.Item("OBS", dbgObs.Rows.Count - 1).Value = rst.GetString(1)
            Dim t As DataRow
            t = dsaux.Tables("Obs").NewRow
            t("codobs") = rst.GetInt32(0)
            t("descricao") = rst.GetString(1)
            t("padraoexibe") = rst.GetString(2)
            dsaux.Tables("Obs").Rows.Add(t)
            dsaux.AcceptChanges()
        Loop
        rst.Close()

        ' Returns True as Object once all eight loaders have run. A database error in any query
        ' stops the method before this line.
        Return True
    End Function
End Class
