' Adds or edits one detail description for a coverage at one insurer. The shared flag
' wc_auxoperacao picks the mode: "A" edits the selected detail row, and "I" inserts a new one. The
' coverage, insurer and detail rows are read from the current grid rows of frmCoberturas and
' frmDetalharCobertura. Saving runs its commands in one transaction on the shared connection cn.
' On success it sets wl_confirma and closes the form.
Imports System.Data.OleDb

Public Class frmDetalheCoberturasManutencao

    Private Sub frmDetalheCoberturasManutencao_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated

        ' This runs on each activation, so focus returns to the name box with no text selected.
        txtNome.Focus()
        txtNome.SelectionLength = 0

    End Sub

    Private Sub frmDetalheCoberturasManutencao_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        If wc_auxoperacao = "A" Then
            Dim dr As DataRow

            ' The grid's current row index is used as the DataTable row index, so grid and table
            ' rows must be in the same order.
            dr = frmDetalharCobertura.ds.Tables("detalhe").Rows(frmDetalharCobertura.dbg.CurrentRow.Index)
            txtNome.Text = dr("descr")
        Else
            txtNome.Clear()
        End If

    End Sub

    Private Sub cmdSalvar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSalvar.Click

        Dim cm_inc As New OleDbCommand
        Dim wl_novoid As Integer
        Dim dr As DataRow
        Dim q_atu01, q_atu02, q_ult As OleDbCommand
        Dim tr As OleDbTransaction

        ' Empty input stops here, before any command is built or the connection is opened.
        If txtNome.Text = "" Then
            mensagem("Valor padrão deve ser preenchido.")
            Exit Sub
        End If

        cm_inc.Connection = cn
        cm_inc.CommandText = "insert into detcobertura (codcobertura,codseguradora,descr) values (@pcodcobertura,@pcodseguradora,@pdescr)"
        cm_inc.Parameters.Add("pcodcobertura", OleDbType.Integer)
        cm_inc.Parameters.Add("pcodseguradora", OleDbType.Integer)
        cm_inc.Parameters.Add("pdescr", OleDbType.VarChar)

        ' The coverage code comes from frmCoberturas and the insurer code from
        ' frmDetalharCobertura's insurer grid.
        dr = frmCoberturas.ds.Tables(0).Rows(frmCoberturas.dbg.CurrentRow.Index)
        cm_inc.Parameters("pcodcobertura").Value = dr("codigo")
        dr = frmDetalharCobertura.ds.Tables("seguradoras").Rows(frmDetalharCobertura.dbgSeguradoras.CurrentRow.Index)
        cm_inc.Parameters("pcodseguradora").Value = dr("codigo")
        cm_inc.Parameters("pdescr").Value = txtNome.Text

        ' pega novo id para nova linha
        q_ult = New OleDbCommand
        ' @@IDENTITY gives the last identity made on this connection, so it must run right after
        ' the insert, on the same connection and transaction.
        q_ult.CommandText = "select @@IDENTITY"
        q_ult.Connection = cn

        ' atualiza ordem = codigo para o novo id
        q_atu01 = New OleDbCommand
        ' The new row's ordem starts equal to its codigo; for example, a new codigo of 57 gets
        ' ordem 57.
        q_atu01.CommandText = "update detcobertura set ordem=@pcodigo where codigo=@pcodigo"
        q_atu01.Parameters.Add("pcodigo", OleDbType.Integer)
        q_atu01.Connection = cn

        ' update para alteração de um registro existente
        q_atu02 = New OleDbCommand
        q_atu02.Connection = cn
        q_atu02.CommandText = "update detcobertura set descr=@pdescr where codigo=@pcodigo"
        q_atu02.Parameters.Add("pdescr", OleDbType.VarChar)
        q_atu02.Parameters.Add("pcodigo", OleDbType.Integer)
        q_atu02.Parameters("pdescr").Value = txtNome.Text

        If wc_auxoperacao = "A" Then
            dr = frmDetalharCobertura.ds.Tables("detalhe").Rows(frmDetalharCobertura.dbg.CurrentRow.Index)
            q_atu02.Parameters("pcodigo").Value = dr("codigo")
        End If

        ' The connection is opened only here, and it is closed on both the commit path and the
        ' failure path.
        cn.Open()
        tr = cn.BeginTransaction

        cm_inc.Transaction = tr
        q_ult.Transaction = tr
        q_atu01.Transaction = tr
        q_atu02.Transaction = tr

        Try

            If wc_auxoperacao = "I" Then

                cm_inc.ExecuteNonQuery()
                wl_novoid = q_ult.ExecuteScalar
                q_atu01.Parameters("pcodigo").Value = wl_novoid
                q_atu01.ExecuteNonQuery()

            Else

                q_atu02.ExecuteNonQuery()

            End If

            tr.Commit()
            cn.Close()

            ' Callers read wl_confirma to learn that the save was committed.
            wl_confirma = True

            Me.Dispose()

        Catch ex As Exception

            ' Rolling back means a failed insert leaves no row without its ordem set.
            tr.Rollback()
            If cn.State = ConnectionState.Open Then
                cn.Close()
            End If
            mensagem_erro2(Err.Description, Err.GetException.ToString, Err.Number)

        End Try

    End Sub

    Private Sub cmdSair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSair.Click

        Me.Dispose()

    End Sub

    Private Sub txtNome_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtNome.KeyPress

        muda_enter(e, cmdSalvar)

    End Sub

    Private Sub cmdAjuda_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAjuda.Click

        ' frmHelp learns which form asked for help from wc_formhelp, so it is set before the help
        ' form is shown.
        wc_formhelp = Me.Name.ToString
        frmHelp.Show()

    End Sub

End Class
