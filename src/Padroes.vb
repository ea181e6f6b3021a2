Module Padroes

    ''' <summary>
    ''' Tail (where/order by) of the query of a "padrão" list. wc_tipo "O" is observacoes, the list
    ''' of frmObs, the one caller. With wl_todosramos every branch is listed (the RAMO column shows
    ''' "TODOS" or the branch); without it only the general rows and those of the branch in @pramo.
    ''' wl_ordena orders by ordem, then by wc_campochave. wl_padrao1 and wl_padrao2 change nothing:
    ''' the one call passes False for both and nothing shows what True would add.
    ''' </summary>
    Public Function fc_sql_padrao(ByVal wl_padrao1 As Boolean, ByVal wl_padrao2 As Boolean, ByVal wl_ordena As Boolean, ByVal wc_campochave As String, ByVal wl_todosramos As Boolean, ByVal wc_tipo As String) As String
        Dim wc_tabela As String = ""
        Dim wc_sql As String = ""
        Select Case wc_tipo
            Case "O"
                wc_tabela = "observacoes"
        End Select
        If Not wl_todosramos Then
            wc_sql = "where (" & wc_tabela & ".ramoseg=0 or " & wc_tabela & ".ramoseg=@pramo) "
        End If
        If wl_ordena Then
            wc_sql = wc_sql & "order by " & wc_tabela & ".ordem," & wc_tabela & "." & wc_campochave
        End If
        Return wc_sql
    End Function

End Module
