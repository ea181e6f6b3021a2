' Designer-side half of a Windows Forms window: it holds the form's working data (three DataSets,
' two Boolean flags and a date) and declares its controls, chiefly grid columns, plus some labels,
' a text box, a DevExpress date editor, group boxes and buttons. The constructor builds the
' controls through InitializeComponent. Dispose releases the component container before handing
' off to the base Form. Every control field is Friend WithEvents, so code in the same assembly can
' reach it, and event handlers bound with Handles follow whatever instance is assigned to the
' field.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmOrcamentoSaude
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Created empty by the field initializer, so it is non-Nothing before the constructor body
    ''' runs.
    ''' </summary>
    Dim ds As New DataSet
    ''' <summary>
    ''' Public, unlike its neighbours, so code outside the form can read it or replace the whole
    ''' DataSet.
    ''' </summary>
    Public dsaux As New DataSet
    Dim dsClientes As New DataSet

    ''' <summary>
    ''' Uninitialized Booleans start as False until code in the form sets them.
    ''' </summary>
    Dim wl_colunas As Boolean
    ''' <summary>
    ''' An unassigned Date holds Date.MinValue (1 January of year 1), not Nothing.
    ''' </summary>
    Dim wd_dataorcamento As Date
    Dim wl_existe As Boolean

    ''' <summary>
    ''' The WithEvents fields below stay Nothing until InitializeComponent assigns them, so any
    ''' control access must come after this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes the base Form dispose run even if disposing the container throws.
        Try
            ' When disposing is False the call comes from the finalizer, so managed objects are
            ' left alone. components may also be Nothing.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The base Form then disposes its child controls and releases the window handle.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Grid column objects; since they are WithEvents, assigning a new instance moves any
    ''' Handles-bound event wiring to it.
    ''' </summary>
    Friend WithEvents SEGURADORA As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PRODUTO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CODSEG As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CODPRO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents FRANQUIACOBERTURA As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Six numbered columns followed by an AUX column. The same COL1–COL6 plus AUX layout repeats
    ''' below for the FORMA and CHKCOL groups.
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
    Friend WithEvents dteNascimento As DevExpress.XtraEditors.DateEdit
    Friend WithEvents NOME As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NASCIMENTO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IDADE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cmdUsarSeguro As System.Windows.Forms.Button
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents SEGURADORASEL As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PRODUTOSEL As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PARAMETRIZADO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TIPOPARCELAS As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' A check box column, so its cells hold a checked state rather than text.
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
    Friend WithEvents IDADESEGURADO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NOMESEGURADO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents COL1FORMA As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents COL2FORMA As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents COL3FORMA As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents COL4FORMA As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents COL5FORMA As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents COL6FORMA As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AUXFORMA As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CODITEMFORMAS As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CHKCLAUSULA As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DESCRCLAUSULA As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Although these are named like the check column CHKCLAUSULA, they are text box columns.
    ''' </summary>
    Friend WithEvents CHKCOL1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CHKCOL2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CHKCOL3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CHKCOL4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CHKCOL5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CHKCOL6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AUXCLAUSULA As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Buttons declared WithEvents so their Click handlers can be attached with Handles clauses.
    ''' </summary>
    Friend WithEvents cmdSegFlex As System.Windows.Forms.Button
    Friend WithEvents cmdMenorPreco As System.Windows.Forms.Button
    Friend WithEvents cmdTotalMedia As System.Windows.Forms.Button
End Class
