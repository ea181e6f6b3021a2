' Lets the user add or edit one observation text and tie it either to every insurance branch
' (stored as ramoseg 0) or to one branch from the ramos table. wc_auxoperacao picks the mode: "A"
' preloads the row selected in frmObs's grid, "I" inserts, and any other value updates. A
' successful save sets wl_confirma and closes the form, which lets frmObs tell a save from a
' cancel.
Imports System.Data.OleDb

Public Class frmObsManutencao
    ''' <summary>
    ''' Branch rows in the same order as cmbRamo's items, so a combo index is also a row index here.
    ''' </summary>
    Dim dsRamo As New DataSet

    Private Sub frmObsManutencao_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        txtNome.Focus()
        txtNome.SelectionLength = 0
    End Sub

    Private Sub frmObsManutencao_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        carrega_combos()

        If wc_auxoperacao = "A" Then
            Dim rw As DataRow
            ' Reads the row at the grid's current index, so the grid must still point at the row
            ' chosen for editing.
            rw = frmObs.ds.Tables(0).Rows(frmObs.dbg.CurrentRow.Index)

            txtNome.Text = rw.Item("descricao")

            ' A ramoseg of 0 means the observation applies to all branches, so the branch selector
            ' stays hidden.
            If rw.Item("ramoseg") = 0 Then
                optTodos.Checked = True
                cmbRamo.SelectedIndex = 0
                fraRamo.Visible = False
            Else
                optRamo.Checked = True
                cmbRamo.SelectedIndex = posiciona_combo_dataset(dsRamo, "", "codigo", rw.Item("ramoseg"))
                fraRamo.Visible = True
            End If
            rw = Nothing
        Else
            txtNome.Clear()
            optTodos.Checked = True
            fraRamo.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Refills the combo from the ramos table each time. The adapter opens and closes the
    ''' connection itself when it finds it closed.
    ''' </summary>
    Function carrega_combos()
        Dim cmd As New OleDbCommand
        cmd.Connection = cn
        cmd.CommandText = "select codigo,descricao from ramos order by ordem"

        cmbRamo.Items.Clear()
        dsRamo.Clear()

        Dim da As New OleDbDataAdapter(cmd)
        da.Fill(dsRamo)

        cn.Close()

        For i As Integer = 0 To dsRamo.Tables(0).Rows.Count - 1
            cmbRamo.Items.Add(dsRamo.Tables(0).Rows(i).Item("descricao"))
        Next

        cn.Close()
        ' Leaves a valid index selected, because the save code reads the dataset row at
        ' SelectedIndex even when "all branches" is checked.
        cmbRamo.SelectedIndex = 0

        Return True
    End Function

    Private Sub cmdSalvar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSalvar.Click
        Dim cmd As New OleDbCommand

        If txtNome.Text = "" Then
            mensagem("Observação deve ser preenchida.")
            Exit Sub
        End If

        If wc_auxoperacao = "I" Then
            cmd.Connection = cn
            cmd.CommandText = "insert into observacoes (descricao,ramoseg,padraoexibe) " + _
                                "values (@pdescricao,@pramoseg,'N')"

            cmd.Parameters.Add("pdescricao", OleDbType.VarChar)
            cmd.Parameters.Add("pramoseg", OleDbType.Integer)

            cmd.Parameters("pdescricao").Value = txtNome.Text
            ' IIf evaluates both arguments, so the branch row at SelectedIndex is read even when
            ' optTodos is checked.
            cmd.Parameters("pramoseg").Value = IIf(optTodos.Checked, 0, dsRamo.Tables(0).Rows(cmbRamo.SelectedIndex).Item("codigo"))

            Dim cmdR As New OleDbCommand
            Dim cmdO As OleDbCommand

            ' Reads the codobs of the row just inserted. This runs on the same transaction, right
            ' after the insert.
            cmdR.CommandText = "select @@IDENTITY"
            cmdR.Connection = cn

            cmdO = New OleDbCommand
            cmdO.Connection = cn
            ' Gives the new row an ordem equal to its own codobs, which is known only after the
            ' insert.
            cmdO.CommandText = "update observacoes set ordem=@pordem where codobs=@pordem"
            cmdO.Parameters.Add("pordem", OleDbType.Integer)

            cn.Open()

            Dim myTrans As OleDbTransaction
            ' Runs the insert, the identity read and the ordem update as one unit.
            myTrans = cn.BeginTransaction()
            cmd.Transaction = myTrans
            cmdR.Transaction = myTrans
            cmdO.Transaction = myTrans

            Try
                cmd.ExecuteNonQuery()

                ' The identity value is converted to Integer and then used as the key for the
                ' ordem update.
                Dim cod As Integer = cmdR.ExecuteScalar

                cmdO.Parameters("pordem").Value = cod
                cmdO.ExecuteNonQuery()

                myTrans.Commit()
                cn.Close()

                wl_confirma = True
                Dispose()
            Catch ex As Exception
                ' Undoes both the insert and the ordem update, so no row is left with a missing
                ' ordem.
                myTrans.Rollback()
                If cn.State = ConnectionState.Open Then
                    cn.Close()
                End If

                mensagem_erro2(Err.Description, Err.GetException.ToString, Err.Number)
            End Try

        Else
            cmd.CommandText = "update observacoes set descricao=@pdescricao,ramoseg=@pramoseg where codobs=@pcodigo"
            cmd.Parameters.Add("pdescricao", OleDbType.VarChar)
            cmd.Parameters.Add("pramoseg", OleDbType.Integer)
            cmd.Parameters.Add("pcodigo", OleDbType.Integer)

            cmd.Parameters("pdescricao").Value = txtNome.Text
            cmd.Parameters("pramoseg").Value = IIf(optTodos.Checked, 0, dsRamo.Tables(0).Rows(cmbRamo.SelectedIndex).Item("codigo"))
            ' Takes the key from frmObs's current grid row, the same row that filled the fields on
            ' load.
            cmd.Parameters("pcodigo").Value = frmObs.ds.Tables(0).Rows(frmObs.dbg.CurrentRow.Index).Item("codobs")
            cmd.Connection = cn

            Try
                cn.Open()
                cmd.ExecuteNonQuery()
                cn.Close()

                wl_confirma = True
                Dispose()
            Catch ex As Exception
                If cn.State = ConnectionState.Open Then
                    cn.Close()
                End If

                mensagem_erro2(Err.Description, Err.GetException.ToString, Err.Number)
            End Try
        End If
    End Sub

    Private Sub cmdSair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSair.Click
        Dispose()
    End Sub

    Private Sub optTodos_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optTodos.CheckedChanged
        ' Shows the branch selector only when a single branch is chosen.
        fraRamo.Visible = Not optTodos.Checked
    End Sub

    Private Sub cmdAjuda_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAjuda.Click
        ' Tells the help form which form asked for help.
        wc_formhelp = Me.Name.ToString
        frmHelp.Show()
    End Sub
End Class
