' Dialog for adding or renaming an insurer, driven by the shared flag wc_auxoperacao and by the
' row currently selected in the grid of frmSeguradoras. On load, edit mode copies that row's name
' and health flag into the controls and locks the health choice, while any other mode starts blank
' with the "all" option chosen. Saving in insert mode runs in one transaction on the shared
' connection cn and writes the insurer; for the "all" option it also writes its default products
' and clauses. Edit mode only renames the selected insurer. Both paths set wl_confirma and dispose
' the form only after the database work succeeds.
Option Explicit On
Imports System
Imports System.Data.OleDb
Imports System.Drawing.Printing
Public Class frmSeguradorasManutencao

    ''' <summary>
    ''' Puts the cursor in the name box with nothing selected each time the form is activated, not
    ''' only when it is first shown.
    ''' </summary>
    Private Sub frmSeguradorasManutencao_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated

        txtNome.Focus()
        txtNome.SelectionLength = 0

    End Sub

    Private Sub frmSeguradorasManutencao_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim wl_registro As DataRow

        ' Only "A" loads the selected insurer; any other value of wc_auxoperacao gives an empty
        ' form.
        If wc_auxoperacao = "A" Then
            ' The row is found by the grid's current row index, so the grid must show the table's
            ' rows in the same order and must have a current row.
            wl_registro = frmSeguradoras.dsSeguradoras.Tables(0).Rows(frmSeguradoras.dbgSeguradoras.CurrentRow.Index)
            Me.txtNome.Text = wl_registro.Item("descricao")
            ' SAUDE "S" selects optSaude; any other value, including "N", selects optTodos.
            If wl_registro.Item("SAUDE") = "S" Then
                Me.optSaude.Checked = True
            Else
                Me.optTodos.Checked = True
            End If
            ' The health/all choice is locked when editing because the update path writes only
            ' descricao, while the products and clauses created at insert time depend on that
            ' choice.
            Me.fraRamo.Enabled = False
            wl_registro = Nothing
        Else
            Me.txtNome.Clear()
            Me.optTodos.Checked = True
            Me.fraRamo.Enabled = True
        End If

    End Sub

    Private Sub cmdSalvar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSalvar.Click

        Dim rw As New OleDbCommand
        Dim ct As OleDbCommand
        Dim rr As OleDbDataReader
        Dim codseg As Int32
        Dim codclausula As Int32
        Dim codigoI As Integer
        Dim codigoF As Integer

        ' An empty name stops the save before any command is built or the connection opened; a
        ' name made only of spaces passes this check.
        If Me.txtNome.Text = "" Then
            mensagem("Nome da Seguradora deve ser preenchido.")
            Exit Sub
        End If

        ' "I" takes the insert path; any other value of wc_auxoperacao updates the selected
        ' insurer.
        If wc_auxoperacao = "I" Then
            ' *******************     INSERT     *****************
            rw.Connection = cn
            ' New insurers start with situacao 'A', padrao 'N' and metodo 2, and saude comes from
            ' the option buttons.
            rw.CommandText = "insert into seguradoras (descricao,saude,situacao,padrao,metodo) values (@pdescricao,@psaude,'A','N',2)"
            ' OleDb binds parameters by position, so each Add must follow the order of the
            ' placeholders in the SQL text; the same holds for every command below.
            rw.Parameters.Add("pdescricao", OleDbType.VarChar)
            rw.Parameters.Add("psaude", OleDbType.VarChar)
            rw.Parameters("pdescricao").Value = Me.txtNome.Text
            ' optTodos maps to "N" and optSaude to "S", matching the mapping Load uses to show an
            ' existing row.
            rw.Parameters("psaude").Value = IIf(optTodos.Checked = True, "N", "S")
            ' *******************     INSERT - CODIGO     *****************
            Dim cg As New OleDbCommand
            cg.CommandText = "select @@IDENTITY"
            cg.Connection = cn
            Dim ra As New OleDbCommand
            ra.Connection = cn
            ' Gives the new insurer an ordem equal to its own codigo, so an insurer inserted with
            ' codigo 40 ends up with ordem 40.
            ra.CommandText = "update seguradoras set ordem=@pordem where codigo=@pordem"
            ra.Parameters.Add("pordem", OleDbType.Integer)
            ' *******************     SELECT RAMOS     *****************
            Dim rp As New OleDbCommand
            rp.Connection = cn
            ' Reads every ramo, so the new insurer gets one product per ramo.
            rp.CommandText = "select codigo,descricao from ramos"
            ' *******************     INSERT PRODUTO     *****************
            Dim rpr As New OleDbCommand
            rpr.Connection = cn
            rpr.CommandText = "insert into produto (descricao,ramo,seguradora,padrao) values (@pdescricao,@pramo,@pseguradora,'N')"
            rpr.Parameters.Add("pdescricao", OleDbType.VarChar)
            rpr.Parameters.Add("pramo", OleDbType.Integer)
            rpr.Parameters.Add("pseguradora", OleDbType.Integer)
            ' *******************    INSERT CLAUSULAS  *****************
            Dim rp2 As New OleDbCommand
            rp2.CommandText = "insert into detclausula (codclausula,codseguradora,descr) values (@pcodclausula,@pcodseguradora,@pdescr)"
            rp2.Parameters.Add("pcodclausula", OleDbType.Integer)
            rp2.Parameters.Add("pcodseguradora", OleDbType.Integer)
            rp2.Parameters.Add("pdescr", OleDbType.VarChar)
            rp2.Connection = cn
            ' *******************     INSERT - CODIGO CLAUSULAS     *****************
            Dim cg2 As New OleDbCommand
            cg2.Connection = cn
            cg2.CommandText = "select @@IDENTITY"
            Dim ra2 As New OleDbCommand
            ra2.Connection = cn
            ' Each clause row gets the same treatment as the insurer: ordem is set to its own
            ' codigo.
            ra2.CommandText = "update detclausula set ordem=@pordem where codigo=@pcodigo"
            ra2.Parameters.Add("pordem", OleDbType.Integer)
            ra2.Parameters.Add("pcodigo", OleDbType.Integer)
            ' *******************************************************
            cn.Open()
            ' Every command is enlisted in the transaction because OleDb will not execute a
            ' command on a connection with a pending transaction unless the command carries that
            ' transaction.
            Dim objtrans As OleDbTransaction = cn.BeginTransaction()
            rw.Transaction = objtrans
            cg.Transaction = objtrans
            ra.Transaction = objtrans
            rp.Transaction = objtrans
            rpr.Transaction = objtrans
            rp2.Transaction = objtrans
            cg2.Transaction = objtrans
            ra2.Transaction = objtrans
            Try
                rw.ExecuteNonQuery()
                ' Takes the codigo generated by the insert just above as the new insurer's code. It
                ' runs inside the same transaction.
                codseg = cg.ExecuteScalar
                ra.Parameters("pordem").Value = codseg
                ra.ExecuteNonQuery()
                ' Only the "all" option seeds products and clauses; a health insurer gets just its
                ' seguradoras row and its ordem.
                If Me.optTodos.Checked = True Then
                    rr = rp.ExecuteReader
                    Do While rr.Read
                        ' Each product is named after its ramo, so a ramo row with codigo 3 yields
                        ' a produto with that ramo's descricao, ramo 3, the new insurer's codseg
                        ' and padrao 'N'.
                        rpr.Parameters("pdescricao").Value = rr.GetString(1)
                        rpr.Parameters("pramo").Value = rr.GetInt32(0)
                        rpr.Parameters("pseguradora").Value = codseg
                        rpr.ExecuteNonQuery()
                    Loop
                    ' The ramo reader is closed once all rows are read and before the clause
                    ' inserts run on the same connection.
                    rr.Close()
                    ' *******************    CLAUSULAS  *********************
                    '******** AUTOMOVEL
                    rp2.Parameters("pcodclausula").Value = 1
                    ' Each clause follows the same three steps: insert the detclausula row, read
                    ' its new codigo, then set its ordem to that codigo. In all, 13 rows are
                    ' written: three for codclausula 6 and two each for 1, 12, 14, 16 and 21.
                    rp2.Parameters("pcodseguradora").Value = codseg
                    rp2.Parameters("pdescr").Value = "BÁSICA"
                    rp2.ExecuteNonQuery()
                    ' @@IDENTITY on this connection returns the codigo of the detclausula row just
                    ' inserted; if that was 57, both parameters below become 57 and the row's
                    ' ordem is 57.
                    codclausula = cg2.ExecuteScalar
                    ra2.Parameters("pordem").Value = codclausula
                    ra2.Parameters("pcodigo").Value = codclausula
                    ra2.ExecuteNonQuery()

                    rp2.Parameters("pcodclausula").Value = 1
                    rp2.Parameters("pcodseguradora").Value = codseg
                    rp2.Parameters("pdescr").Value = "COMPLETA"
                    rp2.ExecuteNonQuery()
                    codclausula = cg2.ExecuteScalar
                    ra2.Parameters("pordem").Value = codclausula
                    ra2.Parameters("pcodigo").Value = codclausula
                    ra2.ExecuteNonQuery()
                    '******** RESIDENCIAL
                    rp2.Parameters("pcodclausula").Value = 6
                    rp2.Parameters("pcodseguradora").Value = codseg
                    rp2.Parameters("pdescr").Value = "7 DIAS"
                    rp2.ExecuteNonQuery()
                    codclausula = cg2.ExecuteScalar
                    ra2.Parameters("pordem").Value = codclausula
                    ra2.Parameters("pcodigo").Value = codclausula
                    ra2.ExecuteNonQuery()
                    rp2.Parameters("pcodclausula").Value = 6
                    rp2.Parameters("pcodseguradora").Value = codseg
                    rp2.Parameters("pdescr").Value = "15 DIAS"
                    rp2.ExecuteNonQuery()
                    codclausula = cg2.ExecuteScalar
                    ra2.Parameters("pordem").Value = codclausula
                    ra2.Parameters("pcodigo").Value = codclausula
                    ra2.ExecuteNonQuery()
                    rp2.Parameters("pcodclausula").Value = 6
                    rp2.Parameters("pcodseguradora").Value = codseg
                    rp2.Parameters("pdescr").Value = "30 DIAS"
                    rp2.ExecuteNonQuery()
                    codclausula = cg2.ExecuteScalar
                    ra2.Parameters("pordem").Value = codclausula
                    ra2.Parameters("pcodigo").Value = codclausula
                    ra2.ExecuteNonQuery()

                    '******** VIAGEM
                    rp2.Parameters("pcodclausula").Value = 12
                    rp2.Parameters("pcodseguradora").Value = codseg
                    rp2.Parameters("pdescr").Value = "BÁSICA"
                    rp2.ExecuteNonQuery()
                    codclausula = cg2.ExecuteScalar
                    ra2.Parameters("pordem").Value = codclausula
                    ra2.Parameters("pcodigo").Value = codclausula
                    ra2.ExecuteNonQuery()
                    rp2.Parameters("pcodclausula").Value = 12
                    rp2.Parameters("pcodseguradora").Value = codseg
                    rp2.Parameters("pdescr").Value = "COMPLETA"
                    rp2.ExecuteNonQuery()
                    codclausula = cg2.ExecuteScalar
                    ra2.Parameters("pordem").Value = codclausula
                    ra2.Parameters("pcodigo").Value = codclausula
                    ra2.ExecuteNonQuery()
                    '******** VIAGEM INTERNACIONAL
                    rp2.Parameters("pcodclausula").Value = 14
                    rp2.Parameters("pcodseguradora").Value = codseg
                    rp2.Parameters("pdescr").Value = "BÁSICA"
                    rp2.ExecuteNonQuery()
                    codclausula = cg2.ExecuteScalar
                    ra2.Parameters("pordem").Value = codclausula
                    ra2.Parameters("pcodigo").Value = codclausula
                    ra2.ExecuteNonQuery()
                    rp2.Parameters("pcodclausula").Value = 14
                    rp2.Parameters("pcodseguradora").Value = codseg
                    rp2.Parameters("pdescr").Value = "COMPLETA"
                    rp2.ExecuteNonQuery()
                    codclausula = cg2.ExecuteScalar
                    ra2.Parameters("pordem").Value = codclausula
                    ra2.Parameters("pcodigo").Value = codclausula
                    ra2.ExecuteNonQuery()
                    '******** VIDA
                    rp2.Parameters("pcodclausula").Value = 16
                    rp2.Parameters("pcodseguradora").Value = codseg
                    rp2.Parameters("pdescr").Value = "BÁSICA"
                    rp2.ExecuteNonQuery()
                    codclausula = cg2.ExecuteScalar
                    ra2.Parameters("pordem").Value = codclausula
                    ra2.Parameters("pcodigo").Value = codclausula
                    ra2.ExecuteNonQuery()
                    rp2.Parameters("pcodclausula").Value = 16
                    rp2.Parameters("pcodseguradora").Value = codseg
                    rp2.Parameters("pdescr").Value = "COMPLETA"
                    rp2.ExecuteNonQuery()
                    codclausula = cg2.ExecuteScalar
                    ra2.Parameters("pordem").Value = codclausula
                    ra2.Parameters("pcodigo").Value = codclausula
                    ra2.ExecuteNonQuery()
                    '******** TRANSPORTE
                    rp2.Parameters("pcodclausula").Value = 21
                    rp2.Parameters("pcodseguradora").Value = codseg
                    rp2.Parameters("pdescr").Value = "BÁSICA"
                    rp2.ExecuteNonQuery()
                    codclausula = cg2.ExecuteScalar
                    ra2.Parameters("pordem").Value = codclausula
                    ra2.Parameters("pcodigo").Value = codclausula
                    ra2.ExecuteNonQuery()
                    rp2.Parameters("pcodclausula").Value = 21
                    rp2.Parameters("pcodseguradora").Value = codseg
                    rp2.Parameters("pdescr").Value = "COMPLETA"
                    rp2.ExecuteNonQuery()
                    codclausula = cg2.ExecuteScalar
                    ra2.Parameters("pordem").Value = codclausula
                    ra2.Parameters("pcodigo").Value = codclausula
                    ra2.ExecuteNonQuery()

                End If

                ' The commit happens only after every insert has succeeded, so a failure anywhere
                ' above leaves no insurer, product or clause behind.
                objtrans.Commit()
                cn.Close()
                ' wl_confirma is set to True only here and in the update path, after the database
                ' work has finished.
                wl_confirma = True
                Me.Dispose()

            Catch ex As Exception
                ' On any failure, the transaction is rolled back, the connection is closed if
                ' still open, and the error is shown. The form stays open so the user can change
                ' the name and try again.
                objtrans.Rollback()
                If cn.State = ConnectionState.Open Then
                    cn.Close()
                End If
                mensagem_erro2(Err.Description, Err.GetException.ToString, Err.Number)
            End Try
            ' *******************     INSERT     *****************

        Else
            ' *******************     UPDATE     *****************
            rw.CommandText = "update seguradoras set descricao=@pdescricao where codigo=@pcodigo"
            ' Editing changes only descricao; saude and the products and clauses seeded at insert
            ' time stay as they were created.
            rw.Parameters.Add("pdescricao", OleDbType.VarChar)
            rw.Parameters.Add("pcodigo", OleDbType.Integer)
            rw.Parameters("pdescricao").Value = Me.txtNome.Text
            ' The codigo comes from the same grid row Load used, so the selection in
            ' frmSeguradoras must stay on that insurer while this form is open.
            rw.Parameters("pcodigo").Value = frmSeguradoras.dsSeguradoras.Tables(0).Rows(frmSeguradoras.dbgSeguradoras.CurrentRow.Index).Item("codigo")
            rw.Connection = cn
            ' A single statement runs here, so no transaction is used; the connection is opened
            ' just for it and closed on both success and failure.
            Try
                cn.Open()
                rw.ExecuteNonQuery()
                cn.Close()
                wl_confirma = True
                Me.Dispose()

            Catch ex As Exception
                If cn.State = ConnectionState.Open Then
                    cn.Close()
                End If
                mensagem_erro2(Err.Description, Err.GetException.ToString, Err.Number)
            End Try
            ' *******************     UPDATE     *****************

        End If

    End Sub

    Private Sub txtNome_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtNome.KeyPress

        ' Each keystroke in the name box is passed to muda_enter together with the save button.
        muda_enter(e, cmdSalvar)

    End Sub

    Private Sub cmdSair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSair.Click

        ' Closes without touching wl_confirma, so cancelling leaves that flag at whatever value it
        ' already had.
        Me.Dispose()

    End Sub

    Private Sub cmdAjuda_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAjuda.Click

        ' wc_formhelp receives this form's name before frmHelp is shown, so the value is already
        ' in place when the help form appears.
        wc_formhelp = Me.Name.ToString
        frmHelp.Show()

    End Sub
End Class
