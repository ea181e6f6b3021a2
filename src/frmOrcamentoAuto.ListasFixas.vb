' Loads the fixed lookup lists of the auto quote form: fuel types, producers, channels, statuses,
' treatments, bonus levels, coverages, clauses, payment forms and observations. Each list is read
' with an OleDbDataReader and filled twice in the same order: the description goes into a combo
' box or a new grid row, and a row with the code and description goes into the matching table of
' the dsaux DataSet. Fuel types come from cnSuporte, which is opened and closed here. All other
' queries run on cn, which must already be open. The coverage, clause and observation lists depend
' on stRamo.CODIGO, so it must be set before the call.
Imports System.Data.OleDb

Partial Public Class frmOrcamentoAuto
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Declared without a return type, so it returns Object, and the only value it returns is True.
    ''' A failing query raises an exception out of the method, leaving the later lists unloaded.
    ''' </summary>
    Public Function carrega_fixos()
        ' Fuel types load only while their table is empty. On later calls both the table and
        ' cmbCombustivel keep their earlier contents, because the combo box is cleared only inside
        ' this block.
        If dsaux.Tables("combustivel").Rows.Count = 0 Then
            Dim cmdCOMBUSTIVEL As New OleDbCommand
            cmdCOMBUSTIVEL.Connection = cnSuporte
            cmdCOMBUSTIVEL.CommandText = "select codcomb,descomb from combustivel order by codcomb"
            ' Open is called directly, so cnSuporte must be closed on entry.
            cnSuporte.Open()
            Dim drCOMBUSTIVEL As OleDbDataReader = cmdCOMBUSTIVEL.ExecuteReader
            cmbCombustivel.Items.Clear()
            While drCOMBUSTIVEL.Read
                cmbCombustivel.Items.Add(drCOMBUSTIVEL.GetString(1))
                Dim row As DataRow = dsaux.Tables("combustivel").NewRow
                row.Item("codigo") = drCOMBUSTIVEL.GetValue(0)
                row.Item("descricao") = drCOMBUSTIVEL.GetString(1)
                dsaux.Tables("combustivel").Rows.Add(row)
                ' AcceptChanges is applied to the whole DataSet after each row. It marks the
                ' lookup rows as Unchanged, so they never appear as pending inserts. The same
                ' pattern follows every list below.
                dsaux.AcceptChanges()
            End While
            cnSuporte.Close()
            drCOMBUSTIVEL.Close()
        End If
        Dim cmd0 As New OleDbCommand
        cmd0.Connection = cn
        ' Only the first parameters row is read. A stored 0 unchecks the box and any other value
        ' checks it, so 1 or -1 both give True. If there is no row, both checkboxes keep their
        ' current state.
        cmd0.CommandText = "select chkfranquiaauto,chkpremioliquido from parametros"
        Dim dr0 As OleDbDataReader
        dr0 = cmd0.ExecuteReader
        If dr0.Read Then
            chkExibeFranquia.Checked = IIf(dr0.GetValue(0) = 0, False, True)
            chkExibePL.Checked = IIf(dr0.GetValue(1) = 0, False, True)
        End If
        dr0.Close()

        Dim cmd As New OleDbCommand
        cmd.Connection = cn
        ' A user whose TIPOUSUARIO is "S" sees every producer in ordem order. Any other user sees
        ' only the producer whose codigo equals CODUSUARIO; for example, a CODUSUARIO of 7 lists
        ' only producer 7.
        If stUsuario.TIPOUSUARIO = "S" Then
            cmd.CommandText = "select codigo,descricao from produtores order by ordem"
        Else
            cmd.CommandText = "select codigo,descricao from produtores where codigo=@pcodigo"
            ' OleDb binds parameters by position, so this one parameter fills the single @pcodigo
            ' placeholder. The name is used only for the Item lookup on the next line.
            cmd.Parameters.Add("pcodigo", OleDbType.Integer)
            cmd.Parameters.Item("pcodigo").Value = stUsuario.CODUSUARIO
        End If
        Dim dr As OleDbDataReader = cmd.ExecuteReader
        cmbProdutor.Items.Clear()
        While dr.Read
            cmbProdutor.Items.Add(dr.GetString(1))
            Dim row As DataRow = dsaux.Tables("produtor").NewRow
            row("codigo") = dr.GetInt32(0)
            row("descricao") = dr.GetString(1)
            dsaux.Tables("produtor").Rows.Add(row)
            dsaux.AcceptChanges()
        End While
        dr.Close()

        Dim cmd1 As New OleDbCommand
        cmd1.Connection = cn
        cmd1.CommandText = "select codigo,descricao from canais order by ordem"
        Dim dr1 As OleDbDataReader = cmd1.ExecuteReader
        cmbCanal.Items.Clear()
        While dr1.Read
            cmbCanal.Items.Add(dr1.GetString(1))
            Dim row As DataRow = dsaux.Tables("canal").NewRow
            row("codigo") = dr1.GetInt32(0)
            row("descricao") = dr1.GetString(1)
            dsaux.Tables("canal").Rows.Add(row)
            dsaux.AcceptChanges()
        End While
        dr1.Close()


        Dim cmd2 As New OleDbCommand
        cmd2.Connection = cn
        cmd2.CommandText = "select codigo,descricao from status order by ordem"
        Dim dr2 As OleDbDataReader = cmd2.ExecuteReader
        cmbStatus.Items.Clear()
        While dr2.Read
            cmbStatus.Items.Add(dr2.GetString(1))
            Dim row As DataRow = dsaux.Tables("status").NewRow
            row("codigo") = dr2.GetInt32(0)
            row("descricao") = dr2.GetString(1)
            dsaux.Tables("status").Rows.Add(row)
            dsaux.AcceptChanges()
        End While
        dr2.Close()

        Dim cmd3 As New OleDbCommand
        cmd3.Connection = cn
        cmd3.CommandText = "select codigo,descricao from trato order by ordem"
        Dim dr3 As OleDbDataReader = cmd3.ExecuteReader
        cmbTrato.Items.Clear()
        While dr3.Read

            cmbTrato.Items.Add(dr3.GetString(1))
            Dim row As DataRow = dsaux.Tables("trato").NewRow
            row("codigo") = dr3.GetInt32(0)
            row("descricao") = dr3.GetString(1)
            dsaux.Tables("trato").Rows.Add(row)
            dsaux.AcceptChanges()
        End While
        dr3.Close()

        Dim cmd4 As New OleDbCommand
        cmd4.Connection = cn
        ' Bonus codes are read with GetString, unlike the integer codes of the other lists. Rows
        ' that share the same ordem are listed by descending codigo.
        cmd4.CommandText = "select codigo,descricao from apoiobonus order by ordem,codigo desc"
        Dim dr4 As OleDbDataReader = cmd4.ExecuteReader
        cmbBonus.Items.Clear()
        While dr4.Read
            cmbBonus.Items.Add(dr4.GetString(1))
            Dim row As DataRow = dsaux.Tables("bonus").NewRow
            row("codigo") = dr4.GetString(0)
            row("descricao") = dr4.GetString(1)
            dsaux.Tables("bonus").Rows.Add(row)
            dsaux.AcceptChanges()
        End While
        dr4.Close()


        Dim cmd5 As New OleDbCommand
        cmd5.Connection = cn
        ' The grid shows only the coverage description. situacao, padrao and padraoexibe are kept
        ' only in the dsaux table, where other code can find them by row position.
        cmd5.CommandText = "select codigo,descricao,situacao,padrao,padraoexibe from coberturas where ramo=@pramo order by ordem"
        cmd5.Parameters.Add("pramo", OleDbType.Integer)
        cmd5.Parameters.Item("pramo").Value = stRamo.CODIGO
        Dim dr5 As OleDbDataReader = cmd5.ExecuteReader
        dbgCoberturas.Rows.Clear()
        While dr5.Read
            dbgCoberturas.Rows.Add()
            ' Rows.Count - 1 addresses the row that Rows.Add just appended.
            dbgCoberturas.Item("DESCRCOBERTURA", dbgCoberturas.Rows.Count - 1).Value = dr5.GetString(1)
            Dim row As DataRow = dsaux.Tables("coberturas").NewRow
            row("codigo") = dr5.GetInt32(0)
            row("descricao") = dr5.GetString(1)
            row("situacao") = dr5.GetString(2)
            row("padrao") = dr5.GetString(3)
            row("padraoexibe") = dr5.GetString(4)
            dsaux.Tables("coberturas").Rows.Add(row)
            dsaux.AcceptChanges()
        End While
        dr5.Close()

        Dim cmd6 As New OleDbCommand
        cmd6.Connection = cn
        cmd6.CommandText = "select codigo,descricao,padraoexibe from clausulas where ramo=@pramo order by ordem"
        cmd6.Parameters.Add("pramo", OleDbType.Integer)
        cmd6.Parameters.Item("pramo").Value = stRamo.CODIGO
        Dim dr6 As OleDbDataReader = cmd6.ExecuteReader
        dbgClausulas.Rows.Clear()
        While dr6.Read
            dbgClausulas.Rows.Add()
            ' The checkbox starts checked only when padraoexibe is exactly "S". Any other value,
            ' including lowercase "s", leaves it unchecked. The same rule applies to payment forms
            ' and observations.
            dbgClausulas.Item("CHKCLAUSULA", dbgClausulas.Rows.Count - 1).Value = IIf(dr6.GetString(2) = "S", True, False)
            dbgClausulas.Item("DESCRCLAUSULA", dbgClausulas.Rows.Count - 1).Value = dr6.GetString(1)
            Dim row As DataRow = dsaux.Tables("Clausulas").NewRow
            row("codigo") = dr6.GetInt32(0)
            row("descricao") = dr6.GetString(1)
            row("padraoexibe") = dr6.GetString(2)
            dsaux.Tables("Clausulas").Rows.Add(row)
            dsaux.AcceptChanges()
        End While
        dr6.Close()

        Dim cmd7 As New OleDbCommand
        cmd7.Connection = cn
        ' Payment forms marked pessoas = 'S' are excluded. qtd is copied with GetValue, so its
        ' type follows the database column rather than being forced to an integer.
        cmd7.CommandText = "select codigo,descricao,qtd,padraoexibe from formapag where pessoas<>'S' order by ordem"
        Dim dr7 As OleDbDataReader = cmd7.ExecuteReader
        dbgFormas.Rows.Clear()
        While dr7.Read
            dbgFormas.Rows.Add()
            dbgFormas.Item("CHKFORMA", dbgFormas.Rows.Count - 1).Value = IIf(dr7.GetString(3) = "S", True, False)
            dbgFormas.Item("DESCRFORMA", dbgFormas.Rows.Count - 1).Value = dr7.GetString(1)
            Dim row As DataRow = dsaux.Tables("Formas").NewRow
            row("codigo") = dr7.GetInt32(0)
            row("descricao") = dr7.GetString(1)
            row("qtd") = dr7.GetValue(2)
            row("padraoexibe") = dr7.GetString(3)
            dsaux.Tables("Formas").Rows.Add(row)
            dsaux.AcceptChanges()
        End While
        dr7.Close()

        Dim cmd8 As New OleDbCommand
        cmd8.Connection = cn
        ' Observations with ramoseg 0 apply to every ramo and are listed alongside those for the
        ' current ramo. This table keys on codobs instead of codigo.
        cmd8.CommandText = "select codobs,descricao,padraoexibe from observacoes where ramoseg=0 or ramoseg=@pramoseg order by ordem"
        cmd8.Parameters.Add("pramoseg", OleDbType.Integer)
        cmd8.Parameters.Item("pramoseg").Value = stRamo.CODIGO
        Dim dr8 As OleDbDataReader = cmd8.ExecuteReader
        dbgObs.Rows.Clear()
        While dr8.Read
            dbgObs.Rows.Add()
            dbgObs.Item("CHKOBS", dbgObs.Rows.Count - 1).Value = IIf(dr8.GetString(2) = "S", True, False)
            dbgObs.Item("OBS", dbgObs.Rows.Count - 1).Value = dr8.GetString(1)
            Dim row As DataRow = dsaux.Tables("Obs").NewRow
            row("codobs") = dr8.GetInt32(0)
            row("descricao") = dr8.GetString(1)
            row("padraoexibe") = dr8.GetString(2)
            dsaux.Tables("Obs").Rows.Add(row)
            dsaux.AcceptChanges()
        End While
        dr8.Close()

        Return True
    End Function

End Class
