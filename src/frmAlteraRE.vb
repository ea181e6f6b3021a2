''' <summary>
''' Lets the user edit the item number and description of the row currently selected in
''' frmOrcamentoRE's dbgBens grid. On load it copies that row's ITEM and DESCRICAO cells into the
''' two text boxes. On confirm it validates the boxes, writes them back to the same row, sets
''' wl_confirma to True and disposes itself. Cancel disposes without touching the grid or
''' wl_confirma. The grid's current row must not change while this form is open, because load and
''' confirm both index by it.
''' </summary>
Public Class frmAlteraRE

    Private Sub frmAlteraRE_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim k As Integer

        With frmOrcamentoRE.dbgBens
            k = .CurrentRow.Index
            txtItem.Text = .Item("ITEM", k).Value
            txtBem.Text = .Item("DESCRICAO", k).Value
        End With

    End Sub

    Private Sub cmdCancela_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancela.Click
        Me.Dispose()
    End Sub

    Private Sub cmdConfirma_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdConfirma.Click
        If txtItem.Text = "" Then
            Call mensagem("Informe o número do item.")
            Exit Sub
        End If

        Dim i As Integer
        For i = 0 To frmOrcamentoRE.dbgBens.Rows.Count - 1
            ' The current row is skipped, so confirming the row's own unchanged number is not
            ' reported as a duplicate.
            If txtItem.Text = frmOrcamentoRE.dbgBens.Item("ITEM", i).Value And Not i = frmOrcamentoRE.dbgBens.CurrentRow.Index Then
                Call mensagem("Já foi utilizado este número de item. Informe outro número.")
                Exit Sub
            End If
        Next

        If txtBem.Text = "" Then
            Call mensagem("Informe a descrição do bem segurado.")
            Exit Sub
        End If

        With frmOrcamentoRE
            .dbgBens.Item("ITEM", .dbgBens.CurrentRow.Index).Value = txtItem.Text
            .dbgBens.Item("DESCRICAO", .dbgBens.CurrentRow.Index).Value = txtBem.Text
        End With

        ' Reached only after all checks pass and the row is updated.
        wl_confirma = True
        Me.Dispose()

    End Sub

    Private Sub txtItem_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtItem.KeyPress
        e.Handled = so_numeros(e, txtItem)
        Call muda_enter(e, txtBem)
    End Sub

    Private Sub txtItem_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtItem.LostFocus
        ' Each time focus leaves the box, its text is reformatted by strzero with width 5.
        txtItem.Text = strzero(txtItem.Text, 5)
    End Sub

    Private Sub txtBem_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtBem.KeyPress
        Call muda_enter(e, cmdConfirma)
    End Sub

    Private Sub cmdAjuda_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAjuda.Click
        wc_formhelp = Me.Name.ToString
        Call frmHelp.Show()
    End Sub
End Class
