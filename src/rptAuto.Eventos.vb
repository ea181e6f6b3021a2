' Before the description cell prints, a row whose text reads TOTAL has that cell and its six
' column cells switched to bold 7-point Tahoma.
Imports DevExpress.XtraReports.UI
Imports System.Drawing.Printing
Partial Public Class rptAuto
    Inherits DevExpress.XtraReports.UI.XtraReport

    Private Sub celPagDes_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles celPagDes.BeforePrint
        ' Trim lets padded text such as " TOTAL " still match.
        If Trim(celPagDes.Text) = "TOTAL" Then
            celPagDes.Font = New Font("Tahoma", 7, FontStyle.Bold)
            ' The column cells change along with the description cell, so the whole total row
            ' prints bold.
            celPagcol1.Font = New Font("Tahoma", 7, FontStyle.Bold)
            celPagcol2.Font = New Font("Tahoma", 7, FontStyle.Bold)
            celPagcol3.Font = New Font("Tahoma", 7, FontStyle.Bold)
            celPagcol4.Font = New Font("Tahoma", 7, FontStyle.Bold)
            celPagcol5.Font = New Font("Tahoma", 7, FontStyle.Bold)
            celPagcol6.Font = New Font("Tahoma", 7, FontStyle.Bold)
        End If
    End Sub
End Class
