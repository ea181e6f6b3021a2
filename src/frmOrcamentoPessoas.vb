' Declares the controls of a Windows Forms window as WithEvents fields, together with three
' private state fields. The controls are labels, text boxes, buttons, a panel, one WinForms
' DataGridView, a DevExpress DateEdit, and many DataGridView column objects. Because the fields
' are WithEvents, methods elsewhere in this partial class can handle their events through Handles
' clauses. Nothing here creates or lays out the controls.
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Data
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmOrcamentoPessoas
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Friend WithEvents Label27 As System.Windows.Forms.Label
    ''' <summary>
    ''' Friend access lets any code in the same assembly read or change this text box, not only the
    ''' form itself.
    ''' </summary>
    Friend WithEvents txtObservacao As System.Windows.Forms.TextBox
    ''' <summary>
    ''' dbgObs is the only grid field declared here, and it uses the standard WinForms DataGridView
    ''' rather than the imported DevExpress grid types.
    ''' </summary>
    Friend WithEvents dbgObs As System.Windows.Forms.DataGridView
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents pnlLegenda As System.Windows.Forms.Panel
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents cmdDesmarcaTodas As System.Windows.Forms.Button
    Friend WithEvents cmdMarcaTodas As System.Windows.Forms.Button
    Friend WithEvents cmdFlexObs As System.Windows.Forms.Button
    ''' <summary>
    ''' For a checkbox column, each cell value is a Boolean unless the column is switched to
    ''' three-state, in which case it is a CheckState.
    ''' </summary>
    Friend WithEvents CHKOBS As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents OBS As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ITEMCOBERTURA As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DESCRITEMCOBERTURA As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cmdAjuda As System.Windows.Forms.Button
    Friend WithEvents SEGURADORA As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PRODUTO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CODSEG As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CODPRO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SEGURADORASEL As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PRODUTOSEL As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PARAMETRIZADO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TIPOPARCELAS As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' RECOMENDAR and CHKOBS are the only checkbox columns in the block before CHKCLAUSULA, so
    ''' their cells hold check values while the other columns hold text.
    ''' </summary>
    Friend WithEvents RECOMENDAR As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents CODSEGSEL As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CODPROSEL As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TEMPARAMETRO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TIPOPARCELA As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TIPOPARCELAUSADO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents VALORCA As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents VALORCALCULO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents METODO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents FRANQUIACOBERTURA As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' COL1FRANQ through COL6FRANQ are six parallel text columns. A change to one usually has to be
    ''' mirrored across all six.
    ''' </summary>
    Friend WithEvents COL1FRANQ As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents COL2FRANQ As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents COL3FRANQ As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents COL4FRANQ As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents COL5FRANQ As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents COL6FRANQ As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AUXFRANQUIA As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents txtIdade As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    ''' <summary>
    ''' dteNascimento is the only DevExpress editor among these fields. Its date value is separate
    ''' from the plain text in txtIdade, and nothing here links the two.
    ''' </summary>
    Friend WithEvents dteNascimento As DevExpress.XtraEditors.DateEdit
    Friend WithEvents NOME As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NASCIMENTO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IDADE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cmdUsarSeguro As System.Windows.Forms.Button
    Friend WithEvents CHKCLAUSULA As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DESCRCLAUSULA As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Despite the CHK prefix, CHKCOL1 through CHKCOL6 are text box columns, so their cells hold
    ''' text rather than check states. Only CHKCLAUSULA above them is a real checkbox column.
    ''' </summary>
    Friend WithEvents CHKCOL1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CHKCOL2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CHKCOL3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CHKCOL4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CHKCOL5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CHKCOL6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AUXCLAUSULA As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cmdSegFlex As System.Windows.Forms.Button
    Friend WithEvents cmdMenorPreco As System.Windows.Forms.Button

    ''' <summary>
    ''' This Boolean starts as False until some code in the class assigns it.
    ''' </summary>
    Private wl_colunas As Boolean
    ''' <summary>
    ''' Until assigned, this field holds the default Date value, midnight on 1 January of year 1.
    ''' Code that reads it should not assume a real date is present.
    ''' </summary>
    Private wd_dataorcamento As Date
    ''' <summary>
    ''' This field is private and starts as False, so only this class can change it.
    ''' </summary>
    Private wl_existe As Boolean

End Class
