''' <summary>
''' Adds or edits one row of the ramos table, depending on the shared flag wc_auxoperacao, which is
''' set before the form opens. In edit mode the fields load from the row selected in frmRamos' grid,
''' and the save updates that same row by its codigo. In insert mode, one transaction inserts the
''' ramo, copies its new identity into ordem, and creates a produto row for each seguradora whose
''' saude is 'N'. A successful save sets wl_confirma to True and disposes the form; failures show an
''' error and leave the form open. The key handlers chain the input fields to the save button
''' through muda_enter.
''' </summary>
Public Class frmRamosManutencao
    Private Sub frmRamosManutencao_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        txtRamo.Focus()
        ' Focus alone can leave the existing text selected, so the selection length is cleared
        ' each time the form is activated.
        txtRamo.SelectionLength = 0
    End Sub

    Private Sub frmRamosManutencao_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Only "A" loads an existing row; any other value starts with blank fields.
        If wc_auxoperacao = "A" Then
            ' The table is indexed by the grid's current row position, so this relies on the grid
            ' rows being in the same order as the table rows.
            Dim dRows As DataRow = frmRamos.dsRamos.Tables(0).Rows(frmRamos.dbgRamos.CurrentRow.Index)

            txtRamo.Text = dRows.Item("descricao")
            calIOF.Value = dRows.Item("poriof")
            txtCabecalho1.Text = dRows.Item("cabecalho1")
            txtCabecalho2.Text = dRows.Item("cabecalho2")
            ' When pessoas is not "S", neither option is set here, so the designer's default stays
            ' in effect.
            If dRows.Item("pessoas") = "S" Then
                optSim.Checked = True
            End If

            ' For rows with padrao "S" the pessoas frame is disabled, so their pessoas value
            ' cannot be changed from this form.
            If dRows.Item("padrao") = "S" Then
                fraPessoas.Enabled = False
            Else
                fraPessoas.Enabled = True
            End If


            dRows = Nothing


        Else
            txtRamo.Clear()
            calIOF.Value = 0
            txtCabecalho1.Clear()
            txtCabecalho2.Clear()
            optNao.Checked = True
            fraPessoas.Enabled = True
        End If
    End Sub


    Private Sub cmdSalvar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSalvar.Click
        Dim sql As New OleDb.OleDbCommand

        ' The checks run in order and stop at the first failure. IOF values up to and including 90
        ' pass; 90.5 is rejected.
        If txtRamo.Text = "" Then
            mensagem("Nome do ramo deve ser preenchido.")
            Exit Sub
        ElseIf txtCabecalho1.Text = "" Then
            mensagem("Digite um texto para o cabeçalho quanto ser tratar de um item. Exemplo: BEM SEGURADO")
            Exit Sub
        ElseIf txtCabecalho2.Text = "" Then
            mensagem("Digite um texto para o cabeçalho quanto ser tratar de mais de um item. Exemplo: BENS SEGURADOS")
            Exit Sub
        ElseIf calIOF.Value > 90 Then
            mensagem("Percentual de IOF inválido.")
            Exit Sub
        ElseIf wc_auxoperacao = "I" Then
            sql.Connection = cn
            ' The fixed 'N' values mark the new ramo as not auto, not padrao and not saude.
            sql.CommandText = "insert into ramos (descricao,poriof,auto,cabecalho1,cabecalho2,padrao,pessoas,saude) " &
                            "values (@pdescricao,@pporiof,'N',@pcabecalho1,@pcabecalho2,'N',@ppessoas,'N')"

            sql.Parameters.Add("pdescricao", OleDb.OleDbType.VarChar)
            sql.Parameters.Add("pporiof", OleDb.OleDbType.VarChar)
            sql.Parameters.Add("pcabecalho1", OleDb.OleDbType.VarChar)
            sql.Parameters.Add("pcabecalho2", OleDb.OleDbType.VarChar)
            sql.Parameters.Add("ppessoas", OleDb.OleDbType.VarChar)

            sql.Parameters("pdescricao").Value = txtRamo.Text
            sql.Parameters("pporiof").Value = calIOF.Value
            sql.Parameters("pcabecalho1").Value = txtCabecalho1.Text
            sql.Parameters("pcabecalho2").Value = txtCabecalho2.Text
            sql.Parameters("ppessoas").Value = IIf(optSim.Checked, "S", "N")

            ' Puxa ultimo codigo de ramos
            Dim sqlCodigo As New OleDb.OleDbCommand
            ' @@identity is read inside the same transaction and connection, right after the
            ' insert, so it returns that insert's codigo.
            sqlCodigo.CommandText = "select @@identity"
            sqlCodigo.Connection = cn

            'Cria o comando para atualizar a ordem dos ramos
            Dim sqlOrdem As New OleDb.OleDbCommand
            sqlOrdem.Connection = cn
            ' One parameter is used for both places, so ordem is set equal to codigo. For example,
            ' a new codigo of 7 gives ordem 7.
            sqlOrdem.CommandText = "update ramos set ordem=@pordem where codigo=@pordem"
            sqlOrdem.Parameters.Add("pordem", OleDb.OleDbType.Integer)

            'Cria o comando para cadastrar produto para todas as seguradoras
            Dim sqlCodSeg As New OleDb.OleDbCommand
            sqlCodSeg.Connection = cn
            sqlCodSeg.CommandText = "select codigo from seguradoras where saude='N'"
            Dim drCodSeg As OleDb.OleDbDataReader

            'Cria o comando para inserir produto
            Dim sqlinsprod As New OleDb.OleDbCommand
            sqlinsprod.Connection = cn
            sqlinsprod.CommandText = "insert into produto (descricao,ramo,seguradora,padrao) values " &
                                     "(@pdescricao,@pramo,@pseguradora,'N')"
            sqlinsprod.Parameters.Add("pdescricao", OleDb.OleDbType.VarChar)
            sqlinsprod.Parameters.Add("pramo", OleDb.OleDbType.Integer)
            sqlinsprod.Parameters.Add("pseguradora", OleDb.OleDbType.Integer)
            sqlinsprod.Parameters("pdescricao").Value = txtRamo.Text

            ' The connection opens only here, after every command is built, and every command is
            ' given the transaction. OleDb rejects commands without it while a transaction is
            ' pending.
            cn.Open()

            Dim iTran As OleDb.OleDbTransaction
            iTran = cn.BeginTransaction()
            sql.Transaction = iTran
            sqlCodigo.Transaction = iTran
            sqlOrdem.Transaction = iTran
            sqlCodSeg.Transaction = iTran
            sqlinsprod.Transaction = iTran

            Try
                sql.ExecuteNonQuery()

                ' Atualiza ordem
                Dim ordem As Integer = sqlCodigo.ExecuteScalar
                sqlOrdem.Parameters("pordem").Value = ordem
                sqlOrdem.ExecuteNonQuery()

                ' Cadastra produto
                sqlinsprod.Parameters("pramo").Value = ordem
                ' The reader stays open while each produto insert runs on the same connection. A
                ' seguradora list with no rows just adds no produto rows.
                drCodSeg = sqlCodSeg.ExecuteReader
                Do While drCodSeg.Read
                    sqlinsprod.Parameters("pseguradora").Value = drCodSeg.GetInt32(0)
                    sqlinsprod.ExecuteNonQuery()
                Loop
                iTran.Commit()
                cn.Close()

                wl_confirma = True
                Me.Dispose()
            Catch ex As Exception
                ' The rollback undoes the ramo insert, the ordem update and any produto rows
                ' already added, so nothing is left half-saved.
                iTran.Rollback()
                If cn.State = ConnectionState.Open Then cn.Close()
                mensagem_erro2(Err.Description, Err.GetException.ToString, Err.Number)

            End Try


        Else
            sql.CommandText = "update ramos set descricao=@pdescricao,poriof=@pporiof,cabecalho1=@pcabecalho1," &
                                "cabecalho2=@pcabecalho2,pessoas=@ppessoas where codigo=@pcodramo"

            sql.Parameters.Add("pdescricao", OleDb.OleDbType.VarChar)
            sql.Parameters.Add("poriof", OleDb.OleDbType.VarChar)
            sql.Parameters.Add("pcabecalho1", OleDb.OleDbType.VarChar)
            sql.Parameters.Add("pcabecalho2", OleDb.OleDbType.VarChar)
            sql.Parameters.Add("ppessoas", OleDb.OleDbType.VarChar)
            sql.Parameters.Add("pcodramo", OleDb.OleDbType.Integer)

            sql.Parameters("pdescricao").Value = txtRamo.Text
            sql.Parameters("poriof").Value = calIOF.Value
            sql.Parameters("pcabecalho1").Value = txtCabecalho1.Text
            sql.Parameters("pcabecalho2").Value = txtCabecalho2.Text
            sql.Parameters("ppessoas").Value = IIf(optSim.Checked, "S", "N")
            ' The key comes from the grid's current row again, so that selection must not change
            ' while this form is open.
            sql.Parameters("pcodramo").Value = frmRamos.dsRamos.Tables(0).Rows(frmRamos.dbgRamos.CurrentRow.Index).Item("codigo")

            sql.Connection = cn

            ' A failed update shows the error and keeps the form open. wl_confirma is left as it
            ' was.
            Try
                cn.Open()
                sql.ExecuteNonQuery()
                cn.Close()

                wl_confirma = True
                Me.Dispose()
            Catch ex As Exception
                If cn.State = ConnectionState.Open Then cn.Close()
                mensagem_erro2(Err.Description, Err.GetException.ToString, Err.Number)

            End Try


        End If
    End Sub

    Private Sub txtRamo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtRamo.KeyPress
        muda_enter(e, calIOF)
    End Sub

    Private Sub calIOF_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles calIOF.KeyPress
        ' The handled flag from teclas_campo_numerico is set before muda_enter runs, so muda_enter
        ' receives it.
        e.Handled = teclas_campo_numerico(e)
        muda_enter(e, txtCabecalho1)
    End Sub

    Private Sub txtcabecalho1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCabecalho1.KeyPress
        muda_enter(e, txtCabecalho2)
    End Sub

    Private Sub txtCabecalho2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCabecalho2.KeyPress
        muda_enter(e, cmdSalvar)
    End Sub

    Private Sub cmdSair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSair.Click
        Me.Dispose()
    End Sub

    Private Sub cmdAjuda_Click(sender As Object, e As EventArgs) Handles cmdAjuda.Click
        ' The form's Name is stored in wc_formhelp before frmHelp is shown.
        wc_formhelp = MyBase.Name.ToString
        frmHelp.Show()
    End Sub
End Class
