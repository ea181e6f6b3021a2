' Prepares the people-quote form: it resets the screen, keeps the list of insured people, and
' loads the fixed lookup lists from the database. Each insured person is one row in dbgBens, and a
' row with the same name sits at the same index in dbgCoberturasItem, dbgPL and dbgObsItem, so the
' add, edit and delete handlers always work on all four grids at that index. criar_dataset must
' run before carrega_fixos, because carrega_fixos fills the in-memory dsaux tables by name.
' carrega_fixos must also run before limpar_campos_grids, which selects the first entry of each
' combo box.
Imports System.Data.OleDb
Partial Public Class frmOrcamentoPessoas
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns a boxed True so callers get an Object. Setting SelectedIndex to 0 on an empty
    ''' ComboBox throws ArgumentOutOfRangeException, so the combos need the items loaded by
    ''' carrega_fixos first. The fixed rows in dbgCoberturas, dbgClausulas, dbgFranquias and
    ''' dbgFormas are not cleared here; only their column locks are reapplied.
    ''' </summary>
    Public Function limpar_campos_grids() As Object
        Me.tabOrcamento.SelectedIndex = 0
        Me.dbgSel.Rows.Clear()
        ' trava_grid is applied to each grid first, and specific columns are then set read-only,
        ' so the settings made after it take effect last.
        Call trava_grid(Me.dbg)
        Call trava_grid(Me.dbgSel)
        Me.txtSeguradora.Clear()
        Me.dbgClientes.Rows.Clear()
        Me.optPF.Checked = True
        Call trava_grid(Me.dbgClientes)
        Me.chkTrato.Checked = True
        Me.txtCliente.Clear()
        Me.txtResponsavel.Clear()
        Me.txtDepartamento.Clear()
        Me.txtFone.Clear()
        Me.txtFAX.Clear()
        Me.txtEmail.Clear()
        Me.txtObs.Clear()
        Me.dteVencimento.Enabled = True
        Me.dteVencimento.EditValue = Nothing
        Me.cmbProdutor.SelectedIndex = 0
        Me.cmbCanal.SelectedIndex = 0
        Me.cmbStatus.SelectedIndex = 0
        Me.cmbTrato.SelectedIndex = 0
        Me.cmbTipo.SelectedIndex = 0
        Me.dbgBens.Rows.Clear()
        Call trava_grid(Me.dbgBens)
        Me.txtBem.Clear()
        Me.dbgCoberturasItem.Rows.Clear()
        ' Shows the standard coverage frame and hides the per-item frame, matching
        ' optCoberturaPadrao being checked two lines below.
        Me.fraCoberturas.Visible = True
        Me.fraCoberturasItem.Visible = False
        Me.optCoberturaPadrao.Checked = True
        Call trava_grid(Me.dbgCoberturas)
        Me.dbgCoberturas.Columns(1).ReadOnly = True
        Me.dbgCoberturasItem.Columns(0).ReadOnly = True
        Call trava_grid(Me.dbgCoberturasItem)
        Call trava_grid(Me.dbgClausulas)
        Me.dbgClausulas.Columns(1).ReadOnly = True
        Me.dbgClausulas.Columns(2).ReadOnly = True
        Me.dbgClausulas.Columns(3).ReadOnly = True
        Me.dbgClausulas.Columns(4).ReadOnly = True
        Me.dbgClausulas.Columns(5).ReadOnly = True
        Me.dbgClausulas.Columns(6).ReadOnly = True
        Me.dbgClausulas.Columns(7).ReadOnly = True
        Call trava_grid(Me.dbgFranquias)
        Me.dbgFranquias.Columns(0).ReadOnly = True
        Call trava_grid(Me.dbgPL)
        Me.dbgPL.Rows.Clear()
        Me.dbgPL.Columns(0).ReadOnly = True
        Call trava_grid(Me.dbgFormas)
        Me.dbgFormas.Columns(1).ReadOnly = True
        Call trava_grid(Me.dbgObsItem)
        Me.dbgObsItem.Rows.Clear()
        Me.dbgObsItem.Columns(0).ReadOnly = True
        ' Every dbgSel column is first made read-only, and then RECOMENDAR alone is unlocked, so
        ' it is the only column the user can edit.
        Dim f As Integer
        For f = 0 To Me.dbgSel.ColumnCount - 1
            Me.dbgSel.Columns(f).ReadOnly = True
        Next f
        Me.dbgSel.Columns("RECOMENDAR").ReadOnly = False
        Return True
    End Function

    Private Sub cmdIncluiBem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdIncluiBem.Click
        ' The name is the key shared by the four parallel grids, so an empty name stops the
        ' handler before any grid gets a row.
        If Me.txtBem.Text = "" Then
            mensagem("Informe o nome do segurado.")
            Me.txtBem.Focus()
            Exit Sub
        End If
        ' A birth date later than today is refused before any row is added, so all four grids stay
        ' the same length.
        If data_1_maior_2(Me.dteNascimento.DateTime, Today) Then
            mensagem("Data de nascimento não pode ser maior que a data de hoje.")
            Exit Sub
        End If
        Me.dbgBens.Rows.Add()
        Me.dbgBens("NOME", Me.dbgBens.Rows.Count - 1).Value = Me.txtBem.Text
        ' With no date picked, NASCIMENTO gets an empty string instead of a formatted date. IDADE
        ' gets whatever text is typed in txtIdade.
        If Me.dteNascimento.EditValue <> Nothing Then
            Me.dbgBens("NASCIMENTO", Me.dbgBens.Rows.Count - 1).Value = formatdate(Me.dteNascimento.DateTime)
        Else
            Me.dbgBens("NASCIMENTO", Me.dbgBens.Rows.Count - 1).Value = ""
        End If
        Me.dbgBens("IDADE", Me.dbgBens.Rows.Count - 1).Value = Me.txtIdade.Text
        ' One row with the same name is appended to each per-item grid. The new person's row index
        ' is then equal in dbgBens, dbgCoberturasItem, dbgPL and dbgObsItem. Example: with two
        ' people already listed, the third person lands at index 2 in all four grids.
        Me.dbgCoberturasItem.Rows.Add()
        Me.dbgCoberturasItem("ITEMCOBERTURA", Me.dbgCoberturasItem.Rows.Count - 1).Value = Me.txtBem.Text
        Me.dbgPL.Rows.Add()
        ' The index comes from dbgCoberturasItem's row count. This equals the last dbgPL row only
        ' while the grids have the same number of rows.
        Me.dbgPL("ITEMPL", Me.dbgCoberturasItem.Rows.Count - 1).Value = Me.txtBem.Text
        Me.dbgObsItem.Rows.Add()
        Me.dbgObsItem("ITEMOBS", Me.dbgCoberturasItem.Rows.Count - 1).Value = Me.txtBem.Text
        Me.txtBem.Clear()
        Me.txtIdade.Clear()
        Me.dteNascimento.EditValue = Nothing
        Me.txtBem.Focus()
    End Sub

    Private Sub cmdAlterarItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAlterarItem.Click
        Dim stitem As String
        ' Does nothing on an empty list, because CurrentRow would be Nothing below.
        If Me.dbgBens.Rows.Count = 0 Then Exit Sub
        ' The flag is cleared before the dialog opens, so a value left over from an earlier use
        ' cannot count as a confirmation.
        wl_confirma = False
        frmAlteraPessoas.ShowDialog()
        If wl_confirma Then
            ' The name is read back from the selected dbgBens row after the dialog closes. It is
            ' copied to the row with the same index in the three per-item grids, so their labels
            ' follow the edited name.
            stitem = CStr(Me.dbgBens("NOME", Me.dbgBens.CurrentRow.Index).Value)
            Me.dbgCoberturasItem("ITEMCOBERTURA", Me.dbgBens.CurrentRow.Index).Value = stitem
            Me.dbgPL("ITEMPL", Me.dbgBens.CurrentRow.Index).Value = stitem
            Me.dbgObsItem("ITEMOBS", Me.dbgBens.CurrentRow.Index).Value = stitem
        End If
    End Sub

    Private Sub cmdExcluiItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExcluiItem.Click
        ' Returns early on an empty list, since there is no current row whose index could be used.
        If Me.dbgBens.Rows.Count = 0 Then Exit Sub
        ' Rows.Remove(CurrentRow) removes the current row, so each parallel grid first gets its
        ' current cell moved to the row at the selected person's index.
        Me.dbgCoberturasItem.CurrentCell = Me.dbgCoberturasItem(0, Me.dbgBens.CurrentRow.Index)
        Me.dbgCoberturasItem.Rows.Remove(Me.dbgCoberturasItem.CurrentRow)
        Me.dbgPL.CurrentCell = Me.dbgPL(0, Me.dbgBens.CurrentRow.Index)
        Me.dbgPL.Rows.Remove(Me.dbgPL.CurrentRow)
        Me.dbgObsItem.CurrentCell = Me.dbgObsItem(0, Me.dbgBens.CurrentRow.Index)
        Me.dbgObsItem.Rows.Remove(Me.dbgObsItem.CurrentRow)
        ' dbgBens is removed last because its CurrentRow.Index gives the index for the other three
        ' grids. Removing it first would move the selection and delete the wrong rows from them.
        Me.dbgBens.Rows.Remove(Me.dbgBens.CurrentRow)
    End Sub

    Public Function criar_dataset() As Object
        ' Any table being present is taken to mean all eight exist, so later calls only empty
        ' their rows. The lowercase names still match the tables created below, because
        ' DataTableCollection lookup ignores case when only one name matches.
        If Me.dsaux.Tables.Count <> 0 Then
            Me.dsaux.Tables("produtor").Rows.Clear()
            Me.dsaux.Tables("canal").Rows.Clear()
            Me.dsaux.Tables("status").Rows.Clear()
            Me.dsaux.Tables("trato").Rows.Clear()
            Me.dsaux.Tables("coberturas").Rows.Clear()
            Me.dsaux.Tables("clausulas").Rows.Clear()
            Me.dsaux.Tables("formas").Rows.Clear()
            Me.dsaux.Tables("obs").Rows.Clear()
            Return True
        End If
        ' First call only: builds each lookup table with a codigo (or codobs) column plus the
        ' extra columns read by carrega_fixos. The column names must match the ones carrega_fixos
        ' assigns.
        Dim tb As New DataTable
        tb.TableName = "Produtor"
        Me.dsaux.Tables.Add(tb)
        Me.dsaux.Tables("Produtor").Columns.Add("codigo", GetType(Integer))
        Me.dsaux.Tables("Produtor").Columns.Add("descricao", GetType(String))
        Dim tb1 As New DataTable
        tb1.TableName = "Canal"
        Me.dsaux.Tables.Add(tb1)
        Me.dsaux.Tables("Canal").Columns.Add("codigo", GetType(Integer))
        Me.dsaux.Tables("Canal").Columns.Add("descricao", GetType(String))
        Dim tb2 As New DataTable
        tb2.TableName = "Status"
        Me.dsaux.Tables.Add(tb2)
        Me.dsaux.Tables("Status").Columns.Add("codigo", GetType(Integer))
        Me.dsaux.Tables("Status").Columns.Add("descricao", GetType(String))
        Dim tb3 As New DataTable
        tb3.TableName = "Trato"
        Me.dsaux.Tables.Add(tb3)
        Me.dsaux.Tables("Trato").Columns.Add("codigo", GetType(Integer))
        Me.dsaux.Tables("Trato").Columns.Add("descricao", GetType(String))
        Dim tb4 As New DataTable
        tb4.TableName = "Coberturas"
        Me.dsaux.Tables.Add(tb4)
        Me.dsaux.Tables("Coberturas").Columns.Add("codigo", GetType(Integer))
        Me.dsaux.Tables("Coberturas").Columns.Add("descricao", GetType(String))
        Me.dsaux.Tables("Coberturas").Columns.Add("situacao", GetType(String))
        Me.dsaux.Tables("Coberturas").Columns.Add("padrao", GetType(String))
        Me.dsaux.Tables("Coberturas").Columns.Add("padraoexibe", GetType(String))
        Dim tb5 As New DataTable
        tb5.TableName = "Clausulas"
        Me.dsaux.Tables.Add(tb5)
        Me.dsaux.Tables("Clausulas").Columns.Add("codigo", GetType(Integer))
        Me.dsaux.Tables("Clausulas").Columns.Add("descricao", GetType(String))
        Me.dsaux.Tables("Clausulas").Columns.Add("padraoexibe", GetType(String))
        Dim tb6 As New DataTable
        tb6.TableName = "Formas"
        Me.dsaux.Tables.Add(tb6)
        Me.dsaux.Tables("Formas").Columns.Add("codigo", GetType(Integer))
        Me.dsaux.Tables("Formas").Columns.Add("descricao", GetType(String))
        Me.dsaux.Tables("Formas").Columns.Add("qtd", GetType(Integer))
        Me.dsaux.Tables("Formas").Columns.Add("padraoexibe", GetType(String))
        Me.dsaux.Tables("Formas").Columns.Add("pessoas", GetType(String))
        Dim tb7 As New DataTable
        tb7.TableName = "Obs"
        Me.dsaux.Tables.Add(tb7)
        Me.dsaux.Tables("Obs").Columns.Add("codobs", GetType(Integer))
        Me.dsaux.Tables("Obs").Columns.Add("descricao", GetType(String))
        Me.dsaux.Tables("Obs").Columns.Add("padraoexibe", GetType(String))
        Return True
    End Function


    ''' <summary>
    ''' Each list is read into a visible control, and its rows are also added in the same order to a
    ''' dsaux table that holds the codes. A combo or grid row index therefore points to the dsaux
    ''' row at that index, as long as criar_dataset emptied the tables first. GetString and GetInt32
    ''' throw on a database NULL, so these columns must be filled.
    ''' </summary>
    Public Function carrega_fixos() As Object
        Dim cms As OleDbCommand
        Dim rs As OleDbDataReader
        cms = New OleDbCommand
        cms.Connection = cn
        cms.CommandText = "select chkfranquiapessoas,chkpremioliquidopessoas from parametros"
        rs = cms.ExecuteReader
        ' Only the first parametros row is read. A zero value clears a checkbox, and any other
        ' value checks it.
        If rs.Read Then
            Me.chkExibeFranquia.Checked = IIf(rs.GetValue(0) = 0, False, True)
            Me.chkExibePL.Checked = IIf(rs.GetValue(1) = 0, False, True)
        End If
        rs.Close()
        cms = New OleDbCommand
        cms.Connection = cn
        ' Users of type S see every producer in stored order. Any other user sees only the
        ' producer whose code equals their own user code, so the combo may be left with no items.
        If stUsuario.TIPOUSUARIO = "S" Then
            cms.CommandText = "select codigo,descricao from produtores order by ordem"
        Else
            cms.CommandText = "select codigo,descricao from produtores where codigo=@pcodigo"
            ' OLE DB parameters are matched by position, not by name, so the single Add lines up
            ' with the single @ placeholder.
            cms.Parameters.Add("pcodigo", OleDbType.Integer)
            cms.Parameters("pcodigo").Value = stUsuario.CODUSUARIO
        End If
        rs = cms.ExecuteReader
        Me.cmbProdutor.Items.Clear()
        Do While rs.Read
            Me.cmbProdutor.Items.Add(rs.GetString(1))
            Dim trow As DataRow = Me.dsaux.Tables("produtor").NewRow
            trow("codigo") = rs.GetInt32(0)
            trow("descricao") = rs.GetString(1)
            Me.dsaux.Tables("produtor").Rows.Add(trow)
            ' AcceptChanges commits the whole dataset after each row, so the loaded rows end in
            ' the Unchanged state.
            Me.dsaux.AcceptChanges()
        Loop
        rs.Close()
        cms = New OleDbCommand
        cms.Connection = cn
        cms.CommandText = "select codigo,descricao from canais order by ordem"
        rs = cms.ExecuteReader
        Me.cmbCanal.Items.Clear()
        Do While rs.Read
            Me.cmbCanal.Items.Add(rs.GetString(1))
            Dim trow As DataRow = Me.dsaux.Tables("canal").NewRow
            trow("codigo") = rs.GetInt32(0)
            trow("descricao") = rs.GetString(1)
            Me.dsaux.Tables("canal").Rows.Add(trow)
            Me.dsaux.AcceptChanges()
        Loop
        rs.Close()
        cms = New OleDbCommand
        cms.Connection = cn
        cms.CommandText = "select codigo,descricao from status order by ordem"
        rs = cms.ExecuteReader
        Me.cmbStatus.Items.Clear()
        Do While rs.Read
            Me.cmbStatus.Items.Add(rs.GetString(1))
            Dim trow As DataRow = Me.dsaux.Tables("status").NewRow
            trow("codigo") = rs.GetInt32(0)
            trow("descricao") = rs.GetString(1)
            Me.dsaux.Tables("status").Rows.Add(trow)
            Me.dsaux.AcceptChanges()
        Loop
        rs.Close()
        cms = New OleDbCommand
        cms.Connection = cn
        cms.CommandText = "select codigo,descricao from trato order by ordem"
        rs = cms.ExecuteReader
        Me.cmbTrato.Items.Clear()
        Do While rs.Read
            Me.cmbTrato.Items.Add(rs.GetString(1))
            Dim trow As DataRow = Me.dsaux.Tables("trato").NewRow
            trow("codigo") = rs.GetInt32(0)
            trow("descricao") = rs.GetString(1)
            Me.dsaux.Tables("trato").Rows.Add(trow)
            Me.dsaux.AcceptChanges()
        Loop
        rs.Close()
        cms = New OleDbCommand
        cms.Connection = cn
        cms.CommandText = "select codigo,descricao,situacao,padrao,padraoexibe from coberturas where ramo=@pramo order by ordem"
        cms.Parameters.Add("pramo", OleDbType.Integer)
        cms.Parameters("pramo").Value = stRamo.CODIGO
        rs = cms.ExecuteReader
        Me.dbgCoberturas.Rows.Clear()
        Me.dbgFranquias.Rows.Clear()
        Do While rs.Read
            ' Each coverage gets one row in dbgCoberturas and one in dbgFranquias, so both grids
            ' list the coverages at the same indices as the dsaux Coberturas table.
            Me.dbgCoberturas.Rows.Add()
            Me.dbgCoberturas("DESCRCOBERTURA", Me.dbgCoberturas.Rows.Count - 1).Value = rs.GetString(1)
            Me.dbgFranquias.Rows.Add()
            Me.dbgFranquias("FRANQUIACOBERTURA", Me.dbgFranquias.Rows.Count - 1).Value = rs.GetString(1)
            Dim trow As DataRow = Me.dsaux.Tables("coberturas").NewRow
            trow("codigo") = rs.GetInt32(0)
            trow("descricao") = rs.GetString(1)
            trow("situacao") = rs.GetString(2)
            trow("padrao") = rs.GetString(3)
            trow("padraoexibe") = rs.GetString(4)
            Me.dsaux.Tables("coberturas").Rows.Add(trow)
            Me.dsaux.AcceptChanges()
        Loop
        rs.Close()
        cms = New OleDbCommand
        cms.Connection = cn
        cms.CommandText = "select codigo,descricao,padraoexibe from clausulas where ramo=@pramo order by ordem"
        cms.Parameters.Add("pramo", OleDbType.Integer)
        cms.Parameters("pramo").Value = stRamo.CODIGO
        rs = cms.ExecuteReader
        Me.dbgClausulas.Rows.Clear()
        Do While rs.Read
            Me.dbgClausulas.Rows.Add()
            ' The checkbox starts ticked only when padraoexibe is exactly S. The same rule is used
            ' for payment forms and observations below.
            Me.dbgClausulas("CHKCLAUSULA", Me.dbgClausulas.Rows.Count - 1).Value = IIf(rs.GetString(2) = "S", True, False)
            Me.dbgClausulas("DESCRCLAUSULA", Me.dbgClausulas.Rows.Count - 1).Value = rs.GetString(1)
            Dim trow As DataRow = Me.dsaux.Tables("Clausulas").NewRow
            trow("codigo") = rs.GetInt32(0)
            trow("descricao") = rs.GetString(1)
            trow("padraoexibe") = rs.GetString(2)
            Me.dsaux.Tables("Clausulas").Rows.Add(trow)
            Me.dsaux.AcceptChanges()
        Loop
        rs.Close()
        cms = New OleDbCommand
        cms.Connection = cn
        cms.CommandText = "select codigo,descricao,qtd,padraoexibe,pessoas from formapag order by ordem"
        rs = cms.ExecuteReader
        Me.dbgFormas.Rows.Clear()
        Do While rs.Read
            Me.dbgFormas.Rows.Add()
            Me.dbgFormas("CHKFORMA", Me.dbgFormas.Rows.Count - 1).Value = IIf(rs.GetString(3) = "S", True, False)
            Me.dbgFormas("DESCRFORMA", Me.dbgFormas.Rows.Count - 1).Value = rs.GetString(1)
            Dim trow As DataRow = Me.dsaux.Tables("Formas").NewRow
            trow("codigo") = rs.GetInt32(0)
            trow("descricao") = rs.GetString(1)
            ' qtd is read with GetValue rather than GetInt32. The DataRow then converts it to the
            ' Integer column, or stores DBNull if the field is null.
            trow("qtd") = rs.GetValue(2)
            trow("padraoexibe") = rs.GetString(3)
            trow("pessoas") = rs.GetString(4)
            Me.dsaux.Tables("Formas").Rows.Add(trow)
            Me.dsaux.AcceptChanges()
        Loop
        rs.Close()
        cms = New OleDbCommand
        cms.Connection = cn
        ' Observations with ramoseg 0 appear for every ramo. The others appear only when ramoseg
        ' matches the current ramo code, like coverages and clauses.
        cms.CommandText = "select codobs,descricao,padraoexibe from observacoes where ramoseg=0 or ramoseg=@pramoseg order by ordem"
        cms.Parameters.Add("pramoseg", OleDbType.Integer)
        cms.Parameters("pramoseg").Value = stRamo.CODIGO
        rs = cms.ExecuteReader
        Me.dbgObs.Rows.Clear()
        Do While rs.Read
            Me.dbgObs.Rows.Add()
            Me.dbgObs("CHKOBS", Me.dbgObs.Rows.Count - 1).Value = IIf(rs.GetString(2) = "S", True, False)
            Me.dbgObs("OBS", Me.dbgObs.Rows.Count - 1).Value = rs.GetString(1)
            Dim trow As DataRow = Me.dsaux.Tables("Obs").NewRow
            trow("codobs") = rs.GetInt32(0)
            trow("descricao") = rs.GetString(1)
            trow("padraoexibe") = rs.GetString(2)
            Me.dsaux.Tables("Obs").Rows.Add(trow)
            Me.dsaux.AcceptChanges()
        Loop
        rs.Close()
        Return True
    End Function

End Class
