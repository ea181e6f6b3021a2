' Stand-in for the commercial DevExpress control suite (not available here): shared appearance
' objects, plain properties that change nothing, and the collections the designers fill.

Namespace DevExpress.Utils

    ''' <summary>
    ''' Only Default and Center exist here; DevExpress's enum also has Near and Far.
    ''' </summary>
    Public Enum HorzAlignment
        [Default] = 0
        Center = 2
    End Enum

    Public Enum VertAlignment
        [Default] = 0
        Center = 2
    End Enum

    Public Enum WordWrap
        [Default] = 0
        NoWrap = 2
    End Enum

    Public Class AppearanceOptions
        Public Property UseBackColor As Boolean
        Public Property UseBorderColor As Boolean
        Public Property UseForeColor As Boolean
        Public Property UseFont As Boolean
        Public Property UseTextOptions As Boolean
    End Class

    Public Class TextOptions
        Public Property HAlignment As HorzAlignment
        Public Property VAlignment As VertAlignment
        Public Property WordWrap As WordWrap
    End Class

    Public Class AppearanceObject
        Public Property BackColor As System.Drawing.Color
        Public Property BackColor2 As System.Drawing.Color
        Public Property BorderColor As System.Drawing.Color
        Public Property ForeColor As System.Drawing.Color
        Public Property Font As System.Drawing.Font
        Public Property GradientMode As System.Drawing.Drawing2D.LinearGradientMode
        Public ReadOnly Property Options As New AppearanceOptions
        Public ReadOnly Property TextOptions As New TextOptions
    End Class

    ''' <summary>A list that the designer code fills with AddRange.</summary>
    Public Class DXCollection(Of T)
        Inherits System.Collections.ObjectModel.Collection(Of T)

        Public Sub AddRange(ByVal itens() As T)
            For Each item As T In itens
                Add(item)
            Next
        End Sub
    End Class

End Namespace

Namespace DevExpress.Data

    ''' <summary>
    ''' Only these two exist; DevExpress's enum also has Sum, Min, Max, Average and Custom.
    ''' </summary>
    Public Enum SummaryItemType
        None = 6
        Count = 3
    End Enum

End Namespace
