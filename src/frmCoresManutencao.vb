''' <summary>
''' Creates or edits one colour pattern in the Cores table: a description plus five colour names for
''' title text, description text, title background, description background and border. On load, the
''' shared flag wc_auxoperacao decides whether the pickers are filled from the row selected in
''' frmCores' grid ("A") or get black/white defaults. The preview panels are set to match the
''' pickers, and each picker's EditValueChanged handler keeps its part of the preview in step
''' afterwards. Saving runs an insert inside a transaction when the flag is "I", and otherwise an
''' update keyed by the selected row's codigo. On success it sets wl_confirma and disposes the form.
''' Each field's KeyPress handler passes the event to Rotinas.muda_enter along with the next
''' control, ending at the save button.
''' </summary>
Public Class frmCoresManutencao

    Private Sub frmCoresManutencao_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Runs on every activation, not only the first, so focus returns to the description box
        ' whenever the form comes back to the front; setting SelectionLength to 0 keeps the loaded
        ' text from being left selected.
        txtCor.Focus()
        txtCor.SelectionLength = 0
    End Sub

    Private Sub frmCoresManutencao_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Any flag value other than "A", including "I", falls to the defaults branch.
        If wc_auxoperacao = "A" Then
            ' The row is found by the grid's current row index, so this assumes the grid and the
            ' DataSet table are in the same order (no sorting or filtering between them).
            With frmCores.dsCores.Tables(0).Rows(frmCores.dbgCores.CurrentRow.Index())
                txtCor.Text = .Item("descricao")
                ' Colours are stored as names and rebuilt with Color.FromName; for example, a
                ' stored "Black" comes back as Color.Black, which is the round trip
                ' cmdSalvar_Click relies on when it writes Color.Name.
                cmbLetratit.Color = Drawing.Color.FromName(.Item("letratit"))
                cmbLetraDes.Color = Drawing.Color.FromName(.Item("letrades"))
                cmbFundoTit.Color = Drawing.Color.FromName(.Item("fundotit"))
                cmbFundoDes.Color = Drawing.Color.FromName(.Item("fundodes"))
                cmbBorda.Color = Drawing.Color.FromName(.Item("borda"))
            End With

            ' The preview panels are set directly here as well as by the EditValueChanged
            ' handlers.
            pnlLinha1.BackColor = cmbBorda.Color
            pnlLinha2.BackColor = cmbBorda.Color
            pnlLinha3.BackColor = cmbBorda.Color

            pnlColuna1.BackColor = cmbBorda.Color
            pnlColuna2.BackColor = cmbBorda.Color

            lblTit.ForeColor = cmbLetratit.Color
            lblDes.ForeColor = cmbLetraDes.Color
            pnlTit.BackColor = cmbFundoTit.Color
            pnlDes.BackColor = cmbFundoDes.Color
        Else
            txtCor.Clear()
            cmbLetratit.Color = Color.Black
            cmbLetraDes.Color = Color.Black
            cmbFundoTit.Color = Color.White
            cmbFundoDes.Color = Color.White
            cmbBorda.Color = Color.Black

            pnlLinha1.BackColor = Color.Black
            pnlLinha2.BackColor = Color.Black
            pnlLinha3.BackColor = Color.Black

            pnlColuna1.BackColor = Color.Black
            pnlColuna2.BackColor = Color.Black

            lblTit.ForeColor = Color.Black
            lblDes.ForeColor = Color.Black
            pnlTit.BackColor = Color.White
            pnlDes.BackColor = Color.White
        End If
    End Sub

    Private Sub cmdSalvar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSalvar.Click
        Dim cmd As OleDb.OleDbCommand = New OleDb.OleDbCommand

        ' Only an exactly empty string is rejected; a description made only of spaces passes.
        If txtCor.Text = "" Then
            mensagem("Nome do padrão de cor deve ser preenchido.")
            Exit Sub
        End If

        ' Only "I" inserts; every other flag value takes the update branch.
        If wc_auxoperacao = "I" Then
            cmd.Connection = VariaveisPublicas.cn

            cmd.CommandText = "insert into Cores " & _
                           "(descricao,letratit,letrades,fundotit,fundodes,borda) " & _
                       " values (@pdescricao,@pletratit,@pletrades,@pfundotit,@pfundodes,@pborda)"

            ' OleDb binds parameters by position, not by name, so the Add order must match the
            ' order of the placeholders in the SQL text.
            cmd.Parameters.Add("pdescricao", OleDb.OleDbType.VarChar)
            cmd.Parameters.Add("pletratit", OleDb.OleDbType.VarChar)
            cmd.Parameters.Add("pletrades", OleDb.OleDbType.VarChar)
            cmd.Parameters.Add("pfundotit", OleDb.OleDbType.VarChar)
            cmd.Parameters.Add("pfundodes", OleDb.OleDbType.VarChar)
            cmd.Parameters.Add("pborda", OleDb.OleDbType.VarChar)

            cmd.Parameters("pdescricao").Value = txtCor.Text
            cmd.Parameters("pletratit").Value = cmbLetratit.Color.Name
            cmd.Parameters("pletrades").Value = cmbLetraDes.Color.Name
            cmd.Parameters("pfundotit").Value = cmbFundoTit.Color.Name
            cmd.Parameters("pfundodes").Value = cmbFundoDes.Color.Name
            cmd.Parameters("pborda").Value = cmbBorda.Color.Name

            ' The connection has to be open before BeginTransaction can be called; the insert is
            ' then enlisted in that transaction through cmd.Transaction.
            cn.Open()
            Dim gravatrans As System.Data.OleDb.OleDbTransaction
            gravatrans = cn.BeginTransaction
            cmd.Transaction = gravatrans

            Try
                cmd.ExecuteNonQuery()
                gravatrans.Commit()
                cn.Close()
                ' wl_confirma is set only after a successful commit; the Catch path leaves it
                ' unchanged and keeps the form open so the user can retry.
                wl_confirma = True
                Me.Dispose()
            Catch ex As Exception
                ' Rolls back the failed insert before closing the connection and showing the error
                ' text from Err.Description.
                gravatrans.Rollback()
                If cn.State = ConnectionState.Open Then cn.Close()
                mensagem_erro(Err.Description)
            End Try
        Else
            cmd.CommandText = "update Cores " & _
                              "set descricao=@pdescricao,letratit=@pletratit,letrades=@pletrades,fundotit=@pfundotit,fundodes=@pfundodes,borda=@pborda" & _
                              " where codigo=@pcodigo"

            cmd.Parameters.Add("pdescricao", OleDb.OleDbType.VarChar)
            cmd.Parameters.Add("pletratit", OleDb.OleDbType.VarChar)
            cmd.Parameters.Add("pletrades", OleDb.OleDbType.VarChar)
            cmd.Parameters.Add("pfundotit", OleDb.OleDbType.VarChar)
            cmd.Parameters.Add("pfundodes", OleDb.OleDbType.VarChar)
            cmd.Parameters.Add("pborda", OleDb.OleDbType.VarChar)
            ' pcodigo is added last because its placeholder is last in the SQL (the WHERE clause),
            ' as positional binding requires.
            cmd.Parameters.Add("pcodigo", OleDb.OleDbType.Integer)

            cmd.Parameters("pdescricao").Value = txtCor.Text
            cmd.Parameters("pletratit").Value = cmbLetratit.Color.Name
            cmd.Parameters("pletrades").Value = cmbLetraDes.Color.Name
            cmd.Parameters("pfundotit").Value = cmbFundoTit.Color.Name
            cmd.Parameters("pfundodes").Value = cmbFundoDes.Color.Name
            cmd.Parameters("pborda").Value = cmbBorda.Color.Name
            ' The key is read from the grid's current row at save time, so the update targets
            ' whichever row is selected in frmCores at that moment.
            cmd.Parameters("pcodigo").Value = frmCores.dsCores.Tables(0).Rows(frmCores.dbgCores.CurrentRow.Index())("codigo")

            cmd.Connection = VariaveisPublicas.cn
            ' Unlike the insert, the update runs without a transaction; a single UPDATE statement
            ' either runs or raises.
            Try
                cn.Open()
                cmd.ExecuteNonQuery()
                cn.Close()
                wl_confirma = True
                Me.Dispose()
            Catch ex As Exception
                If cn.State = ConnectionState.Open Then cn.Close()
                mensagem_erro(Err.Description)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Closes without saving and leaves wl_confirma untouched.
    ''' </summary>
    Private Sub cmdSair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSair.Click
        Me.Dispose()
    End Sub


    Private Sub cmbBorda_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbBorda.EditValueChanged
        ' Every border panel shares the one border colour, so changing the picker recolours all
        ' five panels at once.
        pnlLinha1.BackColor = cmbBorda.Color
        pnlLinha2.BackColor = cmbBorda.Color
        pnlLinha3.BackColor = cmbBorda.Color

        pnlColuna1.BackColor = cmbBorda.Color
        pnlColuna2.BackColor = cmbBorda.Color
    End Sub

    Private Sub cmbLetratit_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbLetratit.EditValueChanged
        lblTit.ForeColor = cmbLetratit.Color
    End Sub

    Private Sub cmbLetraDes_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbLetraDes.EditValueChanged
        lblDes.ForeColor = cmbLetraDes.Color
    End Sub

    Private Sub cmbFundoTit_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbFundoTit.EditValueChanged
        pnlTit.BackColor = cmbFundoTit.Color
    End Sub

    Private Sub cmbFundoDes_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbFundoDes.EditValueChanged
        pnlDes.BackColor = cmbFundoDes.Color
    End Sub

    Private Sub txtCor_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCor.KeyPress
        ' Each field's KeyPress is handed to muda_enter with the next control in the tab chain:
        ' description, title text, description text, title background, description background,
        ' border, save.
        Rotinas.muda_enter(e, cmbLetratit)
    End Sub

    Private Sub cmbLetratit_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbLetratit.KeyPress
        Rotinas.muda_enter(e, cmbLetraDes)
    End Sub

    Private Sub cmbLetrades_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbLetraDes.KeyPress
        Rotinas.muda_enter(e, cmbFundoTit)
    End Sub

    Private Sub cmbfundotit_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbFundoTit.KeyPress
        Rotinas.muda_enter(e, cmbFundoDes)
    End Sub

    Private Sub cmbfundodes_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbFundoDes.KeyPress
        Rotinas.muda_enter(e, cmbBorda)
    End Sub

    Private Sub cmbBorda_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbBorda.KeyPress
        Rotinas.muda_enter(e, cmdSalvar)
    End Sub

    Private Sub cmdAjuda_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAjuda.Click
        ' The form's name is stored in the shared wc_formhelp before frmHelp is shown, so it has
        ' to be set first.
        VariaveisPublicas.wc_formhelp = Me.Name.ToString
        frmHelp.Show()
    End Sub

End Class
