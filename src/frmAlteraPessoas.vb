' Edits one row (name, birth date, age) of the insured-people grid dbgBens on one of two quote
' forms. wn_tipoorcamento picks the form: 3 selects frmOrcamentoPessoas, and any other value
' selects frmOrcamentoSaude. Load copies the grid's current row into the editors. Confirm
' validates the editors, writes them back to that same current row, sets wl_confirma to True and
' disposes the form. Leaving the date editor recomputes the age, and Enter moves focus from name
' to date to age to the confirm button.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraContainer
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors.Controls
Public Class frmAlteraPessoas

    Private Sub frmAlteraPessoas_Load(ByVal sender As System.Object, _
                  ByVal e As System.EventArgs) Handles MyBase.Load
        Dim wn_linha As Integer

        ' wn_tipoorcamento is read again in cmdConfirma_Click, and both handlers index by
        ' CurrentRow, so neither may change while this form is open or the edit goes to a
        ' different grid or row.
        If wn_tipoorcamento = 3 Then
            With frmOrcamentoPessoas.dbgBens
                wn_linha = .CurrentRow.Index
                txtBem.Text = .Item("NOME", wn_linha).Value
                ' A value that is not a date, such as an empty string, leaves the editor blank
                ' instead of failing in CDate.
                If IsDate(.Item("NASCIMENTO", wn_linha).Value) Then
                    dteNascimento.DateTime = CDate(.Item("NASCIMENTO", wn_linha).Value)
                Else
                    dteNascimento.EditValue = Nothing
                End If

                txtIdade.Text = .Item("IDADE", wn_linha).Value
            End With
        Else
            With frmOrcamentoSaude.dbgBens
                wn_linha = .CurrentRow.Index
                txtBem.Text = .Item("NOME", wn_linha).Value
                If IsDate(.Item("NASCIMENTO", wn_linha).Value) Then
                    dteNascimento.DateTime = CDate(.Item("NASCIMENTO", wn_linha).Value)
                Else
                    dteNascimento.EditValue = Nothing
                End If

                txtIdade.Text = .Item("IDADE", wn_linha).Value
            End With
        End If

    End Sub

    Private Sub cmdCancela_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancela.Click
        ' Closes without writing to the grid or setting wl_confirma.
        Me.Dispose()

    End Sub

    Private Sub cmdConfirma_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdConfirma.Click
        If txtBem.Text = "" Then
            mensagem("Informe o nome do segurado.")
            Exit Sub
        End If
        ' Only a birth date after today is rejected here.
        If data_1_maior_2(dteNascimento.DateTime, Today()) Then
            mensagem("Data de nascimento não pode ser maior que a data de hoje.")
            Exit Sub
        End If

        If wn_tipoorcamento = 3 Then
            With frmOrcamentoPessoas
                .dbgBens.Item("NOME", .dbgBens.CurrentRow.Index).Value = txtBem.Text
                ' A cleared editor stores an empty string in NASCIMENTO, the same blank value that
                ' Load accepts.
                If dteNascimento.EditValue <> Nothing Then
                    .dbgBens.Item("NASCIMENTO", .dbgBens.CurrentRow.Index).Value = formatdate(dteNascimento.DateTime)
                Else
                    .dbgBens.Item("NASCIMENTO", .dbgBens.CurrentRow.Index).Value = ""
                End If
                .dbgBens.Item("IDADE", .dbgBens.CurrentRow.Index).Value = txtIdade.Text


            End With
        Else
            With frmOrcamentoSaude
                .dbgBens.Item("NOME", .dbgBens.CurrentRow.Index).Value = txtBem.Text
                If dteNascimento.EditValue <> Nothing Then
                    .dbgBens.Item("NASCIMENTO", .dbgBens.CurrentRow.Index).Value = formatdate(dteNascimento.DateTime)
                Else
                    .dbgBens.Item("NASCIMENTO", .dbgBens.CurrentRow.Index).Value = ""
                End If
                .dbgBens.Item("IDADE", .dbgBens.CurrentRow.Index).Value = txtIdade.Text


            End With
        End If
        ' wl_confirma tells confirmation apart from cancellation, since cmdCancela_Click never
        ' sets it.
        wl_confirma = True
        Me.Dispose()
    End Sub

    Private Sub txtBem_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtBem.KeyPress
        muda_enter(e, dteNascimento)


    End Sub

    Private Sub dteNascimento_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles dteNascimento.KeyPress
        muda_enter(e, txtIdade)

    End Sub

    Private Sub dteNascimento_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles dteNascimento.LostFocus
        Dim x As Integer
        ' The age is refilled only for a non-blank date that is not after today.
        If data_1_menorigual_2(dteNascimento.DateTime, Today()) Then
            If dteNascimento.EditValue <> Nothing Then
                x = calcula_idade(dteNascimento.DateTime)

                ' A result of 100 or more leaves txtIdade unchanged; for example, if calcula_idade
                ' returns 105, the previously typed age stays.
                If x < 100 Then
                    txtIdade.Text = x
                End If
            End If
        End If


    End Sub

    Private Sub txtIdade_KeyPress1(ByVal sender As Object, _
        ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtIdade.KeyPress
        ' muda_enter receives the same e after so_numeros has set Handled, so Enter here moves
        ' focus to cmdConfirma.
        e.Handled = so_numeros(e, txtIdade)
        muda_enter(e, cmdConfirma)

    End Sub

    Private Sub cmdAjuda_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAjuda.Click
        ' The form's name is stored in wc_formhelp before frmHelp is shown.
        wc_formhelp = Me.Name.ToString
        frmHelp.Show()

    End Sub
End Class
