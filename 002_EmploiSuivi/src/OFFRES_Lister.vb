' Declares the Windows Forms controls of a window that shows records in a grid, with buttons and
' menu items for closing, Excel and PDF export, printing, help and a colour legend, plus labels,
' picture boxes, a progress bar and a timer. The grid has thirteen text columns followed by two
' image columns. The constructor builds every control through InitializeComponent, and Dispose
' releases the component container. The class also declares the user32 AnimateWindow function and
' holds its flag values for animating the window.
Imports System.Data.OleDb
Imports itextsharp.text.pdf
Imports itextsharp.text
Imports System.Runtime.InteropServices
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class OFFRES_Lister
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base class still releases the window even if disposing
        ' the components throws.
        Try
            ' Managed components are released only on an explicit Dispose (disposing True), not
            ' from the finalizer. The null check covers forms whose designer never created a
            ' container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The base Form releases its window handle and child controls here, whether or not the
            ' container existed.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    Friend WithEvents bt_lister_offres_fermer As System.Windows.Forms.Button
    Friend WithEvents bt_lister_offres_export_excel As System.Windows.Forms.Button
    Friend WithEvents bt_lister_offres_export_pdf As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents PageSetupDialog1 As System.Windows.Forms.PageSetupDialog
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents AperçuImpressionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImprimerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ParamètresImpressionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AideToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FermerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExportExcelToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExportPdfToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label12 As Label
    Friend WithEvents LinkLabel1 As LinkLabel
    Friend WithEvents Label13 As Label
    Friend WithEvents CodesCouleursToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Label11 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents DataGridView1 As DataGridView
    Friend WithEvents TextBox1 As TextBox
    Friend WithEvents Label15 As Label
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents PictureBox2 As PictureBox
    Friend WithEvents Timer1 As Timer
    Friend WithEvents Label25 As Label
    Friend WithEvents Label16 As Label
    Friend WithEvents Label17 As Label
    Friend WithEvents Label18 As Label
    Friend WithEvents Label19 As Label
    ''' <summary>
    ''' Columns appear in the grid in the order they are added. Code that reads cells by index
    ''' depends on that order.
    ''' </summary>
    Friend WithEvents numero_offre As DataGridViewTextBoxColumn
    Friend WithEvents Origine As DataGridViewTextBoxColumn
    Friend WithEvents libelle_offre As DataGridViewTextBoxColumn
    Friend WithEvents nom_societe_offre As DataGridViewTextBoxColumn
    Friend WithEvents contact_offre As DataGridViewTextBoxColumn
    Friend WithEvents type_contact_offre As DataGridViewTextBoxColumn
    Friend WithEvents date_0_offre As DataGridViewTextBoxColumn
    Friend WithEvents rep_0_offre As DataGridViewTextBoxColumn
    Friend WithEvents relance1_offre As DataGridViewTextBoxColumn
    Friend WithEvents reponse1_offre As DataGridViewTextBoxColumn
    Friend WithEvents relance2_offre As DataGridViewTextBoxColumn
    Friend WithEvents reponse2_offre As DataGridViewTextBoxColumn
    Friend WithEvents date_buttoir_offre As DataGridViewTextBoxColumn
    ''' <summary>
    ''' The last two columns hold images rather than text, so their cell values are not strings.
    ''' </summary>
    Friend WithEvents doc_offre As DataGridViewImageColumn
    Friend WithEvents Reponse_Doc As DataGridViewImageColumn

    ''' <summary>
    ''' AW_BLEND is the AnimateWindow flag for a fade effect. It is combined with other flags by Or.
    ''' </summary>
    Private Const AW_BLEND As Integer = &H80000
    ''' <summary>
    ''' dwTime is the animation length in milliseconds. The function returns False when the window
    ''' could not be animated.
    ''' </summary>
    Private Declare Function AnimateWindow Lib "user32" (ByVal hwnd As Integer, ByVal dwTime As Integer, ByVal dwFlags As Integer) As Boolean
    ''' <summary>
    ''' These are instance fields rather than constants, so their values can be changed at run time.
    ''' winHide asks AnimateWindow to hide the window instead of showing it.
    ''' </summary>
    Private winHide As Integer = &H10000
    Private winBlend As Integer = AW_BLEND

    ''' <summary>
    ''' InitializeComponent must run first, because every WithEvents control field above is Nothing
    ''' until it creates it.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
