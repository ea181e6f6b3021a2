' Declares the controls of a Windows Forms window as Friend WithEvents fields, plus three
' form-level data sets and three flag and date fields. Most controls come in parallel groups
' numbered 1 to 6: per-segment panels, labels and DevExpress CalcEdit editors, the txtCalcSeg text
' boxes, and grid column series named COL, FRANQ and CHKCOL. Because the fields are WithEvents, a
' handler in this class that names one of them in a Handles clause is attached when an instance is
' assigned to that field and detached when the field is replaced. The control fields stay Nothing
' until something assigns them, while the data sets already exist once the form is constructed.
Imports System.Data.SqlClient
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmOrcamentoRE
    Inherits System.Windows.Forms.Form
#Region " Windows Form Designer generated code "

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Segment 6 has only three fields here: this label, a value label and a CA CalcEdit. Segments
    ''' 1 to 5 each also get a panel, an inner panel, a calc label and a value CalcEdit.
    ''' </summary>
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents lblVlSeg6 As System.Windows.Forms.Label
    Friend WithEvents calCASeg6 As DevExpress.XtraEditors.CalcEdit
    ''' <summary>
    ''' Segments 5 down to 1 repeat the same seven-field layout in descending order. Nothing here
    ''' gathers them into an array, so code that works on segment n must refer to each separately
    ''' named field.
    ''' </summary>
    Friend WithEvents pnlSeg5 As System.Windows.Forms.Panel
    Friend WithEvents Panel15 As System.Windows.Forms.Panel
    Friend WithEvents lblCalcSeg5 As System.Windows.Forms.Label
    Friend WithEvents calValSeg5 As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents lblVlSeg5 As System.Windows.Forms.Label
    Friend WithEvents calCASeg5 As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents pnlSeg4 As System.Windows.Forms.Panel
    Friend WithEvents Panel13 As System.Windows.Forms.Panel
    Friend WithEvents lblCalcSeg4 As System.Windows.Forms.Label
    Friend WithEvents calValSeg4 As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents lblVlSeg4 As System.Windows.Forms.Label
    Friend WithEvents calCASeg4 As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents pnlSeg3 As System.Windows.Forms.Panel
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents lblCalcSeg3 As System.Windows.Forms.Label
    Friend WithEvents calValSeg3 As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents lblVlSeg3 As System.Windows.Forms.Label
    Friend WithEvents calCASeg3 As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents pnlSeg2 As System.Windows.Forms.Panel
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents lblCalcSeg2 As System.Windows.Forms.Label
    Friend WithEvents calValSeg2 As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents lblVlSeg2 As System.Windows.Forms.Label
    Friend WithEvents calCASeg2 As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents pnlSeg1 As System.Windows.Forms.Panel
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents lblCalcSeg1 As System.Windows.Forms.Label
    Friend WithEvents calValSeg1 As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents lblVlSeg1 As System.Windows.Forms.Label
    Friend WithEvents calCASeg1 As DevExpress.XtraEditors.CalcEdit
    ''' <summary>
    ''' This pair repeats the value and CA editor pattern of the numbered segments without a number.
    ''' VB names are case-insensitive, so the mixed capitalisation of "aux" in the two names has no
    ''' effect on references to them.
    ''' </summary>
    Friend WithEvents calValSegauX As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents calCASegaux As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents cmdCalcular As System.Windows.Forms.Button
    ''' <summary>
    ''' These six are plain TextBox controls, unlike the CalcEdit editors. Their Text is a string
    ''' and must be parsed before any arithmetic. Declaring them out of numeric order changes
    ''' nothing, since field order does not set tab order or layout.
    ''' </summary>
    Friend WithEvents txtCalcSeg2 As System.Windows.Forms.TextBox
    Friend WithEvents txtCalcSeg1 As System.Windows.Forms.TextBox
    Friend WithEvents txtCalcSeg6 As System.Windows.Forms.TextBox
    Friend WithEvents txtCalcSeg5 As System.Windows.Forms.TextBox
    Friend WithEvents txtCalcSeg4 As System.Windows.Forms.TextBox
    Friend WithEvents txtCalcSeg3 As System.Windows.Forms.TextBox
    Friend WithEvents cmdParcelasDiferentes As System.Windows.Forms.Button
    ''' <summary>
    ''' This grid column set has a check box column, a description column, six numbered text columns
    ''' and a closing AUX column. The franchise and clause sets further down follow the same
    ''' one-plus-six-plus-AUX shape.
    ''' </summary>
    Friend WithEvents CHKFORMA As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DESCRFORMA As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents COL1FORMA As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents COL2FORMA As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents COL3FORMA As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents COL4FORMA As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents COL5FORMA As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents COL6FORMA As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AUXFORMA As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents txtObservacao As System.Windows.Forms.TextBox
    Friend WithEvents dbgObs As System.Windows.Forms.DataGridView
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents pnlLegenda As System.Windows.Forms.Panel
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents cmdDesmarcaTodas As System.Windows.Forms.Button
    Friend WithEvents cmdMarcaTodas As System.Windows.Forms.Button
    Friend WithEvents cmdFlexObs As System.Windows.Forms.Button
    ''' <summary>
    ''' These four columns are declared here, but nothing in these declarations ties them to a
    ''' particular grid. Which DataGridView holds them is decided where the columns are added to a
    ''' grid's Columns collection.
    ''' </summary>
    Friend WithEvents CHKOBS As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents OBS As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ITEMCOBERTURA As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DESCRITEMCOBERTURA As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cmdAjuda As System.Windows.Forms.Button
    ''' <summary>
    ''' This run declares seventeen columns, with RECOMENDAR as the only check box column among
    ''' them. Some names come in close variants, such as TIPOPARCELAS, TIPOPARCELA and
    ''' TIPOPARCELAUSADO, and CODSEG next to CODSEGSEL. Code that reads cells by column name must
    ''' use the exact variant.
    ''' </summary>
    Friend WithEvents SEGURADORA As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PRODUTO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CODSEG As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CODPRO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SEGURADORASEL As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PRODUTOSEL As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PARAMETRIZADO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TIPOPARCELAS As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RECOMENDAR As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents CODSEGSEL As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CODPROSEL As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TEMPARAMETRO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TIPOPARCELA As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TIPOPARCELAUSADO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents VALORCA As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents VALORCALCULO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents METODO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents txtItem As System.Windows.Forms.TextBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    ''' <summary>
    ''' The franchise set starts with ITEM, DESCRICAO and FRANQUIACOBERTURA ahead of its numbered
    ''' COL1FRANQ to COL6FRANQ columns and the AUX column. That gives it three leading columns where
    ''' the payment-form set has two.
    ''' </summary>
    Friend WithEvents ITEM As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DESCRICAO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FRANQUIACOBERTURA As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents COL1FRANQ As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents COL2FRANQ As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents COL3FRANQ As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents COL4FRANQ As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents COL5FRANQ As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents COL6FRANQ As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AUXFRANQUIA As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' CHKCOL1 to CHKCOL6 are text box columns despite their names, and only CHKCLAUSULA is a check
    ''' box column. The numbered cells therefore hold whatever value or text is written to them, not
    ''' a Boolean check state.
    ''' </summary>
    Friend WithEvents CHKCLAUSULA As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DESCRCLAUSULA As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CHKCOL1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CHKCOL2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CHKCOL3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CHKCOL4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CHKCOL5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CHKCOL6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AUXCLAUSULA As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cmdSegFlex As System.Windows.Forms.Button
    Friend WithEvents cmdMenorPreco As System.Windows.Forms.Button

#End Region

    ''' <summary>
    ''' A class-level Dim is Private. ds and dsClientes are created with the form.
    ''' </summary>
    Dim ds As New DataSet
    ''' <summary>
    ''' dsaux is Public, unlike the other data sets here, so code outside this form can read it or
    ''' assign a different DataSet to it. It is also created with the form.
    ''' </summary>
    Public dsaux As New DataSet
    Dim dsClientes As New DataSet
    ''' <summary>
    ''' These value-type fields need no New. wl_colunas and wl_existe start as False, and
    ''' wd_dataorcamento starts at Date's default value, Date.MinValue. Code that reads them before
    ''' any assignment gets these defaults rather than an error.
    ''' </summary>
    Dim wl_colunas As Boolean
    Dim wd_dataorcamento As Date
    Dim wl_existe As Boolean

End Class
