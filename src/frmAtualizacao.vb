''' <summary>
''' Upgrades a database of an older version (parametros.versao = wc_versaomdb) to wc_versao: adds the
''' columns and help topics of the later versions, then stores the new version. Cancelling leaves
''' wl_confirma False, which ends the login.
''' </summary>
Public Class frmAtualizacao

    Private Sub frmAtualizacao_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblVersao.Text = "O banco de dados do PrisaTec está na versão " & Trim(wc_versaomdb) & " e será atualizado para a versão " & wc_versao & "." & vbNewLine & vbNewLine & "Faça um backup do banco de dados antes de atualizar."
    End Sub

    Private Sub cmdAtualizar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAtualizar.Click
        Dim cmd As New OleDb.OleDbCommand
        cmd.Connection = cn
        ' OleDb binds parameters by position rather than by name, so the single parameter added
        ' below fills @pversao.
        cmd.CommandText = "update parametros set versao=@pversao"
        cmd.Parameters.Add("pversao", OleDb.OleDbType.VarChar)
        cmd.Parameters("pversao").Value = wc_versao

        ' The version is written only after every column and help topic has been added. A failure
        ' part-way through therefore leaves parametros.versao at its old value.
        Try
            cn.Open()
            criar_novo_campo(cn, "pastasegflex", "parametros", "text(255)", "X", "", 0)
            criar_novo_campo(cn, "aumentofonte", "parametros", "integer", "N", "", 0)
            criar_novo_campo(cn, "nomelogoe", "parametros", "text(255)", "C", "''", 0)
            criar_novo_campo(cn, "corimp", "orcamento", "long", "N", "", 0)
            criar_novo_campo(cn, "coremail", "orcamento", "long", "N", "", 0)
            criar_novo_campo(cn, "txtinicioemail", "orcamento", "memo", "X", "", 0)
            criar_novo_campo(cn, "nascimento", "orcitens", "text(10)", "C", "''", 0)
            criar_novo_campo(cn, "idade", "orcitens", "integer", "N", "", 0)
            criar_novo_campo(cn, "obsfranquia", "orcpagto", "text(255)", "X", "", 0)
            criar_novo_campo(cn, "senhalimpeza", "parametros", "text(50)", "C", "''", 0)
            novo_htm("frmPrincipal", "principal", "Manual do Usuário")
            novo_htm("frmHistorico", "historico", "Histórico do Orçamento")
            ' The version row is stored before reloading, so dsParametros picks up the new versao
            ' along with the new columns.
            cmd.ExecuteNonQuery()
            ' The rest of the session reads parametros from dsParametros, new columns included.
            carrega_tabela("parametros", "parametros", "nome", dsParametros)
            cn.Close()
            ' The in-memory version and wl_confirma are set only after the connection closes
            ' successfully. They never change on the error path.
            wc_versaomdb = wc_versao
            wl_confirma = True
            Me.Dispose()
        Catch ex As Exception
            ' The failure may come from cn.Open itself, when the connection is not yet open, so it
            ' is closed only if it is open.
            If cn.State = ConnectionState.Open Then cn.Close()
            mensagem_erro2(Err.Description, Err.GetException.ToString, Err.Number)
        End Try
    End Sub

    Private Sub cmdCancela_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancela.Click
        Me.Dispose()
    End Sub
End Class
