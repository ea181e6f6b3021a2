Public Class frmConfigParcelas
    ''' <summary>
    ''' Fills the grid before locking columns 0 and 1 and calling trava_grid, so those calls act on
    ''' the rows just loaded.
    ''' </summary>
    Private Sub frmConfigParcelas_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        carrega_grid()
        dbgSel.Columns(0).ReadOnly = True
        dbgSel.Columns(1).ReadOnly = True
        trava_grid(dbgSel)
    End Sub

    ''' <summary>
    ''' Rebuilds this form's grid from the selection grid of the quote form picked by
    ''' wc_tiporamoparcelavariavel: "A" uses frmOrcamentoAuto, "R" uses frmOrcamentoRE and "P" uses
    ''' frmOrcamentoPessoas. Any other value leaves the grid empty. The three branches differ only
    ''' in the source form.
    ''' </summary>
    Public Function carrega_grid()
        ' Clearing first means a repeated call does not duplicate rows.
        dbgSel.Rows.Clear()
        Dim li_sel As Integer
        Select Case wc_tiporamoparcelavariavel
            Case "A"
                With frmOrcamentoAuto.dbgSel
                    ' li_sel is the source row index.
                    For li_sel = 0 To .Rows.Count - 1
                        ' Only source rows whose TIPOPARCELA is "O" are copied. For example, if
                        ' source rows 1 and 3 are "O" out of rows 0 to 3, this grid gets two rows
                        ' with LINHA 1 and 3.
                        If .Item("TIPOPARCELA", li_sel).Value = "O" Then
                            dbgSel.Rows.Add()
                            dbgSel.Item("SEGURADORASEL", dbgSel.Rows.Count - 1).Value = .Item("SEGURADORASEL", li_sel).Value
                            dbgSel.Item("PRODUTOSEL", dbgSel.Rows.Count - 1).Value = .Item("PRODUTOSEL", li_sel).Value
                            ' LINHA keeps the source row index, which cmdConfirma_Click needs to
                            ' write back to the right source row and grid column.
                            dbgSel.Item("LINHA", dbgSel.Rows.Count - 1).Value = li_sel
                            ' The checkbox is cleared only for "N". "D", which cmdConfirma_Click
                            ' writes for a checked row, and any other value show as checked, so a
                            ' confirm followed by a reload keeps the same state.
                            If .Item("TIPOPARCELAUSADO", li_sel).Value = "N" Then
                                dbgSel.Item("PRIMEIRA", dbgSel.Rows.Count - 1).Value = False
                            Else
                                dbgSel.Item("PRIMEIRA", dbgSel.Rows.Count - 1).Value = True
                            End If
                        End If
                    Next

                End With
            Case "R"
                With frmOrcamentoRE.dbgSel
                    For li_sel = 0 To .Rows.Count - 1
                        If .Item("TIPOPARCELA", li_sel).Value = "O" Then
                            dbgSel.Rows.Add()
                            dbgSel.Item("SEGURADORASEL", dbgSel.Rows.Count - 1).Value = .Item("SEGURADORASEL", li_sel).Value
                            dbgSel.Item("PRODUTOSEL", dbgSel.Rows.Count - 1).Value = .Item("PRODUTOSEL", li_sel).Value
                            dbgSel.Item("LINHA", dbgSel.Rows.Count - 1).Value = li_sel
                            If .Item("TIPOPARCELAUSADO", li_sel).Value = "N" Then
                                dbgSel.Item("PRIMEIRA", dbgSel.Rows.Count - 1).Value = False
                            Else
                                dbgSel.Item("PRIMEIRA", dbgSel.Rows.Count - 1).Value = True
                            End If
                        End If
                    Next

                End With
            Case "P"
                With frmOrcamentoPessoas.dbgSel
                    For li_sel = 0 To .Rows.Count - 1
                        If .Item("TIPOPARCELA", li_sel).Value = "O" Then
                            dbgSel.Rows.Add()
                            dbgSel.Item("SEGURADORASEL", dbgSel.Rows.Count - 1).Value = .Item("SEGURADORASEL", li_sel).Value
                            dbgSel.Item("PRODUTOSEL", dbgSel.Rows.Count - 1).Value = .Item("PRODUTOSEL", li_sel).Value
                            dbgSel.Item("LINHA", dbgSel.Rows.Count - 1).Value = li_sel
                            If .Item("TIPOPARCELAUSADO", li_sel).Value = "N" Then
                                dbgSel.Item("PRIMEIRA", dbgSel.Rows.Count - 1).Value = False
                            Else
                                dbgSel.Item("PRIMEIRA", dbgSel.Rows.Count - 1).Value = True
                            End If
                        End If
                    Next
                End With
        End Select

        ' The function has no declared return type and returns True on every path, including an
        ' unmatched type code.
        Return True

    End Function

    ''' <summary>
    ''' Closes without setting wl_confirma or touching the source forms, so nothing chosen here is
    ''' applied.
    ''' </summary>
    Private Sub cmdCancela_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancela.Click
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' For each row, writes the checkbox state back to the source grid and blanks a column of the
    ''' source form's dbgFormas.
    ''' </summary>
    Private Sub cmdConfirma_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdConfirma.Click
        Dim li_sel As Integer
        Dim LI As Byte
        Dim ll_linha As Byte
        Select Case wc_tiporamoparcelavariavel
            Case "A"
                ' Inside this With, unqualified dbgSel still means this form's grid, while the
                ' leading-dot calls reach the source form's grid.
                With frmOrcamentoAuto.dbgSel
                    For li_sel = 0 To Me.dbgSel.Rows.Count - 1
                        ' LINHA holds the source row index stored by carrega_grid.
                        ll_linha = Val(dbgSel.Item("LINHA", li_sel).Value)
                        If dbgSel.Item("PRIMEIRA", li_sel).Value = True Then
                            .Item("TIPOPARCELAUSADO", ll_linha).Value = "D"
                        Else
                            .Item("TIPOPARCELAUSADO", ll_linha).Value = "N"
                        End If
                        ' dbgFormas is indexed as (column, row), so every row of column LINHA + 2
                        ' is blanked. For example, source row 1 clears column 3.
                        For LI = 0 To frmOrcamentoAuto.dbgFormas.RowCount - 1
                            frmOrcamentoAuto.dbgFormas(ll_linha + 2, LI).Value = ""
                        Next
                    Next
                End With
            Case "R"
                With frmOrcamentoRE.dbgSel
                    For li_sel = 0 To Me.dbgSel.Rows.Count - 1
                        ll_linha = Val(dbgSel.Item("LINHA", li_sel).Value)
                        If dbgSel.Item("PRIMEIRA", li_sel).Value = True Then
                            .Item("TIPOPARCELAUSADO", ll_linha).Value = "D"
                        Else
                            .Item("TIPOPARCELAUSADO", ll_linha).Value = "N"
                        End If
                        For LI = 0 To frmOrcamentoRE.dbgFormas.RowCount - 1
                            frmOrcamentoRE.dbgFormas(ll_linha + 2, LI).Value = ""
                        Next
                    Next
                End With
            Case "P"
                With frmOrcamentoPessoas.dbgSel
                    For li_sel = 0 To Me.dbgSel.Rows.Count - 1
                        ll_linha = Val(dbgSel.Item("LINHA", li_sel).Value)
                        If dbgSel.Item("PRIMEIRA", li_sel).Value = True Then
                            .Item("TIPOPARCELAUSADO", ll_linha).Value = "D"
                        Else
                            .Item("TIPOPARCELAUSADO", ll_linha).Value = "N"
                        End If
                        For LI = 0 To frmOrcamentoPessoas.dbgFormas.RowCount - 1
                            frmOrcamentoPessoas.dbgFormas(ll_linha + 2, LI).Value = ""
                        Next
                    Next
                End With
        End Select
        ' wl_confirma is set only on this path and not by cancel. It is set after all rows are
        ' written back, just before the form is disposed.
        wl_confirma = True
        Me.Dispose()
    End Sub

    Private Sub cmdAjuda_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAjuda.Click
        ' wc_formhelp is set to this form's name before frmHelp is shown, so the help form can
        ' read it.
        wc_formhelp = Me.Name.ToString
        frmHelp.Show()
    End Sub
End Class
