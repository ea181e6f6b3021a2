''' <summary>
''' Shown at each start of the demonstration build (wl_demo). It only tells the demo limits.
''' </summary>
Public Class frmDemo

    Private Sub cmdOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOk.Click
        Me.Dispose()
    End Sub
End Class
