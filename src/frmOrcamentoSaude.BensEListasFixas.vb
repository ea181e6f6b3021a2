' Manages the health-quote form's list of insured people and the fixed lookup lists read from the
' database. criar_dataset builds the dsaux tables, or empties them if they already exist, and
' carrega_fixos then fills the combos and grids from the database while copying each record into
' those tables, so criar_dataset has to run first. Adding a person appends one row to dbgBens and
' one matching row to each of dbgCoberturasItem, dbgPL, dbgObsItem and dbgFormas. Altering and
' deleting use dbgBens' current row index on those four grids, so all five grids must keep the
' same row order. limpar_campos_grids resets the form and its read-only column layout.
Imports System.Data
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports System.Windows.Forms.MessageBox
Imports PrisaTec.Rotinas

Partial Public Class frmOrcamentoSaude
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Clears the inputs and per-insured grids and reapplies which columns are read-only, then
    ''' returns True. The combos are set to index 0, so they need at least one item loaded already,
    ''' as carrega_fixos provides.
    ''' </summary>
    Public Function limpar_campos_grids()

        Dim i As Integer


        ' Sends the user back to the first tab of the quote.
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

        cmbProdutor.SelectedIndex = 0
        cmbCanal.SelectedIndex = 0
        cmbStatus.SelectedIndex = 0
        cmbTrato.SelectedIndex = 0
        cmbTipo.SelectedIndex = 0

        dbgBens.Rows.Clear()
        trava_grid(dbgBens)

        txtBem.Clear()

        dbgCoberturasItem.Rows.Clear()

        fraCoberturas.Visible = True
        fraCoberturasItem.Visible = False
        optCoberturaPadrao.Checked = True

        trava_grid(dbgCoberturas)
        ' Column 1 of the coverage grid is fixed, so only the other columns stay editable.
        dbgCoberturas.Columns(1).ReadOnly = True
        dbgCoberturasItem.Columns(0).ReadOnly = True
        trava_grid(dbgCoberturasItem)

        trava_grid(dbgClausulas)
        ' Columns 1 to 7 of the clause grid are locked, which leaves column 0 as the only editable
        ' one.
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
        dbgFormas.Columns(0).ReadOnly = True
        dbgFormas.Columns(1).ReadOnly = True
        dbgFormas.Rows.Clear()

        trava_grid(dbgObsItem)
        dbgObsItem.Rows.Clear()
        dbgObsItem.Columns(0).ReadOnly = True


        ' Locks every dbgSel column and then reopens only RECOMENDAR, so this loop must come
        ' before the next line or it would lock that column again.
        For i = 0 To dbgSel.ColumnCount - 1
            dbgSel.Columns(i).ReadOnly = True
        Next i
        dbgSel.Columns("RECOMENDAR").ReadOnly = False
        Return True

    End Function

    ''' <summary>
    ''' Validates the name and birth date, then adds one row for the person to each of the five
    ''' linked grids. All five new rows get the same index as long as the grids were in step
    ''' beforehand.
    ''' </summary>
    Private Sub cmdIncluiBem_Click(sender As System.Object, e As System.EventArgs) Handles cmdIncluiBem.Click

        If txtBem.Text = "" Then
            mensagem("Informe o nome do segurado.")
            txtBem.Focus()
            Exit Sub
        End If
        ' Rejects a birth date later than today, using the comparison in Rotinas.data_1_maior_2.
        If Rotinas.data_1_maior_2(dteNascimento.DateTime, Today) Then
            mensagem("Data de nascimento não pode ser maior que a data de hoje.")
            Exit Sub
        End If

        dbgBens.Rows.Add()
        dbgBens.Item("NOME", dbgBens.Rows.Count - 1).Value = txtBem.Text
        ' When no birth date is picked, the NASCIMENTO cell is stored as an empty string rather
        ' than a formatted date.
        If dteNascimento.EditValue <> Nothing Then
            dbgBens.Item("NASCIMENTO", dbgBens.Rows.Count - 1).Value = formatdate(dteNascimento.DateTime)
        Else
            dbgBens.Item("NASCIMENTO", dbgBens.Rows.Count - 1).Value = ""
        End If

        ' The age is copied exactly as typed in txtIdade; nothing here computes or checks it.
        dbgBens.Item("IDADE", dbgBens.Rows.Count - 1).Value = txtIdade.Text


        ' These four grids get the new name, or in dbgFormas the name and age, at the same
        ' position as in dbgBens, which is what the alter and delete handlers rely on.
        dbgCoberturasItem.Rows.Add()
        dbgCoberturasItem.Item("ITEMCOBERTURA", dbgCoberturasItem.Rows.Count - 1).Value = txtBem.Text


        dbgPL.Rows.Add()
        dbgPL.Item("ITEMPL", dbgPL.Rows.Count - 1).Value = txtBem.Text


        dbgObsItem.Rows.Add()
        dbgObsItem.Item("ITEMOBS", dbgObsItem.Rows.Count - 1).Value = txtBem.Text

        dbgFormas.Rows.Add()
        dbgFormas.Item("IDADESEGURADO", dbgFormas.Rows.Count - 1).Value = txtIdade.Text
        dbgFormas.Item("NOMESEGURADO", dbgFormas.Rows.Count - 1).Value = txtBem.Text


        ' Clears the inputs and returns focus to the name box, ready for the next person.
        txtBem.Clear()
        txtIdade.Clear()
        dteNascimento.EditValue = Nothing
        txtBem.Focus()

    End Sub

    ''' <summary>
    ''' wl_confirma is reset before the modal dialog so that a True left over from an earlier call
    ''' cannot trigger the copy. Only when the dialog sets it does the name and age of the current
    ''' dbgBens row get copied into the same row index of the four linked grids. For example,
    ''' editing the third person, index 2, rewrites row 2 of dbgCoberturasItem, dbgPL, dbgObsItem
    ''' and dbgFormas.
    ''' </summary>
    Private Sub cmdAlterarItem_Click(sender As System.Object, e As System.EventArgs) Handles cmdAlterarItem.Click
        Dim strNome, strNasc As String
        If dbgBens.Rows.Count = 0 Then Exit Sub
        wl_confirma = False
        frmAlteraPessoas.ShowDialog()
        If wl_confirma Then
            strNome = dbgBens.Item("NOME", dbgBens.CurrentRow.Index).Value
            ' strNasc takes the IDADE cell, and that value is written to IDADESEGURADO below.
            strNasc = dbgBens.Item("IDADE", dbgBens.CurrentRow.Index).Value
            dbgCoberturasItem.Item("ITEMCOBERTURA", dbgBens.CurrentRow.Index).Value = strNome
            dbgPL.Item("ITEMPL", dbgBens.CurrentRow.Index).Value = strNome
            dbgObsItem.Item("ITEMOBS", dbgBens.CurrentRow.Index).Value = strNome
            dbgFormas.Item("IDADESEGURADO", dbgBens.CurrentRow.Index).Value = strNasc
            dbgFormas.Item("NOMESEGURADO", dbgBens.CurrentRow.Index).Value = strNome
        End If
    End Sub

    ''' <summary>
    ''' For each linked grid, moves the current cell to column 0 at dbgBens' current index and
    ''' removes that grid's current row. dbgBens is removed last because its CurrentRow.Index is
    ''' read for every other grid; removing it first would shift that index.
    ''' </summary>
    Private Sub cmdExcluiItem_Click(sender As System.Object, e As System.EventArgs) Handles cmdExcluiItem.Click
        If dbgBens.Rows.Count = 0 Then Exit Sub
        dbgCoberturasItem.CurrentCell = dbgCoberturasItem.Item(0, dbgBens.CurrentRow.Index)
        dbgCoberturasItem.Rows.Remove(dbgCoberturasItem.CurrentRow)
        dbgPL.CurrentCell = dbgPL.Item(0, dbgBens.CurrentRow.Index)
        dbgPL.Rows.Remove(dbgPL.CurrentRow)
        dbgObsItem.CurrentCell = dbgObsItem.Item(0, dbgBens.CurrentRow.Index)
        dbgObsItem.Rows.Remove(dbgObsItem.CurrentRow)
        dbgFormas.CurrentCell = dbgFormas.Item(0, dbgBens.CurrentRow.Index)
        dbgFormas.Rows.Remove(dbgFormas.CurrentRow)
        dbgBens.Rows.Remove(dbgBens.CurrentRow)
    End Sub

    ''' <summary>
    ''' On the first call, creates the seven lookup tables in dsaux. On later calls it only clears
    ''' their rows, so the columns and table objects persist. Lookups such as "produtor" find
    ''' "Produtor" because DataTableCollection falls back to a case-insensitive match when only one
    ''' table matches.
    ''' </summary>
    Public Function criar_dataset()
        Dim ProdutorTable As DataTable
        Dim CoberturasTable As DataTable
        Dim ClausulasTable As DataTable

        Dim ObsTable As DataTable
        ' Any existing table is taken to mean that all seven were already created by an earlier
        ' call.
        If dsaux.Tables.Count <> 0 Then
            dsaux.Tables("produtor").Rows.Clear()
            dsaux.Tables("canal").Rows.Clear()
            dsaux.Tables("status").Rows.Clear()
            dsaux.Tables("trato").Rows.Clear()
            dsaux.Tables("coberturas").Rows.Clear()
            dsaux.Tables("clausulas").Rows.Clear()
            dsaux.Tables("obs").Rows.Clear()
        Else
            ProdutorTable = New DataTable
            ProdutorTable.TableName = "Produtor"
            dsaux.Tables.Add(ProdutorTable)
            ' Producer, Canal, Status and Trato share the same shape: an Int32 codigo and a String
            ' descricao.
            dsaux.Tables("Produtor").Columns.Add("codigo", GetType(System.Int32))
            dsaux.Tables("Produtor").Columns.Add("descricao", GetType(System.String))

            Dim CanalTable As DataTable
            CanalTable = New DataTable
            CanalTable.TableName = "Canal"
            dsaux.Tables.Add(CanalTable)
            dsaux.Tables("Canal").Columns.Add("codigo", GetType(System.Int32))
            dsaux.Tables("Canal").Columns.Add("descricao", GetType(System.String))


            Dim StatusTable As DataTable
            StatusTable = New DataTable
            StatusTable.TableName = "Status"
            dsaux.Tables.Add(StatusTable)
            dsaux.Tables("Status").Columns.Add("codigo", GetType(System.Int32))
            dsaux.Tables("Status").Columns.Add("descricao", GetType(System.String))

            Dim TratoTable As DataTable
            TratoTable = New DataTable
            TratoTable.TableName = "Trato"
            dsaux.Tables.Add(TratoTable)
            dsaux.Tables("Trato").Columns.Add("codigo", GetType(System.Int32))
            dsaux.Tables("Trato").Columns.Add("descricao", GetType(System.String))

            CoberturasTable = New DataTable
            CoberturasTable.TableName = "Coberturas"
            dsaux.Tables.Add(CoberturasTable)
            ' Coverage rows also keep situacao, padrao and padraoexibe exactly as read from the
            ' coberturas query.
            dsaux.Tables("Coberturas").Columns.Add("codigo", GetType(System.Int32))
            dsaux.Tables("Coberturas").Columns.Add("descricao", GetType(System.String))
            dsaux.Tables("Coberturas").Columns.Add("situacao", GetType(System.String))
            dsaux.Tables("Coberturas").Columns.Add("padrao", GetType(System.String))
            dsaux.Tables("Coberturas").Columns.Add("padraoexibe", GetType(System.String))


            ClausulasTable = New DataTable
            ClausulasTable.TableName = "Clausulas"
            dsaux.Tables.Add(ClausulasTable)
            dsaux.Tables("Clausulas").Columns.Add("codigo", GetType(System.Int32))
            dsaux.Tables("Clausulas").Columns.Add("descricao", GetType(System.String))
            dsaux.Tables("Clausulas").Columns.Add("padraoexibe", GetType(System.String))

            ObsTable = New DataTable
            ObsTable.TableName = "Obs"
            dsaux.Tables.Add(ObsTable)
            ' The observation table is keyed by codobs rather than codigo, matching the
            ' observacoes query below.
            dsaux.Tables("Obs").Columns.Add("codobs", GetType(System.Int32))
            dsaux.Tables("Obs").Columns.Add("descricao", GetType(System.String))
            dsaux.Tables("Obs").Columns.Add("padraoexibe", GetType(System.String))

        End If
        Return True
    End Function

    ''' <summary>
    ''' Refills the combos and grids and mirrors each record into dsaux. Each reader is closed
    ''' before the next command runs on cn. Always returns True. Unchecks both display flags first.
    ''' </summary>
    Public Function carrega_fixos()
        Dim cm As OleDbCommand
        Dim dr As OleDbDataReader
        Dim dr_aux As DataRow
        chkExibeFranquia.Checked = False
        chkExibePL.Checked = False

        cm = New OleDbCommand
        cm.Connection = cn
        ' A user whose TIPOUSUARIO is "S" gets all producers in ordem order. Any other user gets
        ' only the producer whose codigo equals their CODUSUARIO.
        If stUsuario.TIPOUSUARIO = "S" Then
            cm.CommandText = "select codigo,descricao from produtores order by ordem"
        Else
            cm.CommandText = "select codigo,descricao from produtores where codigo=@pcodigo"
            cm.Parameters.Add("pcodigo", OleDbType.Integer)
            cm.Parameters("pcodigo").Value = stUsuario.CODUSUARIO
        End If
        dr = cm.ExecuteReader
        cmbProdutor.Items.Clear()
        While dr.Read
            ' The combo item and the dsaux row are added in the same loop, so the n-th combo entry
            ' and the n-th table row come from the same record.
            cmbProdutor.Items.Add(dr.GetString(1))
            dr_aux = dsaux.Tables("produtor").NewRow
            dr_aux("codigo") = dr.GetInt32(0)
            dr_aux("descricao") = dr.GetString(1)
            dsaux.Tables("produtor").Rows.Add(dr_aux)
            ' AcceptChanges after each added row leaves every row in dsaux marked Unchanged.
            dsaux.AcceptChanges()
        End While
        dr.Close()

        cm = New OleDbCommand
        cm.Connection = cn
        cm.CommandText = "select codigo,descricao from canais order by ordem"
        dr = cm.ExecuteReader
        cmbCanal.Items.Clear()
        While dr.Read
            cmbCanal.Items.Add(dr.GetString(1))
            dr_aux = dsaux.Tables("canal").NewRow
            dr_aux("codigo") = dr.GetInt32(0)
            dr_aux("descricao") = dr.GetString(1)
            dsaux.Tables("canal").Rows.Add(dr_aux)
            dsaux.AcceptChanges()


        End While
        dr.Close()

        cm = New OleDbCommand
        cm.Connection = cn
        cm.CommandText = "select codigo,descricao from status order by ordem"
        dr = cm.ExecuteReader
        cmbStatus.Items.Clear()
        While dr.Read
            cmbStatus.Items.Add(dr.GetString(1))
            dr_aux = dsaux.Tables("status").NewRow
            dr_aux("codigo") = dr.GetInt32(0)
            dr_aux("descricao") = dr.GetString(1)
            dsaux.Tables("status").Rows.Add(dr_aux)
            dsaux.AcceptChanges()
        End While
        dr.Close()

        cm = New OleDbCommand
        cm.Connection = cn
        cm.CommandText = "select codigo,descricao from trato order by ordem"
        dr = cm.ExecuteReader
        cmbTrato.Items.Clear()
        While dr.Read
            cmbTrato.Items.Add(dr.GetString(1))
            dr_aux = dsaux.Tables("trato").NewRow
            dr_aux("codigo") = dr.GetInt32(0)
            dr_aux("descricao") = dr.GetString(1)
            dsaux.Tables("trato").Rows.Add(dr_aux)
            dsaux.AcceptChanges()
        End While
        dr.Close()

        cm = New OleDbCommand
        cm.Connection = cn
        ' Coverages are filtered by the current stRamo.CODIGO. Each one goes into both
        ' dbgCoberturas and dbgFranquias, so the two grids list the same coverages in the same
        ' order as the coberturas table.
        cm.CommandText = "select codigo,descricao,situacao,padrao,padraoexibe from coberturas where ramo=@pramo order by ordem"
        cm.Parameters.Add("pramo", OleDbType.Integer)
        cm.Parameters("pramo").Value = stRamo.CODIGO
        dr = cm.ExecuteReader
        dbgCoberturas.Rows.Clear()
        dbgFranquias.Rows.Clear()
        While dr.Read
            dbgCoberturas.Rows.Add()
            dbgCoberturas.Item("DESCRCOBERTURA", dbgCoberturas.Rows.Count - 1).Value = dr.GetString(1)
            dbgFranquias.Rows.Add()
            dbgFranquias.Item("FRANQUIACOBERTURA", dbgFranquias.Rows.Count - 1).Value = dr.GetString(1)
            dr_aux = dsaux.Tables("coberturas").NewRow
            dr_aux("codigo") = dr.GetInt32(0)
            dr_aux("descricao") = dr.GetString(1)
            dr_aux("situacao") = dr.GetString(2)
            dr_aux("padrao") = dr.GetString(3)
            dr_aux("padraoexibe") = dr.GetString(4)
            dsaux.Tables("coberturas").Rows.Add(dr_aux)
            dsaux.AcceptChanges()
        End While
        dr.Close()

        cm = New OleDbCommand
        cm.Connection = cn
        cm.CommandText = "select codigo,descricao,padraoexibe from clausulas where ramo=@pramo order by ordem"
        cm.Parameters.Add("pramo", OleDbType.Integer)
        cm.Parameters("pramo").Value = stRamo.CODIGO
        dr = cm.ExecuteReader
        dbgClausulas.Rows.Clear()
        While dr.Read
            dbgClausulas.Rows.Add()
            ' A padraoexibe of "S" pre-ticks the clause. Any other value leaves it unticked, while
            ' the raw value is still kept in dsaux.
            dbgClausulas.Item("CHKCLAUSULA", dbgClausulas.Rows.Count - 1).Value = IIf(dr.GetString(2) = "S", True, False)
            dbgClausulas.Item("DESCRCLAUSULA", dbgClausulas.Rows.Count - 1).Value = dr.GetString(1)
            dr_aux = dsaux.Tables("Clausulas").NewRow
            dr_aux("codigo") = dr.GetInt32(0)
            dr_aux("descricao") = dr.GetString(1)
            dr_aux("padraoexibe") = dr.GetString(2)
            dsaux.Tables("Clausulas").Rows.Add(dr_aux)
            dsaux.AcceptChanges()
        End While
        dr.Close()


        cm = New OleDbCommand
        cm.Connection = cn
        ' Observations with ramoseg 0 are loaded for every ramo, together with those tied to the
        ' current ramo.
        cm.CommandText = "select codobs,descricao,padraoexibe from observacoes where ramoseg=0 or ramoseg=@pramoseg order by ordem"
        cm.Parameters.Add("pramoseg", OleDbType.Integer)
        cm.Parameters("pramoseg").Value = stRamo.CODIGO
        dr = cm.ExecuteReader
        dbgObs.Rows.Clear()
        While dr.Read
            dbgObs.Rows.Add()
            ' Same pre-tick rule as the clauses: only "S" checks the box.
            dbgObs.Item("CHKOBS", dbgObs.Rows.Count - 1).Value = IIf(dr.GetString(2) = "S", True, False)


            dbgObs.Item("OBS", dbgObs.Rows.Count - 1).Value = dr.GetString(1)

            dr_aux = dsaux.Tables("Obs").NewRow
            dr_aux("codobs") = dr.GetInt32(0)
            dr_aux("descricao") = dr.GetString(1)
            dr_aux("padraoexibe") = dr.GetString(2)
            dsaux.Tables("Obs").Rows.Add(dr_aux)
            dsaux.AcceptChanges()
        End While
        dr.Close()



        ' Returns True whenever it reaches the end.
        Return True
    End Function

End Class
