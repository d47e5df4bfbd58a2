' Part of a designer-marked partial Windows Forms class that declares state rather than behavior:
' a private time value, date values kept per weekday, a user32 import for animating a window, and
' references to the form's labels, text boxes, panels, buttons, timers and menu items. No method
' here reads or writes these members. They are shared with the rest of the partial class, which
' compiles into the same type. Controls are held as WithEvents fields so that Handles clauses
' elsewhere in the class can attach to their events.
Imports System.Data.SqlClient
Imports System.Data.Sql
Imports System.Drawing.Printing
Imports System.ComponentModel
Imports System.IO.Path
Imports Offres_Print
Imports System.Runtime.InteropServices
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Menu_Base
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Has no initializer, so until assigned it holds Date's default, midnight on January 1 of year
    ''' 1, which compares earlier than any real time.
    ''' </summary>
    Private heurFin As Date
    ''' <summary>
    ''' Binds Win32 AnimateWindow through a Declare statement; the window handle, the duration in
    ''' milliseconds and the flag bits are marshaled as 32-bit Integers, and the Boolean result is
    ''' False when the call fails.
    ''' </summary>
    Private Declare Function AnimateWindow Lib "user32" (ByVal hwnd As Integer, ByVal dwTime As Integer, ByVal dwFlags As Integer) As Boolean

    '************************************************************************************************************
    '*******************************************FORMATAGE DE L'ECRAN*********************************************
    '************************************************************************************************************
#Region "FORMTAGGE"

#End Region
    '***********************************************************************************************************
    '******************************************VARIABLES & PARAMETRES*******************************************
    '***********************************************************************************************************

#Region "GÉNERALES"

    ''' <summary>
    ''' Held as a String, unlike the Date properties that follow, so it starts as Nothing and any
    ''' comparison with them needs a conversion first.
    ''' </summary>
    Private date_sauvegarde_lundi As String
    ''' <summary>
    ''' Auto-implemented Public Date properties, readable and writable from outside the form; each
    ''' starts at Date.MinValue until set.
    ''' </summary>
    Public Property date_sauvegarde_mardi As Date
    Public Property date_sauvegarde_jeudi As Date
    Public Property date_sauvegarde_vendredi As Date
    Public Property date_sauvegarde_samedi As Date
    Public Property date_sauvegarde_dimanche As Date
#End Region

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Assigning one of these WithEvents fields detaches the handlers bound by Handles from the old
    ''' control and attaches them to the new one, so replacing a control keeps its handlers.
    ''' </summary>
    Friend WithEvents Label45 As Label
    Friend WithEvents Label44 As Label
    Friend WithEvents Label43 As Label
    Friend WithEvents Label42 As Label
    Friend WithEvents Panel2 As Panel
    Friend WithEvents TextBox22 As TextBox
    Friend WithEvents TextBox20 As TextBox
    Friend WithEvents TextBox9 As TextBox
    Friend WithEvents panel_societe_saisie As Panel
    Friend WithEvents TextBox23 As TextBox
    Friend WithEvents contact_societe As TextBox
    Friend WithEvents mail_societe As TextBox
    Friend WithEvents telephone_societe As TextBox
    Friend WithEvents ville_societe As TextBox
    Friend WithEvents adresse_societe As TextBox
    Friend WithEvents nom_societe As TextBox
    Friend WithEvents Label59 As Label
    Friend WithEvents Label58 As Label
    Friend WithEvents Label57 As Label
    Friend WithEvents Label56 As Label
    Friend WithEvents Label55 As Label
    Friend WithEvents Label54 As Label
    Friend WithEvents bt_vider_societes As Button
    Friend WithEvents bt_valider_societes As Button
    Friend WithEvents Label65 As Label
    Friend WithEvents Label64 As Label
    Friend WithEvents Label63 As Label
    Friend WithEvents Label62 As Label
    Friend WithEvents Label61 As Label
    Friend WithEvents Label60 As Label
    Friend WithEvents Label41 As Label
    Friend WithEvents Label39 As Label
    Friend WithEvents Label38 As Label
    Friend WithEvents Label37 As Label
    Friend WithEvents Label36 As Label
    Friend WithEvents Label35 As Label
    Friend WithEvents Label34 As Label
    Friend WithEvents TextBox17 As TextBox
    Friend WithEvents Label28 As Label
    Friend WithEvents Label27 As Label
    Friend WithEvents Label26 As Label
    Friend WithEvents bt_valider_les_offres As Button
    Friend WithEvents Label24 As Label
    Friend WithEvents mail_offre As TextBox
    Friend WithEvents Label33 As Label
    Friend WithEvents Label29 As Label
    Friend WithEvents contact_par_mail As RadioButton
    Friend WithEvents TextBox55 As TextBox
    ''' <summary>
    ''' Windows Forms timers raise Tick on the UI thread, so their handlers may touch these controls
    ''' directly; a timer stays idle until Enabled is set.
    ''' </summary>
    Friend WithEvents Timer7 As Timer
    Friend WithEvents PictureBox3 As PictureBox
    Friend WithEvents Panel3 As Panel
    Friend WithEvents TextBox56 As TextBox
    Friend WithEvents Label25 As Label
    Friend WithEvents Panel_Anim As Panel
    Friend WithEvents Button30 As Button
    Friend WithEvents Button31 As Button
    Friend WithEvents Button32 As Button
    Friend WithEvents Button33 As Button
    Friend WithEvents Panel11 As Panel
    Friend WithEvents Label5 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Label67 As Label
    Friend WithEvents Label90 As Label
    Friend WithEvents Label130 As Label
    Friend WithEvents Label131 As Label
    Friend WithEvents Label132 As Label
    Friend WithEvents Label133 As Label
    Friend WithEvents Button34 As Button
    Friend WithEvents TextBox57 As TextBox
    Friend WithEvents OffresParPériodeToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ImprimerOFFRESperiode As ToolStripMenuItem
    Friend WithEvents ExporterOFFRESperiodeexcel As ToolStripMenuItem
    Friend WithEvents ExportationOFFRESperiode As ToolStripMenuItem
    Friend WithEvents Timer8 As Timer

End Class
