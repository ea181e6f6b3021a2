''' <summary>
''' Creates or edits one row of the coberturas table from a small form. On load, the shared flag
''' wc_auxoperacao picks the mode: "A" fills the fields from the row selected in frmCoberturas'
''' grid, and any other value blanks them. On save, "I" inserts the row, reads its new identity and
''' sets ordem from it inside one transaction, and any other value updates the selected row by its
''' codigo. A successful save sets wl_confirma to True and disposes the form, while Sair disposes it
''' without setting the flag.
''' </summary>
Public Class frmCoberturasManutencao

    ''' <summary>
    ''' Each time the form is activated, the cursor goes to the name field with no text selected.
    ''' </summary>
    Private Sub frmCoberturasManutencao_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        txtNome.Focus()
        txtNome.SelectionLength = 0
    End Sub

    Private Sub frmCoberturasManutencao_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        If wc_auxoperacao = "A" Then
            ' The grid's current row index is used directly on ds.Tables(0), so the table rows
            ' must be in the same order as the grid rows.
            With frmCoberturas.ds.Tables(0).Rows(frmCoberturas.dbg.CurrentRow.Index)
                txtNome.Text = .Item("descricao")
                ' Situacao "C" maps to the alpha option and any other value maps to numeric, which
                ' matches the mapping used when saving.
                If .Item("SITUACAO") = "C" Then
                    optAlfa.Checked = True
                Else
                    optNumerico.Checked = True
                End If
                txtVlpadrao.Text = .Item("padrao")
            End With
        Else
            ' Any mode other than "A" starts from an empty form with the alpha option checked.
            txtNome.Clear()
            optAlfa.Checked = True
            txtVlpadrao.Clear()
        End If

    End Sub

    Private Sub cmdSalvar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSalvar.Click
        Dim comm As New OleDb.OleDbCommand, comm1 As OleDb.OleDbCommand, comm2 As OleDb.OleDbCommand
        ' Only the name is required, so an empty default value is saved as an empty string.
        If txtNome.Text = "" Then
            mensagem("Descrição da Cobertura deve ser preenchido.") : Exit Sub
        End If
        If wc_auxoperacao = "I" Then
            comm.Connection = cn
            comm.CommandText = "insert into coberturas (ramo,descricao,situacao,padrao,padraoexibe) values (@pramo,@pdescricao,@psituacao,@ppadrao,'N')"
            comm.Parameters.Add("pramo", OleDb.OleDbType.Integer)
            comm.Parameters.Add("pdescricao", OleDb.OleDbType.VarChar)
            comm.Parameters.Add("psituacao", OleDb.OleDbType.VarChar)
            comm.Parameters.Add("ppadrao", OleDb.OleDbType.VarChar)
            comm.Parameters("pramo").Value = stRamo.CODIGO
            comm.Parameters("pdescricao").Value = txtNome.Text
            comm.Parameters("psituacao").Value = IIf(optAlfa.Checked, "C", "N")
            comm.Parameters("ppadrao").Value = txtVlpadrao.Text
            comm1 = New OleDb.OleDbCommand
            ' Runs inside the same transaction right after the insert and reads the codigo of the
            ' row just added.
            comm1.CommandText = "select @@IDENTITY"
            comm1.Connection = cn
            comm2 = New OleDb.OleDbCommand
            comm2.Connection = cn
            ' The new row gets an ordem equal to its own key, so codigo 57 is stored with ordem
            ' 57.
            comm2.CommandText = "update coberturas set ordem=@pordem where codigo=@pordem"
            comm2.Parameters.Add("pordem", OleDb.OleDbType.Integer)
            Dim tran As OleDb.OleDbTransaction
            Dim vcodigo As Integer
            ' All three commands share one transaction, so if the identity read or the ordem
            ' update fails, the insert is rolled back too.
            cn.Open() : tran = cn.BeginTransaction
            comm.Transaction = tran : comm1.Transaction = tran : comm2.Transaction = tran
            Try
                comm.ExecuteNonQuery()
                vcodigo = comm1.ExecuteScalar
                comm2.Parameters("pordem").Value = vcodigo
                comm2.ExecuteNonQuery()
                tran.Commit()
                cn.Close()
                wl_confirma = True
                Me.Dispose()
            Catch ex As Exception
                tran.Rollback()
                If cn.State = ConnectionState.Open Then cn.Close()
                ' The form stays open after an error, so the user can correct the input and save
                ' again.
                Call mensagem_erro2(Err.Description, Err.GetException.ToString, Err.Number)
            End Try
        Else
            comm.CommandText = "update coberturas set descricao=@pdescricao,situacao=@psituacao,padrao=@ppadrao where codigo=@pcodigo"
            comm.Parameters.Add("pdescricao", OleDb.OleDbType.VarChar)
            comm.Parameters.Add("psituacao", OleDb.OleDbType.VarChar)
            comm.Parameters.Add("ppadrao", OleDb.OleDbType.VarChar)
            comm.Parameters.Add("pcodigo", OleDb.OleDbType.Integer)
            With comm.Parameters
                .Item("pdescricao").Value = txtNome.Text
                .Item("psituacao").Value = IIf(optAlfa.Checked, "C", "N")
                .Item("ppadrao").Value = txtVlpadrao.Text
                ' The key is taken from the grid's current row, which is the same row Load read in
                ' "A" mode.
                .Item("pcodigo").Value = frmCoberturas.ds.Tables(0).Rows(frmCoberturas.dbg.CurrentRow.Index).Item("codigo")
            End With
            comm.Connection = cn
            Try
                cn.Open()
                comm.ExecuteNonQuery()
                cn.Close()
                wl_confirma = True
                Me.Dispose()
            Catch ex As Exception
                If cn.State = ConnectionState.Open Then cn.Close()
                Call mensagem_erro2(Err.Description, Err.GetException.ToString, Err.Number)
            End Try
        End If
    End Sub

    Private Sub txtVlpadrao_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtVlpadrao.KeyPress
        ' Enter is passed to muda_enter along with the save button, and digit filtering applies
        ' only while the numeric option is checked.
        muda_enter(e, cmdSalvar)
        If optNumerico.Checked Then
            e.Handled = so_numeros(e, txtVlpadrao)
        End If
    End Sub

    Private Sub cmdSair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSair.Click
        Me.Dispose()
    End Sub

    Private Sub optNumerico_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optNumerico.CheckedChanged
        If optNumerico.Checked Then
            Dim aux_char, aux_var As String
            aux_var = ""
            ' Switching to numeric keeps only the digits of the current default, so "R$ 1.500"
            ' becomes "1500".
            For i As Byte = 1 To Len(txtVlpadrao.Text)
                aux_char = Mid$(txtVlpadrao.Text, i, 1)
                If InStr("0123456789", aux_char) Then
                    aux_var = aux_var + aux_char
                End If
            Next
            txtVlpadrao.Text = aux_var
        End If
    End Sub

    Private Sub cmdAjuda_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdAjuda.Click
        ' The form's name is stored in wc_formhelp before the help form is shown.
        wc_formhelp = Me.Name.ToString
        frmHelp.Show()
    End Sub

End Class
