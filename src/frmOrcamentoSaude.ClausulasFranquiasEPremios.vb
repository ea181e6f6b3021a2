' Drives the clause, deductible, net-premium, payment and observation grids of the health quote
' form. The rows of dbgSel line up with the per-insurer grid columns, and the rows of the dsaux
' tables line up with the grid rows by index. Clause and observation defaults come from
' per-insurer detail tables through the shared connection cn. acerta_selecao_clausula opens and
' closes cn itself, while padrao_franquia and padrao_obs expect it already open.
' possibilidades_clausulas passes its data to frmPossibilidadeClausula through form-level fields
' and reads the answer back after the dialog closes.
Imports System.Data.OleDb

Partial Public Class frmOrcamentoSaude
    Inherits System.Windows.Forms.Form

#Region "CLAUSULAS"


    Private Sub dbgClausulas_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dbgClausulas.CellContentClick
        If e.RowIndex >= 0 Then
            If e.ColumnIndex = 0 Then
                Call acerta_selecao_clausula(e.ColumnIndex, e.RowIndex)
            End If
        End If
    End Sub
    Private Sub dbgClausulas_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dbgClausulas.CellDoubleClick
        If e.RowIndex >= 0 Then
            If e.ColumnIndex = 0 Then
                Call acerta_selecao_clausula(e.ColumnIndex, e.RowIndex)
            ElseIf e.ColumnIndex >= 2 And e.ColumnIndex <= 7 Then
                Call possibilidades_clausulas(e.ColumnIndex, e.RowIndex)
            End If
        End If
    End Sub
    Private Sub dbgClausulas_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dbgClausulas.CellClick
        If e.RowIndex >= 0 Then
            If e.ColumnIndex >= 2 And e.ColumnIndex <= 7 Then
                Call possibilidades_clausulas(e.ColumnIndex, e.RowIndex)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Column 0 is the clause checkbox, and any other column returns at once. Unchecking clears the
    ''' insurer columns 2 to 7. Checking fills one column per dbgSel row, with dbgSel row j-1 going
    ''' to column j+1. For example, three selected insurers fill columns 2, 3 and 4. Each cell gets
    ''' the lowest-ordem detail text for that insurer, or "SIM" when there is none. The function
    ''' always returns True.
    ''' </summary>
    Function acerta_selecao_clausula(ByVal wn_col As Byte, ByVal wn_row As Integer)

        If wn_col <> 0 Then
            Return True
        End If
        If dbgClausulas.Item(wn_col, wn_row).Value = True Then
            dbgClausulas.Item(wn_col, wn_row).Value = False

            For j As Integer = 2 To 7
                dbgClausulas.Item(j, wn_row).Value = ""
            Next j

        Else
            dbgClausulas.Item(wn_col, wn_row).Value = True

            Dim cmdexiste As New OleDbCommand
            cmdexiste.CommandText = "select top 1 descr from detclausula where codclausula=@pcodclausula and codseguradora=@pcodseguradora order by ordem"
            cmdexiste.Connection = cn
            cmdexiste.Parameters.Add("pcodclausula", OleDbType.Integer)
            cmdexiste.Parameters.Add("pcodseguradora", OleDbType.Integer)
            cmdexiste.Parameters.Item("pcodclausula").Value = dsaux.Tables("clausulas").Rows(wn_row).Item("codigo")

            ' The Finally closes the connection even if a query or cell write throws partway
            ' through the insurer loop.
            cn.Open()
            Try
                For j As Integer = 1 To dbgSel.RowCount
                    cmdexiste.Parameters.Item("pcodseguradora").Value = CInt(Val(dbgSel.Item("CODSEGSEL", j - 1).Value))
                    Dim rrr As OleDbDataReader = cmdexiste.ExecuteReader
                    If rrr.Read Then
                        dbgClausulas.Item(j + 1, wn_row).Value = rrr.GetString(0)
                    Else
                        dbgClausulas.Item(j + 1, wn_row).Value = "SIM"
                    End If
                    ' Each reader is closed before the next ExecuteReader on the same command and
                    ' connection.
                    rrr.Close()
                Next j
            Finally
                cn.Close()
            End Try

        End If

        Return True
    End Function


    ''' <summary>
    ''' This only acts when the row's clause is checked. Grid column wn_col maps to dbgSel row
    ''' wn_col-2, so column 2 is the first selected insurer.
    ''' </summary>
    Function possibilidades_clausulas(ByVal wn_col As Integer, ByVal wn_row As Integer)

        If dbgClausulas.Item("CHKCLAUSULA", wn_row).Value = True Then
            wn_pclausula = dsaux.Tables("clausulas").Rows(wn_row).Item("codigo")
            wn_pseguradora = Val(dbgSel.Item("CODSEGSEL", (wn_col - 2)).Value)
            ' wl_confirma is reset before the dialog, so a cancel or close leaves the cell
            ' unchanged. Only a confirmed dialog writes wc_retclausula into the cell.
            wl_confirma = False
            frmPossibilidadeClausula.ShowDialog()
            If wl_confirma Then
                dbgClausulas.Item(wn_col, wn_row).Value = wc_retclausula
            End If
        End If

        Return True
    End Function
#End Region
    ''' <summary>
    ''' wn_coluna is a dbgSel row index, and its deductibles go to dbgFranquias column wn_coluna+1.
    ''' For example, row 0 goes to column 1. Each grid row k is matched to the coverage in dsaux
    ''' "coberturas" row k, for the product in that dbgSel row. The command never opens cn, so the
    ''' caller must have it open.
    ''' </summary>
    Function padrao_franquia(ByVal wn_coluna As Byte)

        Dim wn_col As Byte = wn_coluna + 1
        Dim cmdfranquia As New OleDbCommand
        Dim wc_franquia As Object = ""
        cmdfranquia.CommandText = "select descrfranquia from prod_franquia where produto=@pproduto and codcobertura=@pcodcobertura"
        cmdfranquia.Connection = cn
        cmdfranquia.Parameters.Add("pproduto", OleDbType.Integer)
        cmdfranquia.Parameters.Add("pcodcobertura", OleDbType.Integer)
        cmdfranquia.Parameters.Item("pproduto").Value = CInt(Val(dbgSel.Item("CODPROSEL", wn_coluna).Value))

        For k As Integer = 0 To dbgFranquias.Rows.Count - 1
            cmdfranquia.Parameters.Item("pcodcobertura").Value = dsaux.Tables("coberturas").Rows(k).Item("codigo")
            wc_franquia = cmdfranquia.ExecuteScalar
            ' A null description in the database shows as an empty cell.
            If IsDBNull(wc_franquia) Then
                dbgFranquias.Item(wn_col, k).Value = ""

            Else
                dbgFranquias.Item(wn_col, k).Value = wc_franquia
            End If
        Next k

        Return True
    End Function

#Region "FRANQUIAS"
    Private Sub dbgFranquias_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dbgFranquias.CellEndEdit
        ' With exactly one coverage row, finishing an edit moves the cursor right to the next
        ' visible column. Any error from that move is ignored, and the cursor stays put.
        If dbgCoberturas.Rows.Count = 1 Then
            If dbgFranquias.Columns(e.ColumnIndex + 1).Visible Then
                Try
                    dbgFranquias.CurrentCell = dbgFranquias(e.ColumnIndex + 1, e.RowIndex)
                Catch ex As Exception
                End Try
            End If
        End If
    End Sub
#End Region

#Region "PREMIO LIQUIDO"

    Private Sub dbgPL_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dbgPL.CellEndEdit
        Dim wv_val As Decimal
        With dbgPL
            ' Only the amount columns 1 to 6 are normalised through numero_grid with the 999999999
            ' argument and then re-shown with two decimals.
            If e.ColumnIndex >= 1 And e.ColumnIndex <= 6 Then
                ' Decimal keeps the cents of large amounts. For example, 123456789.12 shows as
                ' "123,456,789.12".
                wv_val = numero_grid(.Item(e.ColumnIndex, e.RowIndex).Value, 999999999)
                .Item(e.ColumnIndex, e.RowIndex).Value = Format(wv_val, "###,###,##0.00")
            End If

        End With

        ' The same move to the right happens here, but it depends on the row count of dbgBens, not
        ' on dbgPL.
        If dbgBens.Rows.Count = 1 Then
            If dbgPL.Columns(e.ColumnIndex + 1).Visible Then
                Try
                    dbgPL.CurrentCell = dbgPL(e.ColumnIndex + 1, e.RowIndex)
                Catch ex As Exception
                End Try
            End If
        End If

    End Sub
#End Region

#Region "FORMAS PAGAMENTO"

    Private Sub dbgFormas_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dbgFormas.CellEndEdit
        Dim wv_val As Decimal
        With dbgFormas
            ' The amount columns here are 2 to 7. Each edit is re-shown as a two-decimal figure
            ' with thousands separators.
            If e.ColumnIndex >= 2 And e.ColumnIndex <= 7 Then
                wv_val = numero_grid(.Item(e.ColumnIndex, e.RowIndex).Value, 999999999)
                .Item(e.ColumnIndex, e.RowIndex).Value = Format(wv_val, "###,###,##0.00")
            End If
        End With
    End Sub
#End Region

#Region "OBSERVACOES"
    ''' <summary>
    ''' Sets each observation checkbox from padraoexibe in dsaux "obs", whose row i matches grid row
    ''' i. "S" checks the box and "N" unchecks it. "D" checks it only if at least one selected
    ''' insurer has a detobservacoes row for that code. Any other value leaves the box as it is. cn
    ''' must already be open.
    ''' </summary>
    Function padrao_obs()

        Dim cmdobs As New OleDbCommand
        cmdobs.CommandText = "select codobs from detobservacoes where codobs=@pcodobs and codseguradora=@pcodseguradora"
        cmdobs.Connection = cn
        cmdobs.Parameters.Add("pcodobs", OleDbType.Integer)
        cmdobs.Parameters.Add("pcodseguradora", OleDbType.Integer)

        For i As Integer = 0 To dbgObs.Rows.Count - 1
            Dim wc_exibe As Object = dsaux.Tables("obs").Rows(i).Item("padraoexibe")
            If wc_exibe = "S" Then
                dbgObs.Item("CHKOBS", i).Value = True
            ElseIf wc_exibe = "N" Then
                dbgObs.Item("CHKOBS", i).Value = False
            ElseIf wc_exibe = "D" Then
                If dbgSel.RowCount = 0 Then
                    dbgObs.Item("CHKOBS", i).Value = False
                Else
                    ' The box starts unchecked and the loop can only set it True, so one matching
                    ' insurer is enough to check it.
                    dbgObs.Item("CHKOBS", i).Value = False
                    cmdobs.Parameters.Item("pcodobs").Value = dsaux.Tables("obs").Rows(i).Item("codobs")
                    For j As Byte = 0 To dbgSel.RowCount - 1
                        cmdobs.Parameters.Item("pcodseguradora").Value = CInt(Val(dbgSel.Item("CODSEGSEL", j).Value))
                        Dim rrr As OleDbDataReader = cmdobs.ExecuteReader
                        If rrr.Read Then
                            dbgObs.Item("CHKOBS", i).Value = True
                        End If
                        rrr.Close()
                    Next j
                End If
            End If
        Next i

        Return True
    End Function
#End Region
    Private Sub cmdFlexObs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFlexObs.Click
        ' Any wrap state other than True, including NotSet, switches to wrapping on.
        If dbgObs.RowsDefaultCellStyle.WrapMode = DataGridViewTriState.True Then
            dbgObs.RowsDefaultCellStyle.WrapMode = DataGridViewTriState.False
        Else
            dbgObs.RowsDefaultCellStyle.WrapMode = DataGridViewTriState.True
        End If
    End Sub
End Class
