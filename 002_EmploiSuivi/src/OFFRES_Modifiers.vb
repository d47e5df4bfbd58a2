' Designer-generated partial form that declares the grid column fields, imports the Win32
' AnimateWindow function with its flag values, and builds its controls through InitializeComponent
' in the constructor.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class OFFRES_Modifiers
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base Dispose run even if disposing the components throws.
        Try
            ' Components are released only on explicit disposal, and the field stays Nothing when
            ' the form created no components.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    Friend WithEvents date_0_offre As DataGridViewTextBoxColumn
    Friend WithEvents rep_0_offre As DataGridViewTextBoxColumn
    Friend WithEvents relance1_offre As DataGridViewTextBoxColumn
    Friend WithEvents reponse1_offre As DataGridViewTextBoxColumn
    Friend WithEvents relance2_offre As DataGridViewTextBoxColumn
    Friend WithEvents reponse2_offre As DataGridViewTextBoxColumn
    Friend WithEvents date_buttoir_offre As DataGridViewTextBoxColumn
    Friend WithEvents doc_offre As DataGridViewImageColumn
    Friend WithEvents Reponse_Doc As DataGridViewImageColumn

    ''' <summary>
    ''' The window handle is passed as an Integer here.
    ''' </summary>
    Private Declare Function AnimateWindow Lib "user32" (ByVal hwnd As Integer, ByVal dwTime As Integer, ByVal dwFlags As Integer) As Boolean

    ''' <summary>
    ''' These are AnimateWindow flags: &amp;H80000 is a blend (fade) and &amp;H10000 hides the
    ''' window, and they can be combined with Or.
    ''' </summary>
    Private Const AW_BLEND As Integer = &H80000
    Private winHide As Integer = &H10000
    Private winBlend As Integer = AW_BLEND

    ''' <summary>
    ''' InitializeComponent must run before any control or column field is used.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
