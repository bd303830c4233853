' Holds the designer-managed part of a Windows form: the constructor, disposal, and control fields
' such as a grid, text boxes, two context menus and three print documents with a preview dialog.
' It also keeps form-wide state that the form's methods share: one OleDb connection, a data reader
' and several integer counters.
Imports System.Data.OleDb
Imports Microsoft.VisualBasic.FileIO

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmogrenci
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' InitializeComponent creates the controls, so code that touches the WithEvents fields must
    ''' run after this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Components are released only on explicit disposal. When disposing is False, which is
            ' the finalizer path, other managed objects must not be touched. The check for Nothing
            ' covers a form that has no container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Because this sits in Finally, base form cleanup still runs even if disposing the
            ' container throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods declared with Handles subscribe to this grid's events.
    ''' </summary>
    Friend WithEvents DataGridView3 As System.Windows.Forms.DataGridView
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents txttoplamucret As System.Windows.Forms.TextBox
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents txttoplamalinan As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents txttoplamkalan As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents cmderssil As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents SeçiliDersiİptalEtToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmodemesil As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents SeçiliÖdemeyiİptalEtToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents txtvelisi As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents btnyazdir As System.Windows.Forms.Button
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents btndersleriyazdir As System.Windows.Forms.Button
    Friend WithEvents PrintDocument2 As System.Drawing.Printing.PrintDocument
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lblistatistik As System.Windows.Forms.Label
    Friend WithEvents PrintDocument3 As System.Drawing.Printing.PrintDocument

    ''' <summary>
    ''' The connection is created when the form is created and has no connection string yet. Every
    ''' database call on this form shares this one instance.
    ''' </summary>
    Dim conn As New OleDbConnection
    Dim dr As OleDbDataReader
    ''' <summary>
    ''' Unlike the other counters, this starts at 1 rather than the Integer default of 0.
    ''' </summary>
    Dim ilksayfa As Integer = 1
    Dim dgsatirno As Integer

    ''' <summary>
    ''' Both satir and sira are Integer and start at 0.
    ''' </summary>
    Dim satir, sira As Integer
End Class
