' Code-behind for a quote form that handles opening the form, resetting every tab and managing the
' list of vehicle items. On load it builds or empties the shared dsaux lookup tables, opens cn,
' reads the ramos row linked to the current quote when wn_codorc is nonzero, then runs the loaders
' and either starts a new quote or loads the existing one. Each vehicle added to dbgBens also gets
' one row in dbgCoberturasItem, dbgFranquias, dbgPL and dbgObsItem. Row i of each of those grids
' belongs to row i of dbgBens, so adding, relabelling and deleting all work by the dbgBens row
' index.
Partial Public Class frmOrcamentoAuto
    Inherits System.Windows.Forms.Form

    Private Sub frmOrcamentoAuto_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Me.txtSeguradora.Focus()
    End Sub

    Private Sub frmOrcamentoAuto_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Size is assigned from a Point built from the shared width and height, and the X and Y
        ' values become width and height.
        Me.Size = New Point(wn_widthform, wn_heightform)
        Me.CenterToParent()

        wn_tipoorcamento = 1

        If wn_codorc = 0 Then
            wl_existe = False
        Else
            ' A nonzero wn_codorc means an existing quote; wl_existe then chooses
            ' carrega_orcamento over the new-quote header below.
            wl_existe = True
        End If

        ' wl_colunas is False for the whole load and is set True only after the Try/Finally; if
        ' anything in the Try throws, the Finally closes cn and the exception leaves the method
        ' with wl_colunas still False.
        wl_colunas = False

        ' Runs before the loaders, so dsaux already holds its tables, newly created or emptied,
        ' when they fill them; cmdIncluiBem later reads its "bonus" and "combustivel" rows by
        ' combo index.
        criar_dataset()

        Try
            ' Any error from Open, such as cn already being open, is swallowed here, and the
            ' Finally still closes the connection.
            cn.Open()
        Catch ex As Exception
        End Try

        Try
            If wl_existe Then
                Dim adoramo As New OleDb.OleDbCommand
                adoramo.Connection = cn
                adoramo.CommandText = "select ramos.codigo,ramos.descricao,ramos.auto,ramos.pessoas,ramos.saude,ramos.poriof from ramos inner join orcamento on ramos.codigo=orcamento.codramo where orcamento.codorc=@pcodorc"
                adoramo.Parameters.Add("pcodorc", OleDb.OleDbType.Integer)
                adoramo.Parameters("pcodorc").Value = wn_codorc
                Dim rsRamo As OleDb.OleDbDataReader = adoramo.ExecuteReader
                ' If no row matches, stRamo keeps whatever values it already held, and the label
                ' below shows that description.
                If rsRamo.Read Then
                    stRamo.CODIGO = rsRamo.GetInt32(0)
                    stRamo.DESCRICAO = rsRamo.GetString(1)
                    stRamo.AUTO = rsRamo.GetString(2)
                    stRamo.PESSOAS = rsRamo.GetString(3)
                    stRamo.SAUDE = rsRamo.GetString(4)
                    ' The last column is read with GetValue rather than a typed getter, so its
                    ' database type is carried through as is.
                    stRamo.PORIOF = rsRamo.GetValue(5)
                End If
                rsRamo.Close()
            End If

            lblRamo.Text = stRamo.DESCRICAO

            'carga inicial

            carrega_seguradoras()
            carrega_fixos()
            ' Must come after the loaders, because it sets SelectedIndex = 0 on several combos,
            ' which throws on an empty combo.
            limpar_campos_grids()
            carrega_clientes()

            If wl_existe = False Then

                lblCodOrc.Text = "Orçamento: NOVO - " & Rotinas.formatdate(Today)
                wd_dataorcamento = Today

            Else

                carrega_orcamento()

            End If

            ' A button shows only when its folder setting is not empty.
            If wc_pastawinseg = "" Then
                cmdWinSeg.Visible = False
            Else
                cmdWinSeg.Visible = True
            End If

            If wc_pastasegflex = "" Then
                cmdSegFlex.Visible = False
            Else
                cmdSegFlex.Visible = True
            End If

        Finally
            cn.Close()
        End Try
        wl_colunas = True

    End Sub

    ''' <summary>
    ''' Resets every tab to its starting state and makes the grids read-only except for the columns
    ''' reopened below. It returns True and has no declared return type, so it returns Object.
    ''' </summary>
    Public Function limpar_campos_grids()

        tabOrcamento.SelectedIndex = 0

        'ABA SELECIONAR SEGURADORAS

        txtSeguradora.Clear()
        dbgSel.Rows.Clear()

        Call trava_grid(dbg)
        Call trava_grid(dbgSel)

        'ABA CLIENTE

        dbgClientes.Rows.Clear()
        optPF.Checked = True
        Call trava_grid(dbgClientes)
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


        'ABA BENS

        dbgBens.Rows.Clear()
        Call trava_grid(dbgBens)
        ' The first item number is five characters wide, the same width cmdIncluiBem uses when it
        ' proposes the next number.
        txtItem.Text = "00001"
        txtAnoFab.Clear()
        txtAnoMod.Clear()
        chkZero.Checked = False
        txtVeiculo.Clear()
        txtPortas.Clear()
        cmbCombustivel.SelectedIndex = 0
        calFIPE.Value = 0
        mskPlaca.Clear()
        cmbBonus.SelectedIndex = 0

        'ABA COBERTURAS

        dbgCoberturasItem.Rows.Clear()
        fraCoberturas.Visible = True
        fraCoberturasItem.Visible = False
        optCoberturaPadrao.Checked = True
        Call trava_grid(dbgCoberturas)
        ' These ReadOnly settings use column positions, so they depend on the column order defined
        ' for each grid.
        dbgCoberturas.Columns(1).ReadOnly = True
        dbgCoberturasItem.Columns(0).ReadOnly = True
        Call trava_grid(dbgCoberturasItem)

        'ABA CLAUSULAS

        Call trava_grid(dbgClausulas)

        dbgClausulas.Columns(1).ReadOnly = True
        dbgClausulas.Columns(2).ReadOnly = True
        dbgClausulas.Columns(3).ReadOnly = True
        dbgClausulas.Columns(4).ReadOnly = True
        dbgClausulas.Columns(5).ReadOnly = True
        dbgClausulas.Columns(6).ReadOnly = True
        dbgClausulas.Columns(7).ReadOnly = True

        'ABA FRANQUIAS

        Call trava_grid(dbgFranquias)
        dbgFranquias.Rows.Clear()
        dbgFranquias.Columns(0).ReadOnly = True


        'ABA PL
        Call trava_grid(dbgPL)
        dbgPL.Rows.Clear()
        dbgPL.Columns(0).ReadOnly = True

        'ABA FORMAS

        Call trava_grid(dbgFormas)
        dbgFormas.Columns(1).ReadOnly = True

        'ABA observações itens
        Call trava_grid(dbgObsItem)
        dbgObsItem.Rows.Clear()
        dbgObsItem.Columns(0).ReadOnly = True


        ' Every dbgSel column is locked first, then the two named columns are reopened; both names
        ' must exist in the grid or the lookup fails.
        For i As Integer = 0 To dbgSel.ColumnCount - 1
            dbgSel.Columns(i).ReadOnly = True
        Next
        dbgSel.Columns("RECOMENDAR").ReadOnly = False
        dbgSel.Columns("obsfranquia").ReadOnly = False

        Return True

    End Function

    ''' <summary>
    ''' Checks the entered item, appends it to dbgBens plus one labelled row in each of the four
    ''' per-item grids, then proposes the next free item number and clears the inputs.
    ''' </summary>
    Private Sub cmdIncluiBem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdIncluiBem.Click

        Dim i As Integer

        If txtItem.Text = "" Then
            mensagem("Informe o número do item.")
            Exit Sub
        End If

        'Verifica se já existe este número de item ou placa no dbgBens
        For i = 0 To dbgBens.Rows.Count - 1
            If txtItem.Text = dbgBens.Item("ITEM", i).Value Then
                mensagem("Já foi utilizado este número de item. Informe outro número.")
                txtItem.Focus()
                Exit Sub
            End If
            If mskPlaca.Text = dbgBens.Item("PLACA", i).Value Then
                mensagem("Já foi cadastrado um item com este número de placa.")
                mskPlaca.Focus()
                Exit Sub
            End If
        Next

        If txtAnoFab.Text = "" Then
            mensagem("Informe o ano de fabricação do veículo.")
            Exit Sub
        End If

        ' Only the length is checked: any text of four or more characters passes as a year.
        If Len(txtAnoFab.Text) < 4 Then
            mensagem("Ano de fabricação inválido.")
            Exit Sub
        End If

        If txtAnoMod.Text = "" Then
            mensagem("Informe o ano de modelo do veículo.")
            Exit Sub
        End If

        If Len(txtAnoMod.Text) < 4 Then
            mensagem("Ano de modelo inválido.")
            Exit Sub
        End If

        If txtVeiculo.Text = "" Then
            mensagem("Informe a descrição do veículo")
            Exit Sub
        End If

        dbgBens.Rows.Add()
        dbgBens.Item("ITEM", dbgBens.Rows.Count - 1).Value = txtItem.Text
        dbgBens.Item("ANOFAB", dbgBens.Rows.Count - 1).Value = txtAnoFab.Text
        dbgBens.Item("ANOMOD", dbgBens.Rows.Count - 1).Value = txtAnoMod.Text
        ' Each value goes into the row just added, always the last index of dbgBens.
        dbgBens.Item("ZERO", dbgBens.Rows.Count - 1).Value = IIf(chkZero.Checked, True, False)
        dbgBens.Item("DESCRICAO", dbgBens.Rows.Count - 1).Value = txtVeiculo.Text
        dbgBens.Item("PORTAS", dbgBens.Rows.Count - 1).Value = txtPortas.Text
        dbgBens.Item("COMBUSTIVEL", dbgBens.Rows.Count - 1).Value = cmbCombustivel.Text
        ' A zero FIPE value is stored as an empty string; otherwise it is formatted with grouping
        ' and two decimals, so 45000 becomes "45,000.00" under a culture that uses those
        ' separators.
        dbgBens.Item("VALORFIPE", dbgBens.Rows.Count - 1).Value = IIf(calFIPE.Value = 0, "", Format(Me.calFIPE.Value, "#,###,##0.00"))
        ' When only the mask's "-" remains after trimming, no plate was typed, and an empty string
        ' is stored instead.
        dbgBens.Item("PLACA", dbgBens.Rows.Count - 1).Value = IIf(Trim(mskPlaca.Text) = "-", "", mskPlaca.Text)
        dbgBens.Item("BONUS", dbgBens.Rows.Count - 1).Value = cmbBonus.Text
        ' The codes are taken from dsaux by the combo's SelectedIndex, so the order of combo items
        ' must match the order of rows in those lookup tables.
        dbgBens.Item("CODBONUS", dbgBens.Rows.Count - 1).Value = dsaux.Tables("bonus").Rows(cmbBonus.SelectedIndex).Item("codigo")
        dbgBens.Item("CODCOMB", dbgBens.Rows.Count - 1).Value = dsaux.Tables("combustivel").Rows(cmbCombustivel.SelectedIndex).Item("codigo")

        dbgCoberturasItem.Rows.Add()
        ' Each per-item grid gets the label "item - description", for example "00003 - PICKUP", in
        ' the row whose index equals the new dbgBens row.
        dbgCoberturasItem.Item("ITEMCOBERTURA", dbgCoberturasItem.Rows.Count - 1).Value = txtItem.Text & " - " & txtVeiculo.Text


        dbgFranquias.Rows.Add()
        ' The last-row index comes from dbgCoberturasItem's count, which equals this grid's new
        ' last row only while all per-item grids keep one row per item.
        dbgFranquias.Item("ITEMFRANQ", dbgCoberturasItem.Rows.Count - 1).Value = txtItem.Text & " - " & txtVeiculo.Text

        dbgPL.Rows.Add()
        dbgPL.Item("ITEMPL", dbgCoberturasItem.Rows.Count - 1).Value = txtItem.Text & " - " & txtVeiculo.Text

        dbgObsItem.Rows.Add()
        dbgObsItem.Item("ITEMOBS", dbgCoberturasItem.Rows.Count - 1).Value = txtItem.Text & " - " & txtVeiculo.Text

        ' The next number is one more than the largest existing item, not one more than the row
        ' count. Items "00001" and "00004" give nitem = 4 and the suggestion 5, written at width
        ' five. Val turns non-numeric text into 0.
        Dim nitem As Integer = 0
        For i = 0 To dbgBens.Rows.Count - 1
            If nitem < Val(dbgBens.Item("ITEM", i).Value) Then
                nitem = Val(dbgBens.Item("ITEM", i).Value)
            End If
        Next

        txtItem.Text = Rotinas.strzeron(nitem + 1, 5)
        txtAnoFab.Clear()
        txtAnoMod.Clear()
        chkZero.Checked = False
        txtVeiculo.Clear()
        txtPortas.Clear()
        cmbCombustivel.SelectedIndex = 0
        calFIPE.Value = 0
        mskPlaca.Clear()
        cmbBonus.SelectedIndex = 0

        txtAnoFab.Focus()

    End Sub

    ''' <summary>
    ''' Opens frmAlteraVeiculo for the selected item and, when wl_confirma comes back True, rebuilds
    ''' the item label from dbgBens and copies it into the matching row of each per-item grid.
    ''' </summary>
    Private Sub cmdAlterarItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAlterarItem.Click

        Dim nitem As String

        If dbgBens.Rows.Count = 0 Then
            Exit Sub
        End If

        ' The flag is reset before the dialog opens, so an earlier True cannot make a cancelled
        ' edit refresh the labels.
        wl_confirma = False
        frmAlteraVeiculo.ShowDialog()

        If wl_confirma Then
            nitem = dbgBens.Item("ITEM", dbgBens.CurrentRow.Index).Value & " - " & dbgBens.Item("DESCRICAO", dbgBens.CurrentRow.Index).Value
            dbgCoberturasItem.Item("ITEMCOBERTURA", dbgBens.CurrentRow.Index).Value = nitem
            dbgFranquias.Item("ITEMFRANQ", dbgBens.CurrentRow.Index).Value = nitem
            dbgPL.Item("ITEMPL", dbgBens.CurrentRow.Index).Value = nitem
            dbgObsItem.Item("ITEMOBS", dbgBens.CurrentRow.Index).Value = nitem
        End If

    End Sub

    ''' <summary>
    ''' Deletes the selected item from all five grids, using the same index in each so their rows
    ''' stay matched.
    ''' </summary>
    Private Sub cmdExcluiItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExcluiItem.Click

        If dbgBens.Rows.Count = 0 Then
            Exit Sub
        End If

        ' Rows.Remove is given the CurrentRow, so the current cell is first moved to column 0 of
        ' the matching index.
        dbgCoberturasItem.CurrentCell = dbgCoberturasItem.Item(0, dbgBens.CurrentRow.Index)
        dbgCoberturasItem.Rows.Remove(dbgCoberturasItem.CurrentRow)

        dbgFranquias.CurrentCell = dbgFranquias.Item(0, dbgBens.CurrentRow.Index)
        dbgFranquias.Rows.Remove(dbgFranquias.CurrentRow)

        dbgPL.CurrentCell = dbgPL.Item(0, dbgBens.CurrentRow.Index)
        dbgPL.Rows.Remove(dbgPL.CurrentRow)

        dbgObsItem.CurrentCell = dbgObsItem.Item(0, dbgBens.CurrentRow.Index)
        dbgObsItem.Rows.Remove(dbgObsItem.CurrentRow)

        ' dbgBens is removed last because every line above reads dbgBens.CurrentRow.Index;
        ' removing it first would change the current row and the index.
        dbgBens.Rows.Remove(dbgBens.CurrentRow)

    End Sub

    ''' <summary>
    ''' Creates the dsaux lookup tables on the first call; later calls only clear their rows, so the
    ''' schema is kept and each load starts with empty tables. It always returns True.
    ''' </summary>
    Public Function criar_dataset()

        If dsaux.Tables.Count <> 0 Then

            ' The lowercase names reach the tables created below with capitalised names, because
            ' DataTableCollection falls back to a case-insensitive match when only one table fits.
            dsaux.Tables("produtor").Rows.Clear()
            dsaux.Tables("canal").Rows.Clear()
            dsaux.Tables("status").Rows.Clear()
            dsaux.Tables("trato").Rows.Clear()
            dsaux.Tables("combustivel").Rows.Clear()
            dsaux.Tables("bonus").Rows.Clear()
            dsaux.Tables("coberturas").Rows.Clear()
            dsaux.Tables("clausulas").Rows.Clear()
            dsaux.Tables("formas").Rows.Clear()
            dsaux.Tables("obs").Rows.Clear()

        Else


            'Tabela para receber os produtores
            Dim tabela As New DataTable

            tabela.TableName = "Produtor"
            dsaux.Tables.Add(tabela)
            dsaux.Tables("Produtor").Columns.Add("codigo", GetType(System.Int32))
            dsaux.Tables("Produtor").Columns.Add("descricao", GetType(System.String))


            'Tabela para receber os canais
            Dim tabela2 As New DataTable
            tabela2.TableName = "Canal"
            dsaux.Tables.Add(tabela2)
            dsaux.Tables("Canal").Columns.Add("codigo", GetType(System.Int32))
            dsaux.Tables("Canal").Columns.Add("descricao", GetType(System.String))

            'Tabela para receber o status
            Dim tabela3a As New DataTable
            tabela3a.TableName = "Status"
            dsaux.Tables.Add(tabela3a)
            dsaux.Tables("Status").Columns.Add("codigo", GetType(System.Int32))
            dsaux.Tables("Status").Columns.Add("descricao", GetType(System.String))

            'Tabela para receber o tratamento
            Dim tabela3b As New DataTable
            tabela3b.TableName = "Trato"
            dsaux.Tables.Add(tabela3b)
            dsaux.Tables("Trato").Columns.Add("codigo", GetType(System.Int32))
            dsaux.Tables("Trato").Columns.Add("descricao", GetType(System.String))

            'Tabela para receber os tipos de combustíveis
            Dim tabela5 As New DataTable
            tabela5.TableName = "Combustivel"
            dsaux.Tables.Add(tabela5)
            dsaux.Tables("Combustivel").Columns.Add("codigo", GetType(System.Int32))
            dsaux.Tables("Combustivel").Columns.Add("descricao", GetType(System.String))

            'Tabela para receber os tipos de bonus
            Dim tabela6 As New DataTable
            tabela6.TableName = "Bonus"
            dsaux.Tables.Add(tabela6)
            ' Here codigo is a String column, while the codigo columns of the other tables are
            ' Int32.
            dsaux.Tables("Bonus").Columns.Add("codigo", GetType(System.String))
            dsaux.Tables("Bonus").Columns.Add("descricao", GetType(System.String))

            'Tabela para receber as coberturas
            Dim tabela8 As New DataTable
            tabela8.TableName = "Coberturas"
            dsaux.Tables.Add(tabela8)
            dsaux.Tables("Coberturas").Columns.Add("codigo", GetType(System.Int32))
            dsaux.Tables("Coberturas").Columns.Add("descricao", GetType(System.String))
            dsaux.Tables("Coberturas").Columns.Add("situacao", GetType(System.String))
            dsaux.Tables("Coberturas").Columns.Add("padrao", GetType(System.String))
            dsaux.Tables("Coberturas").Columns.Add("padraoexibe", GetType(System.String))

            'Tabela para receber as clausulas
            Dim tabela7 As New DataTable
            tabela7.TableName = "Clausulas"
            dsaux.Tables.Add(tabela7)
            dsaux.Tables("Clausulas").Columns.Add("codigo", GetType(System.Int32))
            dsaux.Tables("Clausulas").Columns.Add("descricao", GetType(System.String))
            dsaux.Tables("Clausulas").Columns.Add("padraoexibe", GetType(System.String))

            'Tabela para receber as formas de pagamento de respectivas coberturas
            Dim tabela9 As New DataTable
            tabela9.TableName = "Formas"
            dsaux.Tables.Add(tabela9)
            dsaux.Tables("Formas").Columns.Add("codigo", GetType(System.Int32))
            dsaux.Tables("Formas").Columns.Add("descricao", GetType(System.String))
            dsaux.Tables("Formas").Columns.Add("qtd", GetType(System.Int32))
            dsaux.Tables("Formas").Columns.Add("padraoexibe", GetType(System.String))

            'Tabela para receber as observações dos itens
            Dim tabela10 As New DataTable
            tabela10.TableName = "Obs"
            dsaux.Tables.Add(tabela10)
            dsaux.Tables("Obs").Columns.Add("codobs", GetType(System.Int32))
            dsaux.Tables("Obs").Columns.Add("descricao", GetType(System.String))
            dsaux.Tables("Obs").Columns.Add("padraoexibe", GetType(System.String))

        End If

        Return True

    End Function

End Class
