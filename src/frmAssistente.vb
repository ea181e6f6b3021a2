' Lets the user set up a product's payment-method interest rates and save them to the database. On
' load the grid is filled with payment methods and stays disabled until a cash price is entered
' and Avançar is pressed; after that the cash and policy-cost fields are locked. Each time an
' instalment price is typed, calcula_juros works out two interest percentages for that row from
' the cash price, the policy cost and the line's IOF rate. Saving writes the policy cost and
' replaces the product's prod_juros rows inside one transaction. All steps share the shared
' connection cn and the grid rows, which line up by index with the rows of ds.
Imports System.Data.OleDb

Public Class frmAssistente
    ''' <summary>
    ''' Holds the payment methods read by carrega_grid; grid row i always matches
    ''' ds.Tables(0).Rows(i), which is how cmdSalvar_Click gets each method's codigo.
    ''' </summary>
    Dim ds As New DataSet
    Dim dsCobertura As New DataSet

    ''' <summary>
    ''' Runs on every activation, not only the first, so returning to the form puts focus back on
    ''' the policy-cost field.
    ''' </summary>
    Private Sub frmAssistente_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        calCA.Focus()
    End Sub

    Private Sub frmAssistente_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblProduto.Text = VariaveisPublicas.stRamo.DESCRICAO & " - " & VariaveisPublicas.stSeguradora.DESCRICAO & " - " & VariaveisPublicas.stProduto.DESCRICAO
        calCA.Value = 0
        calAvista.Value = 0

        carrega_grid()
        Rotinas.trava_grid(dbg)
        dbg.SelectionMode = DataGridViewSelectionMode.CellSelect
        ' Only PRECO and ATIVA stay editable here, so the computed interest cannot be typed over
        ' by hand.
        dbg.Columns.Item("DESCRICAO").ReadOnly = True
        dbg.Columns.Item("JUROS").ReadOnly = True

        calCA.Enabled = True
        calAvista.Enabled = True

    End Sub
    ''' <summary>
    ''' Adds one grid row per payment method in database order, with every method ticked active, and
    ''' always returns True. The grid is left disabled so prices cannot be entered before
    ''' cmdAvancar_Click checks the cash value.
    ''' </summary>
    Function carrega_grid()
        Dim cm1 As New OleDbCommand
        Dim da As OleDbDataAdapter

        'Carrega as formas de pagamento
        cm1.CommandText = "select codigo,descricao,qtd from formapag where pessoas<>'S' order by ordem"
        cm1.Connection = cn
        ds.Clear()
        dsCobertura.Clear()
        da = New OleDbDataAdapter(cm1)
        ' The connection is opened and closed explicitly around Fill, so cn must be closed when
        ' this runs.
        cn.Open()
        da.Fill(ds)
        dbg.Rows.Clear()
        For i As Integer = 0 To ds.Tables(0).Rows.Count - 1

            dbg.Rows.Add()

            With ds.Tables(0).Rows(i)

                dbg("DESCRICAO", i).Value = .Item("descricao")
                dbg("QTD", i).Value = .Item("qtd")
                dbg("ATIVA", i).Value = True

            End With

        Next



        cn.Close()
        dbg.Refresh()
        dbg.Enabled = False
        Return True
    End Function

    Private Sub cmdVoltar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdVoltar.Click
        If MsgBox("Pode sair sem salvar ?", vbYesNo, "Sair") = MsgBoxResult.Yes Then
            Me.Dispose()
        End If
    End Sub

    Private Sub cmdSalvar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSalvar.Click
        Dim cm1, cm2, cm3 As OleDbCommand
        Dim t1 As OleDbTransaction
        Dim wl_existe As String
        Dim wf_juros, wf_juros2 As Single

        ' A disabled grid means Avançar was never pressed, so there are no prices to save yet.
        If dbg.Enabled = False Then Exit Sub

        If calCA.Value > 1000 Then
            Call Rotinas.mensagem("Valor do Custo de Apólice inválido.")
            calCA.Focus()
            Exit Sub
        End If

        ' Each ticked method needs a price; unticked rows may stay at zero.
        For i As Integer = 0 To dbg.Rows.Count - 1
            If valor(dbg("PRECO", i).Value) = 0 And dbg("ATIVA", i).Value = True Then
                Call Rotinas.mensagem("Informe o valor do orçamento para a forma de pagamento " & Trim(dbg("DESCRICAO", i).Value & "."))
                Exit Sub
            End If
        Next

        If MsgBox("Pode salvar configurações ?", vbYesNo, "Salvar") = MsgBoxResult.No Then
            Exit Sub
        End If

        cm2 = New OleDbCommand
        cm2.Connection = cn
        cm2.CommandText = "update produto set valorca=@pvalorca where codigo=@pcodigo"
        ' OleDb binds parameters by position, so the order of the Add calls must match the order
        ' of the placeholders in CommandText.
        cm2.Parameters.Add("pvalorca", OleDbType.VarChar)
        cm2.Parameters.Add("pcodigo", OleDbType.Integer)
        cm2.Parameters("pvalorca").Value = calCA.Value
        cm2.Parameters("pcodigo").Value = VariaveisPublicas.stProduto.CODIGO

        cm1 = New OleDbCommand
        cm1.Connection = cn
        ' Every existing row for the product is deleted first, so the inserts below replace the
        ' whole configuration rather than adding duplicates.
        cm1.CommandText = "delete from prod_juros where produto=@pproduto"
        cm1.Parameters.Add("pproduto", OleDbType.Integer)
        cm1.Parameters("pproduto").Value = VariaveisPublicas.stProduto.CODIGO

        cm3 = New OleDbCommand
        cm3.Connection = cn
        cm3.CommandText = "insert into prod_juros (seguradora,ramo,produto,codformapag,juros,juros2,existe) values (@pseguradora,@pramo,@pproduto,@pcodformapag,@pjuros,@pjuros2,@pexiste)"
        cm3.Parameters.Add("pseguradora", OleDbType.Integer)
        cm3.Parameters.Add("pramo", OleDbType.Integer)
        cm3.Parameters.Add("pproduto", OleDbType.Integer)
        cm3.Parameters.Add("pcodformapag", OleDbType.Integer)
        cm3.Parameters.Add("pjuros", OleDbType.VarChar)
        cm3.Parameters.Add("pjuros2", OleDbType.VarChar)
        cm3.Parameters.Add("pexiste", OleDbType.VarChar)
        cm3.Parameters("pseguradora").Value = VariaveisPublicas.stSeguradora.CODIGO
        cm3.Parameters("pramo").Value = VariaveisPublicas.stRamo.CODIGO
        cm3.Parameters("pproduto").Value = VariaveisPublicas.stProduto.CODIGO

        cn.Open()
        ' The update, delete and inserts share one transaction, so a failure in any insert also
        ' undoes the delete and the policy-cost update.
        t1 = cn.BeginTransaction

        cm2.Transaction = t1
        cm1.Transaction = t1
        cm3.Transaction = t1

        Try
            cm2.ExecuteNonQuery()
            cm1.ExecuteNonQuery()

            For i As Integer = 0 To ds.Tables(0).Rows.Count - 1

                'se forma de pagamento estiver marcada
                If dbg("ATIVA", i).Value = True Then

                    ' A ticked row whose JUROS is zero gets marker "X" and no row is inserted; a
                    ' ticked row with interest gets "S" with both rates; an unticked row gets "N"
                    ' with zero rates.
                    If valor(dbg("JUROS", i).Value) <> 0 Then
                        wl_existe = "S"
                        wf_juros = valor(dbg("JUROS1", i).Value)
                        wf_juros2 = valor(dbg("JUROS2", i).Value)
                    Else
                        wl_existe = "X"
                    End If

                    'se forma de pagamento não estiver marcada

                Else
                    wl_existe = "N"
                    wf_juros = 0
                    wf_juros2 = 0
                End If


                If wl_existe <> "X" Then

                    cm3.Parameters("pjuros").Value = wf_juros
                    cm3.Parameters("pjuros2").Value = wf_juros2
                    cm3.Parameters("pexiste").Value = wl_existe
                    cm3.Parameters("pcodformapag").Value = ds.Tables(0).Rows(i).Item("codigo")
                    cm3.ExecuteNonQuery()

                End If

            Next

            t1.Commit()
            cn.Close()
            ' Set only after the commit succeeds, so a rollback leaves it unchanged.
            VariaveisPublicas.wl_confirma = True

            Call Rotinas.mensagem("Parametrização efetuada com sucesso!")
            Me.Dispose()

        Catch ex As Exception

            t1.Rollback()

            If cn.State = ConnectionState.Open Then
                cn.Close()
            End If
            Call Rotinas.mensagem_erro2(Err.Description, Err.GetException.ToString, Err.Number)
        End Try


    End Sub

    ''' <summary>
    ''' Reads the grid's current row, so it must be called while the edited row is current, as
    ''' dbg_CellEndEdit does. Both rates are measured against the cash value with IOF taken out; the
    ''' first also subtracts the policy cost from both sides. Results that are negative or round to
    ''' 0.00 are stored as 0. The seguradora's METODO chooses which rate is returned: 1 gives
    ''' JUROS1, any other value gives JUROS2.
    ''' </summary>
    Function calcula_juros() As Single
        Dim wf_preco, wf_aplicado As Single
        Dim wf_pp, wf_oriofpo, wf_jurosorc As Single
        Dim wf_projuros2 As Single
        Dim wf_juros, wf_juros2 As Single

        ' Example: PORIOF 10 gives 1.1; with policy cost 10 and cash value 110, wf_jurosorc =
        ' 110/1.1 - 10 = 90 and wf_projuros2 = 100.
        wf_oriofpo = 1 + (valor(VariaveisPublicas.stRamo.PORIOF) / 100)
        wf_aplicado = calCA.Value

        'Valor a vista (total / iof - ca)
        wf_jurosorc = (calAvista.Value / wf_oriofpo) - wf_aplicado
        wf_projuros2 = calAvista.Value / wf_oriofpo

        wf_preco = valor(dbg("PRECO", dbg.CurrentRow.Index).Value)
        wf_pp = valor(dbg("QTD", dbg.CurrentRow.Index).Value)

        'valor a prazo - base a vista (total / iof - ca) / (total a vista / iof - ca)
        wf_juros = ((((wf_preco * wf_pp) / wf_oriofpo - wf_aplicado) / wf_jurosorc) - 1) * 100

        If Math.Abs(Math.Round(wf_juros, 2)) <> 0 Then
            If wf_juros > 0 Then
                dbg("JUROS1", dbg.CurrentRow.Index).Value = wf_juros
            Else
                wf_juros = 0
                dbg("JUROS1", dbg.CurrentRow.Index).Value = 0
            End If
        Else
            wf_juros = 0
            dbg("JUROS1", dbg.CurrentRow.Index).Value = 0
        End If

        'Juros sobre o valor a vista sem iof
        wf_juros2 = (((wf_preco * wf_pp) / wf_oriofpo - wf_projuros2) / wf_projuros2) * 100
        If Math.Abs(Math.Round(wf_juros2, 2)) <> 0 Then
            If wf_juros2 > 0 Then
                dbg("JUROS2", dbg.CurrentRow.Index).Value = wf_juros2
            Else
                wf_juros2 = 0
                dbg("JUROS2", dbg.CurrentRow.Index).Value = 0
            End If
        Else
            wf_juros2 = 0
            dbg("JUROS2", dbg.CurrentRow.Index).Value = 0
        End If

        If VariaveisPublicas.stSeguradora.METODO = 1 Then
            Return wf_juros
        Else
            Return wf_juros2
        End If

    End Function

    Private Sub dbg_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dbg.CellClick
        ' The interest for column 2 is computed from calAvista, so editing it is cancelled and the
        ' user is sent back to enter the cash value first.
        If e.ColumnIndex = 2 Then

            If calAvista.Value = 0 Then
                dbg.CancelEdit()
                calAvista.Focus()
                Rotinas.mensagem("Informe o valor a vista antes de lançar os valores parcelados.")
                dbg.Select()
                Exit Sub
            End If
        End If
    End Sub

    Private Sub dbg_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dbg.CellEndEdit
        Dim wf_preco As Single
        If e.ColumnIndex = 2 Then
            ' numero_grid receives 999999999 as the upper bound for the typed value.
            wf_preco = numero_grid(dbg.Item(e.ColumnIndex, e.RowIndex).Value, 999999999)

            If wf_preco <> 0 Then
                ' The price is written back already formatted, and the rate returned by
                ' calcula_juros goes into column 3 with five decimal places; JUROS1 and JUROS2
                ' were already set inside that call.
                dbg.Item(2, e.RowIndex).Value = Format(wf_preco, "###,###,##0.00")
                dbg.Item(3, e.RowIndex).Value = Format(calcula_juros(), "##0.00000")
            Else
                ' A zero or unparsable price resets both the price and the interest to zero
                ' instead of running the calculation.
                dbg.Item(2, e.RowIndex).Value = Format(0, "###,###,##0.00")
                dbg.Item(3, e.RowIndex).Value = Format(0, "##0.00000")
            End If
        End If
    End Sub


    Private Sub calCA_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles calCA.KeyPress
        e.Handled = Rotinas.teclas_campo_numerico(e)
        ' Enter moves focus from the policy cost to the cash value, in the order the form needs
        ' them filled.
        Call Rotinas.muda_enter(e, Me.calAvista)
    End Sub

    Private Sub calAvista_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles calAvista.KeyPress
        e.Handled = Rotinas.teclas_campo_numerico(e)
        Call Rotinas.muda_enter(e, Me.cmdAvancar)
    End Sub

    Private Sub cmdAvancar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAvancar.Click
        If calAvista.Value = 0 Then
            Call Rotinas.mensagem("Informe o valor a vista.")
            calAvista.Focus()
            Exit Sub
        End If
        ' From here on calCA and calAvista cannot change, so the interest already computed in the
        ' grid stays consistent with them.
        dbg.Enabled = True
        Me.calCA.Enabled = False
        Me.calAvista.Enabled = False
        ' Starts editing at column 2 of the first row, which assumes the grid has at least one
        ' payment method.
        dbg.CurrentCell = dbg(2, 0)
        dbg.Focus()
    End Sub

    Private Sub cmdAjuda_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAjuda.Click
        ' The help form is given this form's name through the shared wc_formhelp variable before
        ' it is shown.
        wc_formhelp = Me.Name.ToString      ' nome do form
        frmHelp.Show()
    End Sub
End Class
