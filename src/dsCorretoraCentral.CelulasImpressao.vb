' Styles DevExpress report table cells from a single settings row and turns line breaks in text
' into HTML markup. Each def_ routine reads row 0 of the "corretora" table in the supplied DataSet
' and passes its colour-name columns through Color.FromName into the ByRef cells. Title routines
' use corletratit and corceltit, description routines use corletrades and corceldes, and all of
' them use corborda for borders. The multi-column routines also read module-level wn_qtdcolunas,
' larg_tit, larg_cel and larg_celcobi to decide which of six value cells stay and how wide each
' is. Every def_ routine returns True, so a problem shows up as an exception rather than as False.
Option Strict Off
Option Explicit On

Imports System.Data.SqlClient 

Partial Module dsCorretoraCentral

    ''' <summary>
    ''' Formats a title row made of one label cell and up to six value cells. It puts titulo in the
    ''' label, colours all seven cells, then hides, disposes and sizes the value cells according to
    ''' wn_qtdcolunas. All seven cells must be non-Nothing on entry, because colours are assigned
    ''' before any disposal.
    ''' </summary>
    Public Function def_celula_tit(ByVal ds As DataSet, _
                                    ByVal titulo As String, _
                                    ByRef celdes As Global.DevExpress.XtraReports.UI.XRTableCell, ByRef celcol1 As Global.DevExpress.XtraReports.UI.XRTableCell, ByRef celcol2 As Global.DevExpress.XtraReports.UI.XRTableCell, ByRef celcol3 As Global.DevExpress.XtraReports.UI.XRTableCell, ByRef celcol4 As Global.DevExpress.XtraReports.UI.XRTableCell, ByRef celcol5 As Global.DevExpress.XtraReports.UI.XRTableCell, ByRef celcol6 As Global.DevExpress.XtraReports.UI.XRTableCell) As Boolean

        celdes.Text = titulo

        ' Throws if the table is absent or has no rows. CStr also throws if a colour column holds
        ' DBNull.
        Dim drc As DataRow = ds.Tables("corretora").Rows(0)

        ' Color.FromName takes a colour name as stored in the row. A name it does not recognise
        ' gives an unknown colour rather than an error.
        celdes.ForeColor = Color.FromName(CStr(drc("corletratit")))
        celcol1.ForeColor = Color.FromName(CStr(drc("corletratit")))
        celcol2.ForeColor = Color.FromName(CStr(drc("corletratit")))
        celcol3.ForeColor = Color.FromName(CStr(drc("corletratit")))
        celcol4.ForeColor = Color.FromName(CStr(drc("corletratit")))
        celcol5.ForeColor = Color.FromName(CStr(drc("corletratit")))
        celcol6.ForeColor = Color.FromName(CStr(drc("corletratit")))

        celdes.BackColor = Color.FromName(CStr(drc("corceltit")))
        celcol1.BackColor = Color.FromName(CStr(drc("corceltit")))
        celcol2.BackColor = Color.FromName(CStr(drc("corceltit")))
        celcol3.BackColor = Color.FromName(CStr(drc("corceltit")))
        celcol4.BackColor = Color.FromName(CStr(drc("corceltit")))
        celcol5.BackColor = Color.FromName(CStr(drc("corceltit")))
        celcol6.BackColor = Color.FromName(CStr(drc("corceltit")))

        celdes.BorderColor = Color.FromName(CStr(drc("corborda")))
        celcol1.BorderColor = Color.FromName(CStr(drc("corborda")))
        celcol2.BorderColor = Color.FromName(CStr(drc("corborda")))
        celcol3.BorderColor = Color.FromName(CStr(drc("corborda")))
        celcol4.BorderColor = Color.FromName(CStr(drc("corborda")))
        celcol5.BorderColor = Color.FromName(CStr(drc("corborda")))
        celcol6.BorderColor = Color.FromName(CStr(drc("corborda")))
        drc = Nothing

        ' A value cell stays visible only when its position is within the column count. For
        ' example, wn_qtdcolunas = 3 keeps celcol2 and celcol3 visible and hides celcol4 to
        ' celcol6.
        celcol2.Visible = CBool(IIf(wn_qtdcolunas > 1, True, False))
        celcol3.Visible = CBool(IIf(wn_qtdcolunas > 2, True, False))
        celcol4.Visible = CBool(IIf(wn_qtdcolunas > 3, True, False))
        celcol5.Visible = CBool(IIf(wn_qtdcolunas > 4, True, False))
        celcol6.Visible = CBool(IIf(wn_qtdcolunas > 5, True, False))

        ' Cells beyond the column count are disposed, not just hidden. The width assignments below
        ' are guarded with the matching > tests, so a disposed cell is never touched again.
        ' celcol1 is never disposed.
        If wn_qtdcolunas < 2 Then
            celcol2.Dispose()
        End If
        If wn_qtdcolunas < 3 Then
            celcol3.Dispose()
        End If
        If wn_qtdcolunas < 4 Then
            celcol4.Dispose()
        End If
        If wn_qtdcolunas < 5 Then
            celcol5.Dispose()
        End If
        If wn_qtdcolunas < 6 Then
            celcol6.Dispose()
        End If

        ' celdes takes the label width larg_tit and each remaining value cell takes larg_cel. CInt
        ' rounds the module values to whole units.
        celdes.Width = CInt(larg_tit)
        celcol1.Width = CInt(larg_cel)
        If wn_qtdcolunas > 1 Then celcol2.Width = CInt(larg_cel)
        If wn_qtdcolunas > 2 Then celcol3.Width = CInt(larg_cel)
        If wn_qtdcolunas > 3 Then celcol4.Width = CInt(larg_cel)
        If wn_qtdcolunas > 4 Then celcol5.Width = CInt(larg_cel)
        If wn_qtdcolunas > 5 Then celcol6.Width = CInt(larg_cel)
        celdes.Width = CInt(larg_tit)
        celcol1.Width = CInt(larg_cel)
        If wn_qtdcolunas > 1 Then celcol2.Width = CInt(larg_cel)
        If wn_qtdcolunas > 2 Then celcol3.Width = CInt(larg_cel)
        If wn_qtdcolunas > 3 Then celcol4.Width = CInt(larg_cel)
        If wn_qtdcolunas > 4 Then celcol5.Width = CInt(larg_cel)
        If wn_qtdcolunas > 5 Then celcol6.Width = CInt(larg_cel)

        Return True
    End Function

    ''' <summary>
    ''' Formats a description (data) row with the same cell layout as def_celula_tit, using the
    ''' description colours. It does not set Visible or any text. Unused value cells are only
    ''' disposed, so callers that need them hidden must rely on the disposal.
    ''' </summary>
    Public Function def_celula_des(ByVal ds As DataSet, _
                                    ByRef celdes As Global.DevExpress.XtraReports.UI.XRTableCell, ByRef celcol1 As Global.DevExpress.XtraReports.UI.XRTableCell, ByRef celcol2 As Global.DevExpress.XtraReports.UI.XRTableCell, ByRef celcol3 As Global.DevExpress.XtraReports.UI.XRTableCell, ByRef celcol4 As Global.DevExpress.XtraReports.UI.XRTableCell, ByRef celcol5 As Global.DevExpress.XtraReports.UI.XRTableCell, ByRef celcol6 As Global.DevExpress.XtraReports.UI.XRTableCell) As Boolean

        celdes.Width = CInt(larg_tit)

        ' Same settings row as the title routine. Description text, fill and border colours come
        ' from corletrades, corceldes and corborda.
        Dim drc As DataRow = ds.Tables("corretora").Rows(0)

        celdes.ForeColor = Color.FromName(CStr(drc("corletrades")))
        celcol1.ForeColor = Color.FromName(CStr(drc("corletrades")))
        celcol2.ForeColor = Color.FromName(CStr(drc("corletrades")))
        celcol3.ForeColor = Color.FromName(CStr(drc("corletrades")))
        celcol4.ForeColor = Color.FromName(CStr(drc("corletrades")))
        celcol5.ForeColor = Color.FromName(CStr(drc("corletrades")))
        celcol6.ForeColor = Color.FromName(CStr(drc("corletrades")))

        celdes.BackColor = Color.FromName(CStr(drc("corceldes")))
        celcol1.BackColor = Color.FromName(CStr(drc("corceldes")))
        celcol2.BackColor = Color.FromName(CStr(drc("corceldes")))
        celcol3.BackColor = Color.FromName(CStr(drc("corceldes")))
        celcol4.BackColor = Color.FromName(CStr(drc("corceldes")))
        celcol5.BackColor = Color.FromName(CStr(drc("corceldes")))
        celcol6.BackColor = Color.FromName(CStr(drc("corceldes")))

        celdes.BorderColor = Color.FromName(CStr(drc("corborda")))
        celcol1.BorderColor = Color.FromName(CStr(drc("corborda")))
        celcol2.BorderColor = Color.FromName(CStr(drc("corborda")))
        celcol3.BorderColor = Color.FromName(CStr(drc("corborda")))
        celcol4.BorderColor = Color.FromName(CStr(drc("corborda")))
        celcol5.BorderColor = Color.FromName(CStr(drc("corborda")))
        celcol6.BorderColor = Color.FromName(CStr(drc("corborda")))
        drc = Nothing

        ' The disposal thresholds match def_celula_tit, so title and description rows of one table
        ' end up with the same number of cells.
        If wn_qtdcolunas < 2 Then
            celcol2.Dispose()
        End If
        If wn_qtdcolunas < 3 Then
            celcol3.Dispose()
        End If
        If wn_qtdcolunas < 4 Then
            celcol4.Dispose()
        End If
        If wn_qtdcolunas < 5 Then
            celcol5.Dispose()
        End If
        If wn_qtdcolunas < 6 Then
            celcol6.Dispose()
        End If

        celdes.Width = CInt(larg_tit)
        celcol1.Width = CInt(larg_cel)
        If wn_qtdcolunas > 1 Then celcol2.Width = CInt(larg_cel)
        If wn_qtdcolunas > 2 Then celcol3.Width = CInt(larg_cel)
        If wn_qtdcolunas > 3 Then celcol4.Width = CInt(larg_cel)
        If wn_qtdcolunas > 4 Then celcol5.Width = CInt(larg_cel)
        If wn_qtdcolunas > 5 Then celcol6.Width = CInt(larg_cel)
        celdes.Width = CInt(larg_tit)
        celcol1.Width = CInt(larg_cel)
        If wn_qtdcolunas > 1 Then celcol2.Width = CInt(larg_cel)
        If wn_qtdcolunas > 2 Then celcol3.Width = CInt(larg_cel)
        If wn_qtdcolunas > 3 Then celcol4.Width = CInt(larg_cel)
        If wn_qtdcolunas > 4 Then celcol5.Width = CInt(larg_cel)
        If wn_qtdcolunas > 5 Then celcol6.Width = CInt(larg_cel)

        Return True
    End Function

    ''' <summary>
    ''' Formats a two-cell row, an item label plus one wide description. The label gets the title
    ''' width larg_tit and the description gets larg_celcobi. There is no column-count handling
    ''' here, so the row shape does not depend on wn_qtdcolunas.
    ''' </summary>
    Public Function def_cobitem_des(ByVal ds As DataSet, _
                                    ByRef celitem As Global.DevExpress.XtraReports.UI.XRTableCell, _
                                    ByRef celdes As Global.DevExpress.XtraReports.UI.XRTableCell) As Boolean

        celitem.Width = CInt(larg_tit)
        celdes.Width = CInt(larg_celcobi)

        Dim drc As DataRow = ds.Tables("corretora").Rows(0)

        celitem.ForeColor = Color.FromName(CStr(drc("corletrades")))
        celdes.ForeColor = Color.FromName(CStr(drc("corletrades")))
        celitem.BackColor = Color.FromName(CStr(drc("corceldes")))
        celdes.BackColor = Color.FromName(CStr(drc("corceldes")))
        celitem.BorderColor = Color.FromName(CStr(drc("corborda")))
        celdes.BorderColor = Color.FromName(CStr(drc("corborda")))
        drc = Nothing

        Return True
    End Function

    ''' <summary>
    ''' Prepares a row that carries only borders and widths, with no fore or back colours. Unused
    ''' value cells are disposed first, and borders and widths are then applied only to cells that
    ''' still exist.
    ''' </summary>
    Public Function def_celula_logo(ByVal ds As DataSet, ByRef celdes As _
        Global.DevExpress.XtraReports.UI.XRTableCell, _
                                     ByRef celcol1 As _
                                     Global.DevExpress.XtraReports.UI.XRTableCell, _
                                     ByRef celcol2 As _
                                     Global.DevExpress.XtraReports.UI.XRTableCell, _
                                     ByRef celcol3 As _
                                     Global.DevExpress.XtraReports.UI.XRTableCell, _
                                     ByRef celcol4 As _
                                     Global.DevExpress.XtraReports.UI.XRTableCell, _
                                     ByRef celcol5 As _
                                     Global.DevExpress.XtraReports.UI.XRTableCell, _
                                     ByRef celcol6 As _
                                     Global.DevExpress.XtraReports.UI.XRTableCell) As Boolean

        If wn_qtdcolunas < 2 Then
            celcol2.Dispose()
        End If
        If wn_qtdcolunas < 3 Then
            celcol3.Dispose()
        End If
        If wn_qtdcolunas < 4 Then
            celcol4.Dispose()
        End If
        If wn_qtdcolunas < 5 Then
            celcol5.Dispose()
        End If
        If wn_qtdcolunas < 6 Then
            celcol6.Dispose()
        End If

        ' celdes and celcol1 are sized before the colour row is read. They are sized again further
        ' down together with the other cells.
        celdes.Width = CInt(larg_tit)
        celcol1.Width = CInt(larg_cel)

        Dim drc As DataRow = ds.Tables("corretora").Rows(0)
        ' The > 0 guard means a column count of zero or less leaves the borders of celdes and
        ' celcol1 unchanged, while their widths are still set.
        If wn_qtdcolunas > 0 Then celdes.BorderColor = Color.FromName(CStr(drc("corborda")))
        If wn_qtdcolunas > 0 Then celcol1.BorderColor = Color.FromName(CStr(drc("corborda")))
        ' Each test mirrors the disposal condition above, so a border colour is set only on cells
        ' that were kept. For example, wn_qtdcolunas = 2 colours celdes, celcol1 and celcol2.
        If wn_qtdcolunas > 1 Then celcol2.BorderColor = Color.FromName(CStr(drc("corborda")))
        If wn_qtdcolunas > 2 Then celcol3.BorderColor = Color.FromName(CStr(drc("corborda")))
        If wn_qtdcolunas > 3 Then celcol4.BorderColor = Color.FromName(CStr(drc("corborda")))
        If wn_qtdcolunas > 4 Then celcol5.BorderColor = Color.FromName(CStr(drc("corborda")))
        If wn_qtdcolunas > 5 Then celcol6.BorderColor = Color.FromName(CStr(drc("corborda")))
        drc = Nothing

        If wn_qtdcolunas > 1 Then celcol2.Width = CInt(larg_cel)
        If wn_qtdcolunas > 2 Then celcol3.Width = CInt(larg_cel)
        If wn_qtdcolunas > 3 Then celcol4.Width = CInt(larg_cel)
        If wn_qtdcolunas > 4 Then celcol5.Width = CInt(larg_cel)
        If wn_qtdcolunas > 5 Then celcol6.Width = CInt(larg_cel)

        celdes.Width = CInt(larg_tit)
        celcol1.Width = CInt(larg_cel)
        If wn_qtdcolunas > 1 Then celcol2.Width = CInt(larg_cel)
        If wn_qtdcolunas > 2 Then celcol3.Width = CInt(larg_cel)
        If wn_qtdcolunas > 3 Then celcol4.Width = CInt(larg_cel)
        If wn_qtdcolunas > 4 Then celcol5.Width = CInt(larg_cel)
        If wn_qtdcolunas > 5 Then celcol6.Width = CInt(larg_cel)

        Return True
    End Function

    ''' <summary>
    ''' Single-cell version of the title styling. It sets colours only and leaves text, width and
    ''' visibility as they are.
    ''' </summary>
    Public Function def_celulau_tit(ByVal ds As DataSet, ByRef celdes As _
        Global.DevExpress.XtraReports.UI.XRTableCell) As Boolean

        Dim drc As DataRow = ds.Tables("corretora").Rows(0)

        celdes.ForeColor = Color.FromName(CStr(drc("corletratit")))
        celdes.BackColor = Color.FromName(CStr(drc("corceltit")))
        celdes.BorderColor = Color.FromName(CStr(drc("corborda")))
        drc = Nothing

        Return True
    End Function

    ''' <summary>
    ''' Single-cell version of the description styling. Like the title variant, it changes only the
    ''' three colours.
    ''' </summary>
    Public Function def_celulau_des(ByVal ds As DataSet, ByRef celdes As _
        Global.DevExpress.XtraReports.UI.XRTableCell) As Boolean

        Dim drc As DataRow = ds.Tables("corretora").Rows(0)

        celdes.ForeColor = Color.FromName(CStr(drc("corletrades")))
        celdes.BackColor = Color.FromName(CStr(drc("corceldes")))
        celdes.BorderColor = Color.FromName(CStr(drc("corborda")))
        drc = Nothing

        Return True
    End Function

    ''' <summary>
    ''' Converts the text for HTML display by replacing each carriage return with "&lt;br&gt;" and
    ''' copying every other character unchanged. For example, "a" &amp; vbCrLf &amp; "b" becomes
    ''' "a&lt;br&gt;b". Empty or all-space input returns "".
    ''' </summary>
    Public Function texto_enter(ByVal wc_texto As String) As String

        Dim wi_I As Long
        Dim wc_retorno As String = ""

        ' Trim removes leading and trailing spaces before the scan, so padding never reaches the
        ' output.
        wc_texto = Trim(wc_texto)

        ' The loop uses 1-based Mid indexing, so the character positions run from 1 to Len.
        For wi_I = 1 To Len(wc_texto)
            If Mid(wc_texto, wi_I, 1) = Chr(13) Then
                wc_retorno = wc_retorno & "<br>"
                ' Advancing the counter here, on top of the Next step, skips the character right
                ' after each CR. This drops the LF of a CR LF pair. A lone LF that has no CR
                ' before it is copied through unchanged.
                wi_I = wi_I + 1
            Else
                wc_retorno = wc_retorno & Mid(wc_texto, wi_I, 1)
            End If
        Next
        Return wc_retorno

    End Function

End Module
