' Lets the user choose which active insurers a single clause or observation applies to, depending
' on wc_tipopadrao, and saves that choice. On load, carrega_grid fills dsSeguradoras and adds one
' grid row per insurer in the same order. Then carrega_padrao reads the padraoexibe code of the
' record selected in frmClausulas or frmObs and ticks the ATIVA boxes from it. Saving turns the
' ticks back into a code of N, S or D and, inside one transaction, rewrites the detail rows and
' that code. Grid row i and dataset row i must refer to the same insurer, since both methods index
' them together.
Imports System.Data.OleDb
Public Class frmSeguradorasDetalhar
    ''' <summary>
    ''' Insurer rows (codigo, descricao, padrao) loaded by carrega_grid; Tables(0) row i backs grid
    ''' row i, and its codigo is the value that is matched and saved.
    ''' </summary>
    Public dsSeguradoras As New DataSet

    Private Sub frmSeguradorasDetalhar_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        ' carrega_grid must run first, because carrega_padrao writes ATIVA into grid rows that
        ' only exist once the grid is filled.
        carrega_grid()
        carrega_padrao()

        'seta a coluna ATIVA do grid para editar
        dbgSeguradoras.CurrentCell = dbgSeguradoras.Item(1, 0)

        'trava o grid para ordenação
        Rotinas.trava_grid(dbgSeguradoras)

        'desabilita campo Nome (serve só para informação)
        dbgSeguradoras.Columns("NOME").ReadOnly = True

        'seta o grid para selecionar a linha completa
        dbgSeguradoras.SelectionMode = DataGridViewSelectionMode.FullRowSelect
    End Sub

    ''' <summary>
    ''' Reloads the active insurers ordered by ordem and rebuilds the grid from them, one row per
    ''' dataset row, filling only NOME; ATIVA is left for carrega_padrao. Returns True.
    ''' </summary>
    Function carrega_grid()
        Dim SQL = New OleDbCommand
        SQL.CommandText = "select codigo,descricao,padrao from seguradoras where situacao='A' order by ordem"
        SQL.Connection = cn
        ' Clearing first keeps a reload from appending to rows left by an earlier fill.
        dsSeguradoras.Clear()
        Dim da As New OleDb.OleDbDataAdapter(SQL)
        da.Fill(dsSeguradoras)
        ' Closing makes sure cn ends closed even if it was already open, since later code calls
        ' cn.Open, which fails on an open connection.
        cn.Close()

        ' Rows are added by index so grid row i lines up with dataset row i.
        dbgSeguradoras.Rows.Clear()
        For i = 0 To dsSeguradoras.Tables(0).Rows.Count - 1
            dbgSeguradoras.Rows.Add()
            With dsSeguradoras.Tables(0).Rows(i)
                dbgSeguradoras.Item("NOME", i).Value = .Item("DESCRICAO")
            End With
        Next

        'termina
        dbgSeguradoras.Select()

        Return True
    End Function

    ''' <summary>
    ''' Ticks ATIVA from the padraoexibe code of the record selected in the caller's grid: N clears
    ''' every box, S ticks every box, and D clears all of them and then ticks only the insurers
    ''' listed in the detail table. Any other code leaves the boxes untouched. Returns True.
    ''' </summary>
    Function carrega_padrao()
        'verificar se é clausulas ou observacoes
        Select Case wc_tipopadrao
            Case "clausulas" 'CAIXA MARCADA PADRAO
                Me.Text = "Detalhar Cláusula por Seguradora"
                ' The record being detailed is identified by the current grid row of frmClausulas,
                ' so that row must stay selected while this form is open.
                Me.lblTitulo.Text = frmClausulas.ds.Tables(0).Rows(frmClausulas.dbg.CurrentRow.Index).Item("descricao")
                Select Case frmClausulas.ds.Tables(0).Rows(frmClausulas.dbg.CurrentRow.Index).Item("padraoexibe")
                    Case "N"
                        'desativa todos
                        For i = 0 To dsSeguradoras.Tables(0).Rows.Count - 1
                            dbgSeguradoras.Item("ATIVA", i).Value = False
                        Next
                    Case "S"
                        'ativa todos
                        For i = 0 To dsSeguradoras.Tables(0).Rows.Count - 1
                            dbgSeguradoras.Item("ATIVA", i).Value = True
                        Next
                    ' D means a partial selection stored in detclausula; the boxes are reset first
                    ' so only the listed insurers end up ticked.
                    Case "D"
                        'desativa todos
                        For i = 0 To dsSeguradoras.Tables(0).Rows.Count - 1
                            dbgSeguradoras.Item("ATIVA", i).Value = False
                        Next
                        Dim SQL As New OleDbCommand
                        SQL.CommandText = "select codseguradora from detclausula where codclausula=@pcodclausula"
                        ' OleDb binds parameters by position, so this single parameter fills the
                        ' single placeholder whatever its name.
                        SQL.Parameters.Add("pcodclausula", OleDbType.Integer)
                        SQL.Parameters("pcodclausula").Value = frmClausulas.ds.Tables(0).Rows(frmClausulas.dbg.CurrentRow.Index).Item("codigo")
                        SQL.Connection = cn
                        cn.Open()
                        Dim dr As OleDbDataReader = SQL.ExecuteReader
                        Dim f As Boolean
                        f = dr.Read
                        While f
                            'achou alguma faz busca do código no grid e seta resultado da query para 1
                            For i = 0 To dsSeguradoras.Tables(0).Rows.Count - 1
                                ' Linear search of the grid for the insurer code read; codes of
                                ' insurers that are not active have no row and are skipped.
                                ' Example: the reader returns 7 and the dataset rows hold 3, 7, 9,
                                ' so row 1 is ticked.
                                If dr.GetInt32(0) = dsSeguradoras.Tables(0).Rows(i).Item("codigo") Then
                                    dbgSeguradoras.Item("ATIVA", i).Value = True
                                    Exit For
                                End If
                            Next
                            f = dr.Read
                        End While
                        cn.Close()
                End Select
            ' Same logic as the clauses branch, but for the record selected in frmObs, keyed by
            ' codobs and the detobservacoes table.
            Case "observacoes" 'CAIXA MARCADA PADRAO
                Me.Text = "Detalhar Observação por Seguradora"
                Me.lblTitulo.Text = frmObs.ds.Tables(0).Rows(frmObs.dbg.CurrentRow.Index).Item("descricao")
                Select Case frmObs.ds.Tables(0).Rows(frmObs.dbg.CurrentRow.Index).Item("padraoexibe")
                    Case "N"
                        'desativa todos
                        For i = 0 To dsSeguradoras.Tables(0).Rows.Count - 1
                            dbgSeguradoras.Item("ATIVA", i).Value = False
                        Next
                    Case "S"
                        'ativa todos
                        For i = 0 To dsSeguradoras.Tables(0).Rows.Count - 1
                            dbgSeguradoras.Item("ATIVA", i).Value = True
                        Next
                    Case "D"
                        'desativa todos
                        For i = 0 To dsSeguradoras.Tables(0).Rows.Count - 1
                            dbgSeguradoras.Item("ATIVA", i).Value = False
                        Next
                        Dim SQL As New OleDbCommand
                        SQL.CommandText = "select codseguradora from detobservacoes where codobs=@pcodobs"
                        SQL.Parameters.Add("pcodobs", OleDbType.Integer)
                        SQL.Parameters("pcodobs").Value = frmObs.ds.Tables(0).Rows(frmObs.dbg.CurrentRow.Index).Item("codobs")
                        SQL.Connection = cn
                        cn.Open()
                        Dim dr As OleDbDataReader = SQL.ExecuteReader
                        Dim f As Boolean
                        f = dr.Read
                        While f
                            'achou alguma faz busca do código no grid e seta resultado da query para 1
                            For i = 0 To dsSeguradoras.Tables(0).Rows.Count - 1
                                If dr.GetInt32(0) = dsSeguradoras.Tables(0).Rows(i).Item("codigo") Then
                                    dbgSeguradoras.Item("ATIVA", i).Value = True
                                    Exit For
                                End If
                            Next
                            f = dr.Read
                        End While
                        cn.Close()
                End Select
        End Select
        Return True
    End Function

    Private Sub cmdVoltar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdVoltar.Click

        'fecha tela
        Me.Dispose()
    End Sub

    Private Sub cmdTodos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTodos.Click
        ' Ticks every row in the grid only; nothing is written until cmdSalvar is clicked.
        For i = 0 To dsSeguradoras.Tables(0).Rows.Count - 1
            dbgSeguradoras.Item("ATIVA", i).Value = True
        Next
    End Sub

    Private Sub cmdDesmarca_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDesmarca.Click
        ' Clears every row in the grid only; the database keeps its values until a save.
        For i = 0 To dsSeguradoras.Tables(0).Rows.Count - 1
            dbgSeguradoras.Item("ATIVA", i).Value = False
        Next
    End Sub

    ''' <summary>
    ''' The count of ticked rows picks the code: none gives N, all gives S, anything between gives
    ''' D, and only D writes detail rows. The delete, the inserts and the update run in one
    ''' transaction, so the detail table and padraoexibe change together or not at all. On success
    ''' it sets wl_confirma and closes; on failure it rolls back, shows the error and keeps the form
    ''' open.
    ''' </summary>
    Private Sub cmdSalvar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSalvar.Click
        Dim wl_qtd As Integer = 0
        Dim wl_flag As Boolean = False
        Dim i As Integer
        Dim SQL As OleDbCommand

        Select Case wc_tipopadrao
            Case "clausulas"
                ' Counts ticked rows to decide between N, S and D.
                For i = 0 To dbgSeguradoras.Rows.Count - 1
                    If dbgSeguradoras.Item("ATIVA", i).Value = True Then
                        wl_qtd = wl_qtd + 1
                    End If
                Next

                ' Old detail rows are deleted in every case, so switching to N or S leaves none
                ' behind.
                Dim SQL2 = New OleDbCommand
                SQL2.Connection = cn
                SQL2.CommandText = "delete from detclausula where codclausula=@pcodclausula"
                SQL2.Parameters.Add("pcodclausula", OleDbType.Integer)
                SQL2.Parameters("pcodclausula").Value = frmClausulas.ds.Tables(0).Rows(frmClausulas.dbg.CurrentRow.Index).Item("codigo")

                'objeto usado no loop para inserir as marcações que o usuario selecionou em frmseguradoras detalhar
                Dim SQL3 As OleDbCommand = New OleDbCommand
                SQL3.Connection = cn
                SQL3.CommandText = "insert into detclausula (codclausula,codseguradora) values (@pcodclausula,@pcodseguradora)"
                SQL3.Parameters.Add("pcodclausula", OleDbType.Integer)
                ' The clause code stays fixed for the whole insert loop; only pcodseguradora
                ' changes per insert.
                SQL3.Parameters("pcodclausula").Value = frmClausulas.ds.Tables(0).Rows(frmClausulas.dbg.CurrentRow.Index).Item("codigo")
                SQL3.Parameters.Add("pcodseguradora", OleDbType.Integer)

                SQL = New OleDbCommand
                SQL.Connection = cn
                SQL.CommandText = "update clausulas set padraoexibe=@ppadraoexibe where codigo=@pcodigo"
                ' ppadraoexibe is added before pcodigo because OleDb binds parameters by position
                ' to the placeholders in the text.
                SQL.Parameters.Add("ppadraoexibe", OleDbType.VarChar)
                'achou no grid que foram selecionados todos ou nenhum
                If wl_qtd = 0 Then
                    ' Example with 5 active insurers: 0 ticked gives N, 5 give S, and 2 give D
                    ' with wl_flag set, so those 2 are inserted.
                    SQL.Parameters("ppadraoexibe").Value = "N"
                ElseIf wl_qtd = dsSeguradoras.Tables(0).Rows.Count Then
                    SQL.Parameters("ppadraoexibe").Value = "S"
                Else
                    SQL.Parameters("ppadraoexibe").Value = "D"
                    wl_flag = True
                End If
                SQL.Parameters.Add("pcodigo", OleDbType.Integer)
                SQL.Parameters("pcodigo").Value = frmClausulas.ds.Tables(0).Rows(frmClausulas.dbg.CurrentRow.Index).Item("codigo")

                cn.Open()
                'inicia a transação
                Dim myTrans As OleDbTransaction = cn.BeginTransaction
                ' Every command must carry the transaction, since OleDb refuses to run a command
                ' without it on a connection with a pending transaction.
                SQL2.Transaction = myTrans
                SQL3.Transaction = myTrans
                SQL.Transaction = myTrans
                Try
                    SQL2.ExecuteNonQuery()
                    If wl_flag = True Then
                        'loop para percorrer o grid e buscar items marcados na tela, para que insiro na tabela de dependencia
                        For i = 0 To dbgSeguradoras.Rows.Count - 1
                            If dbgSeguradoras.Item("ATIVA", i).Value = True Then
                                ' Grid row i maps to dataset row i, so that row's codigo is the
                                ' insurer to store.
                                SQL3.Parameters("pcodseguradora").Value = dsSeguradoras.Tables(0).Rows(i).Item("codigo")
                                SQL3.ExecuteNonQuery()
                            End If
                        Next
                    End If

                    SQL.ExecuteNonQuery()
                    myTrans.Commit()
                    cn.Close()
                    ' Tells the calling form that the save went through.
                    VariaveisPublicas.wl_confirma = True
                    Me.Dispose()
                Catch ex As Exception
                    ' Undoes the delete and any inserts, so the previous detail rows and code
                    ' remain.
                    myTrans.Rollback()
                    If cn.State = ConnectionState.Open Then
                        cn.Close()
                    End If
                    mensagem_erro2(Err.Description, Err.GetException.ToString, Err.Number)
                End Try
            ' Same flow as the clauses branch, applied to detobservacoes and observacoes and keyed
            ' by codobs.
            Case "observacoes"
                For i = 0 To dbgSeguradoras.Rows.Count - 1
                    If dbgSeguradoras.Item("ATIVA", i).Value = True Then
                        wl_qtd = wl_qtd + 1
                    End If
                Next

                Dim SQL2 = New OleDbCommand
                SQL2.Connection = cn
                SQL2.CommandText = "delete from detobservacoes where codobs=@pcodobs"
                SQL2.Parameters.Add("pcodobs", OleDbType.Integer)
                SQL2.Parameters("pcodobs").Value = frmObs.ds.Tables(0).Rows(frmObs.dbg.CurrentRow.Index).Item("codobs")

                'objeto usado no loop para inserir as marcações que o usuario selecionou em frmseguradoras detalhar
                Dim SQL3 As OleDbCommand = New OleDbCommand
                SQL3.Connection = cn
                SQL3.CommandText = "insert into detobservacoes (codobs,codseguradora) values (@pcodobs,@pcodseguradora)"
                SQL3.Parameters.Add("pcodobs", OleDbType.Integer)
                SQL3.Parameters("pcodobs").Value = frmObs.ds.Tables(0).Rows(frmObs.dbg.CurrentRow.Index).Item("codobs")
                SQL3.Parameters.Add("pcodseguradora", OleDbType.Integer)

                SQL = New OleDbCommand
                SQL.Connection = cn
                ' Here pcodigo carries codobs; it still binds second by position.
                SQL.CommandText = "update observacoes set padraoexibe=@ppadraoexibe where codobs=@pcodigo"
                SQL.Parameters.Add("ppadraoexibe", OleDbType.VarChar)
                'achou no grid que foram selecionados todos ou nenhum
                If wl_qtd = 0 Then
                    SQL.Parameters("ppadraoexibe").Value = "N"
                ElseIf wl_qtd = dsSeguradoras.Tables(0).Rows.Count Then
                    SQL.Parameters("ppadraoexibe").Value = "S"
                Else
                    SQL.Parameters("ppadraoexibe").Value = "D"
                    wl_flag = True
                End If
                SQL.Parameters.Add("pcodigo", OleDbType.Integer)
                SQL.Parameters("pcodigo").Value = frmObs.ds.Tables(0).Rows(frmObs.dbg.CurrentRow.Index).Item("codobs")

                cn.Open()
                'inicia a transação
                Dim myTrans As OleDbTransaction = cn.BeginTransaction
                SQL2.Transaction = myTrans
                SQL3.Transaction = myTrans
                SQL.Transaction = myTrans
                Try
                    SQL2.ExecuteNonQuery()
                    If wl_flag = True Then
                        'loop para percorrer o grid e buscar items marcados na tela, para que insiro na tabela de dependencia
                        For i = 0 To dbgSeguradoras.Rows.Count - 1
                            If dbgSeguradoras.Item("ATIVA", i).Value = True Then
                                SQL3.Parameters("pcodseguradora").Value = dsSeguradoras.Tables(0).Rows(i).Item("codigo")
                                SQL3.ExecuteNonQuery()
                            End If
                        Next
                    End If

                    SQL.ExecuteNonQuery()
                    myTrans.Commit()
                    cn.Close()
                    VariaveisPublicas.wl_confirma = True
                    Me.Dispose()
                Catch ex As Exception
                    myTrans.Rollback()
                    If cn.State = ConnectionState.Open Then
                        cn.Close()
                    End If
                    mensagem_erro2(Err.Description, Err.GetException.ToString, Err.Number)
                End Try
        End Select
    End Sub

    Private Sub cmdAjuda_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAjuda.Click
        ' wc_formhelp is set before Show, so it already holds this form's name when frmHelp opens.
        wc_formhelp = Me.Name.ToString
        frmHelp.Show()
    End Sub

End Class
