' Stand-in for the commercial DevExpress control suite (not available here): the editors, built
' on the WinForms controls that do the same job (TextBox, ComboBox, Button, GroupBox).

Namespace DevExpress.XtraEditors.Controls

    Public Enum ButtonPredefines
        Ellipsis = 0
        Combo = 2
    End Enum

    Public Class EditorButton
        Public Sub New()
            Me.New(ButtonPredefines.Ellipsis)
        End Sub

        Public Sub New(ByVal kind As ButtonPredefines)
            Me.Kind = kind
        End Sub

        Public Property Kind As ButtonPredefines
    End Class

End Namespace

Namespace DevExpress.XtraEditors.Mask

    Public Enum MaskType
        None = 0
        DateTimeAdvancingCaret = 2
    End Enum

    Public Class MaskProperties
        ''' <summary>
        ''' These settings are only stored. TextEdit here does not restrict typing by a mask, unlike
        ''' DevExpress editors, which enforce the mask while editing; only CalcEdit reads EditMask,
        ''' as a format string for its display.
        ''' </summary>
        Public Property EditMask As String = ""
        Public Property MaskType As MaskType
        Public Property UseMaskAsDisplayFormat As Boolean
    End Class

End Namespace

Namespace DevExpress.XtraEditors.Repository

    ''' <summary>Settings of an editor ("Properties"); the designers wrap them in BeginInit/EndInit.</summary>
    Public Class RepositoryItem
        Inherits System.ComponentModel.Component
        Implements System.ComponentModel.ISupportInitialize

        Public Property Name As String = ""
        Public ReadOnly Property Appearance As New Global.DevExpress.Utils.AppearanceObject
        Public ReadOnly Property AppearanceDisabled As New Global.DevExpress.Utils.AppearanceObject
        Public ReadOnly Property AppearanceFocused As New Global.DevExpress.Utils.AppearanceObject

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class RepositoryItemTextEdit
        Inherits RepositoryItem

        Public ReadOnly Property Buttons As New Global.DevExpress.Utils.DXCollection(Of Global.DevExpress.XtraEditors.Controls.EditorButton)
        Public ReadOnly Property Mask As New Global.DevExpress.XtraEditors.Mask.MaskProperties
        ''' <summary>
        ''' Stored only and never applied to the text, unlike DevExpress, where Properties.MaxLength
        ''' caps what can be typed; the inherited TextBox.MaxLength is a separate setting.
        ''' </summary>
        Public Property MaxLength As Integer
    End Class

    ''' <summary>Grid cells shown word-wrapped.</summary>
    Public Class RepositoryItemMemoEdit
        Inherits RepositoryItemTextEdit
    End Class

    Public Class RepositoryItemCalcEdit
        Inherits RepositoryItemTextEdit

        Public Property Precision As Integer = 2
    End Class

    Public Class RepositoryItemDateEdit
        Inherits RepositoryItemTextEdit

        Public ReadOnly Property VistaTimeProperties As New RepositoryItemTextEdit
    End Class

    Public Class RepositoryItemColorEdit
        Inherits RepositoryItemTextEdit

        ''' <summary>
        ''' Neither flag is read, and the list always holds the named, fully opaque, non-system
        ''' colours; DevExpress shows or hides its Custom and System colour tabs by them.
        ''' </summary>
        Public Property ShowCustomColors As Boolean = True
        Public Property ShowSystemColors As Boolean = True
    End Class

    Public Class RepositoryItemSpinEdit
        Inherits RepositoryItemTextEdit

        ''' <summary>
        ''' With no spin buttons here, Increment and IsFloatValue are never read; a DevExpress
        ''' SpinEdit steps its value by Increment from its buttons and the arrow keys.
        ''' </summary>
        Public Property Increment As Decimal = 1D
        Public Property IsFloatValue As Boolean = True
        Public Property MaxValue As Decimal
        Public Property MinValue As Decimal
    End Class

End Namespace

Namespace DevExpress.XtraEditors

    ''' <summary>A text box.</summary>
    Public Class TextEdit
        Inherits System.Windows.Forms.TextBox

        Private ReadOnly mProperties As New Global.DevExpress.XtraEditors.Repository.RepositoryItemTextEdit

        Public Event EditValueChanged As EventHandler

        Public ReadOnly Property Properties As Global.DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
            Get
                Return mProperties
            End Get
        End Property

        Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
            MyBase.OnTextChanged(e)
            RaiseEvent EditValueChanged(Me, EventArgs.Empty)
        End Sub
    End Class

    ''' <summary>A number box: Value holds the number; typed text updates it, leaving the box shows it formatted.</summary>
    Public Class CalcEdit
        Inherits TextEdit

        Private ReadOnly mProperties As New Global.DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
        Private mValor As Decimal
        Private mMostrando As Boolean

        ''' <summary>
        ''' No calculator popup opens, unlike in DevExpress CalcEdit, so the number can only be
        ''' typed.
        ''' </summary>
        Public Sub New()
            TextAlign = HorizontalAlignment.Right
            Mostra()
        End Sub

        Public Shadows ReadOnly Property Properties As Global.DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
            Get
                Return mProperties
            End Get
        End Property

        Public Property Value As Decimal
            Get
                Return mValor
            End Get
            Set(ByVal valor As Decimal)
                mValor = valor
                Mostra()
            End Set
        End Property

        Public Property EditValue As Object
            Get
                Return mValor
            End Get
            Set(ByVal valor As Object)
                If valor Is Nothing OrElse IsDBNull(valor) Then Me.Value = 0D Else Me.Value = CDec(valor)
            End Set
        End Property

        Private Sub Mostra()
            mMostrando = True
            If mProperties.Mask.EditMask = "" Then Text = mValor.ToString() Else Text = mValor.ToString(mProperties.Mask.EditMask)
            mMostrando = False
        End Sub

        Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
            If Not mMostrando Then
                Dim numero As Decimal
                If Text.Trim() = "" Then
                    mValor = 0D
                ElseIf Decimal.TryParse(Text, Globalization.NumberStyles.Number, Globalization.CultureInfo.CurrentCulture, numero) Then
                    mValor = numero
                End If
            End If
            MyBase.OnTextChanged(e)
        End Sub

        Protected Overrides Sub OnLostFocus(ByVal e As EventArgs)
            Mostra()
            MyBase.OnLostFocus(e)
        End Sub
    End Class

    ''' <summary>A date box: EditValue is Nothing when empty or a Date; DateTime gives Date.MinValue when empty.</summary>
    Public Class DateEdit
        Inherits TextEdit

        Private ReadOnly mProperties As New Global.DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
        Private mData As Object
        Private mMostrando As Boolean

        Public Shadows ReadOnly Property Properties As Global.DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
            Get
                Return mProperties
            End Get
        End Property

        Public Property EditValue As Object
            Get
                Return mData
            End Get
            Set(ByVal valor As Object)
                If valor Is Nothing OrElse IsDBNull(valor) Then mData = Nothing Else mData = CDate(valor)
                Mostra()
            End Set
        End Property

        Public Property DateTime As Date
            Get
                If mData Is Nothing Then Return Date.MinValue
                Return CDate(mData)
            End Get
            Set(ByVal valor As Date)
                EditValue = valor
            End Set
        End Property

        Private Sub Mostra()
            mMostrando = True
            ' Always shown in the current culture's short date pattern, with no calendar popup;
            ' Properties.Mask is not read, whereas DevExpress DateEdit formats and edits by its
            ' mask.
            If mData Is Nothing Then Text = "" Else Text = CDate(mData).ToString("d")
            mMostrando = False
        End Sub

        Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
            If Not mMostrando Then
                Dim data As Date
                If Date.TryParse(Text, data) Then mData = data.Date Else mData = Nothing
            End If
            MyBase.OnTextChanged(e)
        End Sub

        Protected Overrides Sub OnLostFocus(ByVal e As EventArgs)
            Mostra()
            MyBase.OnLostFocus(e)
        End Sub
    End Class

    ''' <summary>A number box with a spin range (range kept, not enforced).</summary>
    Public Class SpinEdit
        Inherits TextEdit

        Private ReadOnly mProperties As New Global.DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit

        Public Shadows ReadOnly Property Properties As Global.DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit
            Get
                Return mProperties
            End Get
        End Property

        Public Property EditValue As Object
            Get
                Dim numero As Decimal
                If Decimal.TryParse(Text, numero) Then Return numero
                Return 0D
            End Get
            Set(ByVal valor As Object)
                Text = Convert.ToString(valor)
            End Set
        End Property
    End Class

    ''' <summary>A colour picker listing the named colours; Color holds the choice.</summary>
    Public Class ColorEdit
        Inherits System.Windows.Forms.ComboBox

        Private ReadOnly mProperties As New Global.DevExpress.XtraEditors.Repository.RepositoryItemColorEdit
        Private mCor As System.Drawing.Color = System.Drawing.Color.Black
        Private mMostrando As Boolean

        Public Event EditValueChanged As EventHandler

        Public Sub New()
            DropDownStyle = ComboBoxStyle.DropDownList
            For Each conhecida As System.Drawing.KnownColor In [Enum].GetValues(GetType(System.Drawing.KnownColor))
                Dim cor As System.Drawing.Color = System.Drawing.Color.FromKnownColor(conhecida)
                If Not cor.IsSystemColor AndAlso cor.A = 255 Then Items.Add(cor.Name)
            Next
            Mostra()
        End Sub

        Public ReadOnly Property Properties As Global.DevExpress.XtraEditors.Repository.RepositoryItemColorEdit
            Get
                Return mProperties
            End Get
        End Property

        Public Property Color As System.Drawing.Color
            Get
                Return mCor
            End Get
            Set(ByVal valor As System.Drawing.Color)
                Dim mudou As Boolean = (valor <> mCor)
                mCor = valor
                Mostra()
                If mudou Then RaiseEvent EditValueChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property EditValue As Object
            Get
                Return mCor
            End Get
            Set(ByVal valor As Object)
                Me.Color = CType(valor, System.Drawing.Color)
            End Set
        End Property

        Private Sub Mostra()
            mMostrando = True
            SelectedIndex = Items.IndexOf(mCor.Name)
            mMostrando = False
        End Sub

        Protected Overrides Sub OnSelectedIndexChanged(ByVal e As EventArgs)
            MyBase.OnSelectedIndexChanged(e)
            If mMostrando OrElse SelectedIndex < 0 Then Return
            Dim escolhida As System.Drawing.Color = System.Drawing.Color.FromName(CStr(SelectedItem))
            If escolhida <> mCor Then
                mCor = escolhida
                RaiseEvent EditValueChanged(Me, EventArgs.Empty)
            End If
        End Sub
    End Class

    Public Class SimpleButton
        Inherits System.Windows.Forms.Button

        Public ReadOnly Property Appearance As New Global.DevExpress.Utils.AppearanceObject
    End Class

    Public Class GroupControl
        Inherits System.Windows.Forms.GroupBox
        Implements System.ComponentModel.ISupportInitialize

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraTab

    Public Class XtraTabPage
        Inherits System.Windows.Forms.TabPage
    End Class

    Public Class XtraTabControl
        Inherits System.Windows.Forms.TabControl
        Implements System.ComponentModel.ISupportInitialize

        Public Property SelectedTabPage As XtraTabPage
            Get
                Return TryCast(SelectedTab, XtraTabPage)
            End Get
            Set(ByVal pagina As XtraTabPage)
                SelectedTab = pagina
            End Set
        End Property

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
