' Stand-in for the commercial DevExpress control suite (not available here): the grid, shown
' through a WinForms DataGridView bound to the same data source.

Namespace DevExpress.XtraGrid.Columns

    Public Class OptionsColumn
        Public Property AllowEdit As Boolean = True
        Public Property AllowFocus As Boolean = True
    End Class

    Public Class GridColumn
        Inherits System.ComponentModel.Component

        Public Property Name As String = ""
        Public Property Caption As String = ""
        Public Property FieldName As String = ""
        Public Property Visible As Boolean
        Public Property VisibleIndex As Integer = -1
        Public Property Width As Integer = 75
        Public Property MinWidth As Integer = 20
        Public Property ColumnEdit As Global.DevExpress.XtraEditors.Repository.RepositoryItem
        Public ReadOnly Property OptionsColumn As New OptionsColumn
        Public ReadOnly Property SummaryItem As New Global.DevExpress.XtraGrid.GridColumnSummaryItem
        Public ReadOnly Property AppearanceCell As New Global.DevExpress.Utils.AppearanceObject
        Public ReadOnly Property AppearanceHeader As New Global.DevExpress.Utils.AppearanceObject
    End Class

End Namespace

Namespace DevExpress.XtraGrid.Views.Base

    Public Class BaseView
        Inherits System.ComponentModel.Component
        Implements System.ComponentModel.ISupportInitialize

        Public Property Name As String = ""
        Public Property GridControl As Global.DevExpress.XtraGrid.GridControl

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
            If GridControl IsNot Nothing Then GridControl.Monta()
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraGrid.Views.Grid

    Public Class GridOptionsView
        Public Property EnableAppearanceEvenRow As Boolean
        Public Property EnableAppearanceOddRow As Boolean
        Public Property ShowFooter As Boolean
        Public Property ShowGroupPanel As Boolean = True
        Public Property ShowIndicator As Boolean = True
    End Class

    Public Class GridViewAppearances
        Public ReadOnly Property ColumnFilterButton As New Global.DevExpress.Utils.AppearanceObject
        Public ReadOnly Property ColumnFilterButtonActive As New Global.DevExpress.Utils.AppearanceObject
        Public ReadOnly Property Empty As New Global.DevExpress.Utils.AppearanceObject
        Public ReadOnly Property EvenRow As New Global.DevExpress.Utils.AppearanceObject
        Public ReadOnly Property FilterCloseButton As New Global.DevExpress.Utils.AppearanceObject
        Public ReadOnly Property FilterPanel As New Global.DevExpress.Utils.AppearanceObject
        Public ReadOnly Property FixedLine As New Global.DevExpress.Utils.AppearanceObject
        Public ReadOnly Property FocusedCell As New Global.DevExpress.Utils.AppearanceObject
        Public ReadOnly Property FocusedRow As New Global.DevExpress.Utils.AppearanceObject
        Public ReadOnly Property FooterPanel As New Global.DevExpress.Utils.AppearanceObject
        Public ReadOnly Property GroupButton As New Global.DevExpress.Utils.AppearanceObject
        Public ReadOnly Property GroupFooter As New Global.DevExpress.Utils.AppearanceObject
        Public ReadOnly Property GroupPanel As New Global.DevExpress.Utils.AppearanceObject
        Public ReadOnly Property GroupRow As New Global.DevExpress.Utils.AppearanceObject
        Public ReadOnly Property HeaderPanel As New Global.DevExpress.Utils.AppearanceObject
        Public ReadOnly Property HideSelectionRow As New Global.DevExpress.Utils.AppearanceObject
        Public ReadOnly Property HorzLine As New Global.DevExpress.Utils.AppearanceObject
        Public ReadOnly Property OddRow As New Global.DevExpress.Utils.AppearanceObject
        Public ReadOnly Property Preview As New Global.DevExpress.Utils.AppearanceObject
        Public ReadOnly Property Row As New Global.DevExpress.Utils.AppearanceObject
        Public ReadOnly Property RowSeparator As New Global.DevExpress.Utils.AppearanceObject
        Public ReadOnly Property SelectedRow As New Global.DevExpress.Utils.AppearanceObject
        Public ReadOnly Property VertLine As New Global.DevExpress.Utils.AppearanceObject
    End Class

    ''' <summary>The columns and rows shown by a GridControl. Row handles are positions in the bound list (no sorting, no grouping).</summary>
    Public Class GridView
        Inherits Global.DevExpress.XtraGrid.Views.Base.BaseView

        Public ReadOnly Property Appearance As New GridViewAppearances
        Public ReadOnly Property OptionsView As New GridOptionsView
        Public ReadOnly Property Columns As New Global.DevExpress.Utils.DXCollection(Of Global.DevExpress.XtraGrid.Columns.GridColumn)
        Public Property RowHeight As Integer = -1
        Public Property RowSeparatorHeight As Integer

        ''' <summary>Number of rows in the bound list.</summary>
        Public ReadOnly Property RowCount As Integer
            Get
                If GridControl Is Nothing Then Return 0
                Return GridControl.QuantasLinhas()
            End Get
        End Property

        ''' <summary>Handle (list position) of the focused row; -1 when there is none.</summary>
        Public Property FocusedRowHandle As Integer
            Get
                If GridControl Is Nothing Then Return -1
                Return GridControl.LinhaAtual()
            End Get
            Set(ByVal linha As Integer)
                If GridControl IsNot Nothing Then GridControl.MudaLinhaAtual(linha)
            End Set
        End Property

        ''' <summary>Index in the data source of the row with that handle; -1 when no such row.</summary>
        Public Function GetDataSourceRowIndex(ByVal rowHandle As Integer) As Integer
            If rowHandle < 0 OrElse rowHandle >= RowCount Then Return -1
            Return rowHandle
        End Function

        ''' <summary>Index in the data source of the focused row; -1 when there is none.</summary>
        Public Function GetFocusedDataSourceRowIndex() As Integer
            Return GetDataSourceRowIndex(FocusedRowHandle)
        End Function
    End Class

End Namespace

Namespace DevExpress.XtraGrid

    Public Class GridColumnSummaryItem
        Public Property SummaryType As Global.DevExpress.Data.SummaryItemType = Global.DevExpress.Data.SummaryItemType.None
        Public Property DisplayFormat As String = ""
    End Class

    ''' <summary>Shows the rows of DataSource through its MainView's visible columns, with a count footer.</summary>
    Public Class GridControl
        Inherits System.Windows.Forms.Control
        Implements System.ComponentModel.ISupportInitialize

        Private ReadOnly mGrade As New System.Windows.Forms.DataGridView
        Private ReadOnly mRodape As New System.Windows.Forms.Label
        Private mDataSource As Object
        Private mFonte As System.Windows.Forms.BindingSource
        Private mMainView As Global.DevExpress.XtraGrid.Views.Base.BaseView

        Public ReadOnly Property RepositoryItems As New Global.DevExpress.Utils.DXCollection(Of Global.DevExpress.XtraEditors.Repository.RepositoryItem)
        Public ReadOnly Property ViewCollection As New Global.DevExpress.Utils.DXCollection(Of Global.DevExpress.XtraGrid.Views.Base.BaseView)

        Public Sub New()
            mGrade.Dock = System.Windows.Forms.DockStyle.Fill
            mGrade.AutoGenerateColumns = False
            mGrade.ReadOnly = True
            mGrade.AllowUserToAddRows = False
            mGrade.AllowUserToDeleteRows = False
            mGrade.AllowUserToResizeRows = False
            mGrade.MultiSelect = False
            mGrade.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
            mRodape.Dock = System.Windows.Forms.DockStyle.Bottom
            mRodape.Visible = False
            Controls.Add(mGrade)
            Controls.Add(mRodape)
        End Sub

        Public Property DataSource As Object
            Get
                Return mDataSource
            End Get
            Set(ByVal fonte As Object)
                If mFonte IsNot Nothing Then RemoveHandler mFonte.ListChanged, AddressOf MostraRodape
                mDataSource = fonte
                mFonte = TryCast(fonte, System.Windows.Forms.BindingSource)
                If mFonte Is Nothing AndAlso fonte IsNot Nothing Then mFonte = New System.Windows.Forms.BindingSource(fonte, "")
                If mFonte IsNot Nothing Then AddHandler mFonte.ListChanged, AddressOf MostraRodape
                mGrade.DataSource = mFonte
                Monta()
            End Set
        End Property

        Public Property MainView As Global.DevExpress.XtraGrid.Views.Base.BaseView
            Get
                Return mMainView
            End Get
            Set(ByVal vista As Global.DevExpress.XtraGrid.Views.Base.BaseView)
                mMainView = vista
                If vista IsNot Nothing Then vista.GridControl = Me
                Monta()
            End Set
        End Property

        Friend Function QuantasLinhas() As Integer
            If mFonte Is Nothing Then Return 0
            Return mFonte.Count
        End Function

        Friend Function LinhaAtual() As Integer
            If QuantasLinhas() = 0 Then Return -1
            If mGrade.CurrentRow IsNot Nothing Then Return mGrade.CurrentRow.Index
            Return mFonte.Position
        End Function

        Friend Sub MudaLinhaAtual(ByVal linha As Integer)
            If linha < 0 OrElse linha >= QuantasLinhas() Then Return
            mFonte.Position = linha
            If linha < mGrade.Rows.Count AndAlso mGrade.Columns.Count > 0 Then
                mGrade.CurrentCell = mGrade.Rows(linha).Cells(0)
            End If
        End Sub

        ''' <summary>Builds the grid columns from the main view's visible columns.</summary>
        Friend Sub Monta()
            Dim vista As Global.DevExpress.XtraGrid.Views.Grid.GridView = TryCast(mMainView, Global.DevExpress.XtraGrid.Views.Grid.GridView)
            If vista Is Nothing Then Return
            mGrade.Columns.Clear()
            mGrade.RowHeadersVisible = vista.OptionsView.ShowIndicator
            If vista.RowHeight > 0 Then mGrade.RowTemplate.Height = vista.RowHeight
            Dim colunas As New List(Of Global.DevExpress.XtraGrid.Columns.GridColumn)
            For Each coluna As Global.DevExpress.XtraGrid.Columns.GridColumn In vista.Columns
                If coluna.Visible Then colunas.Add(coluna)
            Next
            colunas.Sort(Function(a, b) a.VisibleIndex.CompareTo(b.VisibleIndex))
            For Each coluna As Global.DevExpress.XtraGrid.Columns.GridColumn In colunas
                Dim celula As New System.Windows.Forms.DataGridViewTextBoxColumn
                celula.Name = coluna.Name
                celula.DataPropertyName = coluna.FieldName
                celula.HeaderText = coluna.Caption
                celula.Width = Math.Max(coluna.Width, coluna.MinWidth)
                celula.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
                If coluna.ColumnEdit IsNot Nothing Then celula.DefaultCellStyle.WrapMode = System.Windows.Forms.DataGridViewTriState.True
                mGrade.Columns.Add(celula)
            Next
            MostraRodape(Me, EventArgs.Empty)
        End Sub

        Private Sub MostraRodape(ByVal sender As Object, ByVal e As EventArgs)
            Dim vista As Global.DevExpress.XtraGrid.Views.Grid.GridView = TryCast(mMainView, Global.DevExpress.XtraGrid.Views.Grid.GridView)
            mRodape.Visible = False
            If vista Is Nothing OrElse Not vista.OptionsView.ShowFooter Then Return
            For Each coluna As Global.DevExpress.XtraGrid.Columns.GridColumn In vista.Columns
                If coluna.SummaryItem.SummaryType = Global.DevExpress.Data.SummaryItemType.Count Then
                    mRodape.Text = String.Format(coluna.SummaryItem.DisplayFormat, QuantasLinhas())
                    mRodape.Visible = True
                End If
            Next
        End Sub

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
            Monta()
        End Sub
    End Class

End Namespace
