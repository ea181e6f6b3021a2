<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmOrcamentoAuto
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents COL1FRANQ As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents COL2FRANQ As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents COL3FRANQ As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents COL4FRANQ As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents COL5FRANQ As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents COL6FRANQ As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AUXFRANQUIA As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SEGURADORASEL As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PRODUTOSEL As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PARAMETRIZADO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TIPOPARCELAS As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RECOMENDAR As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents CODSEGSEL As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CODPROSEL As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TEMPARAMETRO As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' TIPOPARCELA and TIPOPARCELAS are two separate columns with nearly the same name. Code that
    ''' looks up columns by name must use the exact spelling.
    ''' </summary>
    Friend WithEvents TIPOPARCELA As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TIPOPARCELAUSADO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents VALORCA As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents VALORCALCULO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents METODO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents obsfranquia As System.Windows.Forms.DataGridViewTextBoxColumn

    ''' <summary>
    ''' A Dim at class level is Private, so only this form can reach ds and dsClientes. Both are
    ''' created with the form.
    ''' </summary>
    Dim ds As New DataSet
    ''' <summary>
    ''' dsaux and dsVeiculos are Public, so other classes can read or replace them. Like the private
    ''' data sets, they are created with the form.
    ''' </summary>
    Public dsaux As New DataSet
    Dim dsClientes As New DataSet
    Public dsVeiculos As New DataSet
    ''' <summary>
    ''' Both flags start as False when the form is created and keep that value until code sets them.
    ''' </summary>
    Dim wl_colunas As Boolean
    ''' <summary>
    ''' A Date field cannot hold null. Until it is assigned, wd_dataorcamento holds Date.MinValue
    ''' (#1/1/0001#), and a comparison against Nothing is True for that value.
    ''' </summary>
    Dim wd_dataorcamento As Date
    Dim wl_existe As Boolean

End Class
