' Handles the search, export, help and restoration actions of the main form. Each of the three
' search handlers follows the same steps. It loads the offer data into the shared data array and
' takes one value out of every 13-value record. It removes repeated values and passes the rest
' through a temporary file into a ListBox. It then swaps the offer panel for the search panel. The
' export handlers first check for empty data through shared flags. They then hide the other
' format's export controls on a listing form and show that form. Picking a ListBox entry copies it
' into a search field, and closing the search screen restores the panels. Failures in the search
' and folder handlers go to a per-handler log under erreurs, followed by a sound and erreur().
Option Strict Off

Imports System.Runtime.InteropServices
Imports System.IO
Imports System.Drawing.Printing
Imports iTextSharp
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports iTextSharp.text.html
Imports System.IO.File
Imports System.Text
Imports PdfSharp
Imports PdfSharp.Drawing
Imports PdfSharp.Pdf
Imports PdfSharp.Pdf.IO
Imports System.Drawing

Partial Public Class Menu_Base
    Inherits System.Windows.Forms.Form

#Region "CODES DE RECHERCHES DES SOCIÉTÉS"

    '*******************************************************************************************************************
    '*******************************************************************************************************************
    '**               CODES DE RECHERCHES DES SOCIÉTÉS..                                                           **
    '**               CODES DE RECHERCHES DES FICHES RELANCES..                                                    **
    '*******************************************************************************************************************
    '*******************************************************************************************************************


    Private Sub RechercherParOrigineToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RechercherParOrigineToolStripMenuItem.Click

#Region "Recherche Par Origine"
        'RECHERCHE PAR ORIGINE !!! '
        'Code pour trier la listbox dans l'ordre alphabétique et supprimer les doublons.'

        Try ' Test de Log Erreur'

            'Active le flag pour la recherche qui est le 2'
            recherche = 2


            ListBox2.Height = 420

            MenuStrip9.Renderer = New MenuRendererDark

            ' Only Panel5 is left visible among Panel4 to Panel7, so the search screen shows just
            ' the origin criteria. FermerToolStripMenuItem_Click_1 makes all four visible again
            ' when the search is closed.
            Panel5.Visible = True
            Panel4.Visible = False
            Panel6.Visible = False
            Panel7.Visible = False


            Dim ligne As String 'Déclaration pour le fichier cache pour la listbox'

            Dim nom_temp As String 'Déclaration pour la listbox'

            'Lit et compte le nombre d'enregistrement dans le fichier....'

            'INITIALISE A O LE COMPTEUR DE RECORD.....'
            i = 0 'No de record a traiter '

            Dim j As Integer ' Compteur de record trié sans doublons '

            Dim k As Integer ' compteur de record trié sans les espaces vides '

            ' Every handler here reuses file number 1 for its temporary list file and its error
            ' log. FileOpen raises an error when that number is still open, so it is closed before
            ' anything else.
            FileClose(1)

            'GOSUB flag_code_input
            flag_code_input()



            ' nom_fichier is shared state. Here it points to the offers path before the empty-data
            ' check and the load, and it is reassigned to the temporary listbox file further down.
            nom_fichier = chemin_offres


            ' flag_choix is assigned before Message_Donnees_Vides runs. It is 0 in every offer and
            ' search path of this file and 1 in the company export paths.
            flag_choix = 0


            'GOSUB Message_Donnees_Vides
            Message_Donnees_Vides()

            ' Message_Donnees_Vides reports empty data by setting flag_vide to 1. The handler
            ' resets the flag itself before leaving, so the next click starts at 0. In that case
            ' the search panel is never shown.
            If flag_vide = 1 Then
                flag_vide = 0
                Exit Sub
            End If




            ' chargement_offres fills the shared data array and cpt. The loops below read them as
            ' flat records of 13 consecutive values, starting at index 1.
            chargement_offres()


            ' tout accumulates the list text, one entry per vbCrLf-terminated line.
            tout = ""
            ligne = ""

            'Tri alphabetique.....

            Dim i_1 As String

            ' Indices 1 to 10000 are used, so at most 10000 records fit. One more raises an index
            ' error, which the Catch below logs.
            Dim sorted(10000) As String 'defini la taile max d'enreg dans la listbox.....'
            ' statut is an untouched copy that serves as the comparison reference. Blanking
            ' entries in statut_final_origine therefore never changes what later comparisons see.
            Dim statut(10000) As String
            Dim statut_final_origine(10000) As String
            Dim cpt_ligne_tri As Integer

            'Déclarations pour le code de TRI de la ListBox puis suppression des opérations dupliquées'

            j = 0
            ' The first value of each 13-value record is taken. With cpt = 39, i takes 1, 14 and
            ' 27, and j ends at 3.
            For i = 1 To cpt Step 13
                j = j + 1
                data1(j) = data(i)
                statut(j) = data(i)
                statut_final_origine(j) = data(i)
            Next

            ' Every later entry equal to entry i is blanked, so only the first occurrence of each
            ' value survives. For the values A, B, A the result is A, B and an empty entry.
            For i = 1 To j

                For k = i + 1 To j
                    If data1(k) = statut(i) Then
                        statut_final_origine(k) = ""
                    End If
                Next

            Next

            ' Empty entries are skipped. This drops both the blanked duplicates and records whose
            ' value was empty. The survivors are packed into sorted from index 1 in the order of
            ' their first appearance.
            For i = 1 To j
                If statut_final_origine(i) = "" Then
                Else
                cpt_ligne_tri = cpt_ligne_tri + 1
                sorted(cpt_ligne_tri) = statut_final_origine(i)

                End If

            Next


            For i = 1 To (cpt_ligne_tri)

                i_1 = sorted(i)

                'GOSUB rempli_string
                tout = tout & (i_1) & vbCrLf

            Next

            'GOSUB fin_ecriture
            nom_fichier = "files/listbox" & ".fic"
            ' Print adds no line ending of its own. The vbCrLf after each entry therefore makes
            ' ReadAllLines return exactly one line per entry, with no trailing empty item.
            FileOpen(1, nom_fichier, OpenMode.Output)
            Print(1, tout)
            FileClose(1)
            'Pour Liste Box 2 !!!'
            ListBox2.Items.Clear()
            ' The file is read back with the system ANSI code page, the same one Print writes
            ' with, so accented values come through unchanged.
            ListBox2.Items.AddRange(File.ReadAllLines("files/listbox.fic", System.Text.Encoding.Default)) ' Lie la listbox2 au fichier des origines'
            ' The temporary file is deleted as soon as the ListBox holds its lines. The other
            ' search handlers can then reuse the same name.
            File.Delete("files/listbox.fic")

            'GOSUB hide_panel
            hide_panel()

            'GOSUB hide_menu
            hide_menu()

            ' The offer panel is hidden and, after the animation, the search panel takes its
            ' place. FermerToolStripMenuItem_Click_1 reverses this swap.
            Panel_Offres.Hide()

            'GOSUB anim_panel_anim
            anim_panel_anim()

            Panel_recherche.Show()


        Catch ex As Exception '**  Test de Log Erreur'

            ' Each handler has its own log name, log_menu_33 here. OpenMode.Output truncates the
            ' file, so the log holds only this handler's latest failure.
            Dim err1 = "! Erreur dans le code : log_menu_33 !" + vbCrLf + vbCrLf + "Description :" + vbCrLf + ex.ToString()

            FileOpen(1, "erreurs/log_menu_33.txt", OpenMode.Output)
            Print(1, err1)
            FileClose(1)

            ' The exception is not rethrown. After the sound and erreur(), the handler simply
            ' ends.
            My.Computer.Audio.Play("sons/679.wav")
            'GOSUB erreur
            erreur()

        End Try

#End Region

    End Sub

    ''' <summary>
    ''' Same flow as the origin search, with these differences: recherche is 3, Panel6 is shown,
    ''' lire_fichier_societe loads the data, and the third value of each record fills ListBox3.
    ''' </summary>
    Private Sub RechercherParSociétéToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RechercherParSociétéToolStripMenuItem.Click

        Try ' Test de Log Erreur'

            'Active le flag pour la recherche qui est le 3'
            recherche = 3

            'Increase  ListBox3 to 420'
            ListBox3.Height = 420

            'Gestion du menu'
            MenuStrip9.Renderer = New MenuRendererDark

            'Affiche Le Menu Offre'
            Panel6.Visible = True
            Panel4.Visible = False
            Panel5.Visible = False
            Panel7.Visible = False


            Dim ligne As String 'Déclaration pour le fichier cache pour la listbox'


            'Lit et compte le nombre d'enregistrement dans le fichier....'

            'INITIALISE A O LE COMPTEUR DE RECORD.....'
            i = 0 'No de record a traiter '

            Dim j As Integer 'compteur de record '
            Dim k As Integer 'compteur de record '

            FileClose(1)

            'GOSUB flag_code_input
            flag_code_input()

            flag_choix = 0


            'GOSUB Message_Donnees_Vides
            Message_Donnees_Vides()

            If flag_vide = 1 Then
                flag_vide = 0
                Exit Sub
            End If


            ' Unlike the origin search, the offers path is assigned only after the empty-data
            ' check, just before lire_fichier_societe reads the data.
            nom_fichier = chemin_offres
            'GOSUB lire_fichier_societe
            lire_fichier_societe()


            tout = ""
            ligne = ""

            'Tri alphabetique.....

            Dim i_1 As String

            Dim sorted(10000) As String 'defini la taile max d'enreg dans la listbox.....'
            Dim statut(10000) As String
            Dim statut_final_societe(10000) As String
            Dim cpt_ligne_tri As Integer

            'Déclarations pour le code de TRI de la ListBox puis suppression des opérations dupliquées'

            j = 0
            ' Offset 3 picks the third value of each 13-value record. With cpt = 26, i takes 3 and
            ' 16, giving j = 2.
            For i = 3 To cpt Step 13
                j = j + 1
                data1(j) = data(i)
                statut(j) = data(i)
                statut_final_societe(j) = data(i)
            Next

            ' Same first-occurrence blanking as the origin search, compared against the unchanged
            ' statut copy.
            For i = 1 To j

                For k = i + 1 To j
                    If data1(k) = statut(i) Then
                        statut_final_societe(k) = ""
                    End If
                Next

            Next

            For i = 1 To j
                ' Empty company values are dropped here along with the blanked duplicates.
                If statut_final_societe(i) = "" Then
                Else
                cpt_ligne_tri = cpt_ligne_tri + 1
                sorted(cpt_ligne_tri) = statut_final_societe(i)

                End If

            Next


            For i = 1 To (cpt_ligne_tri)

                i_1 = sorted(i)

                'GOSUB rempli_string
                tout = tout & (i_1) & vbCrLf

            Next

            'GOSUB fin_ecriture
            nom_fichier = "files/listbox" & ".fic"
            ' Same round trip as for ListBox2, on the same temporary file name, which is deleted
            ' right after loading.
            FileOpen(1, nom_fichier, OpenMode.Output)
            Print(1, tout)
            FileClose(1)
            'Pour Liste Box 3 !!!'
            ListBox3.Items.Clear()
            ListBox3.Items.AddRange(File.ReadAllLines("files/listbox.fic", System.Text.Encoding.Default)) ' Lie la listbox3 au fichier des sociétés'
            File.Delete("files/listbox.fic")

            'GOSUB hide_panel
            hide_panel()

            'GOSUB hide_menu
            hide_menu()

            Panel_Offres.Hide()

            'GOSUB anim_panel_anim
            anim_panel_anim()

            Panel_recherche.Show()


        Catch ex As Exception '**  Test de Log Erreur'

            ' Failures of the company search go to log_menu_34, overwriting that file's previous
            ' content.
            Dim err1 = "! Erreur dans le code : log_menu_34 !" + vbCrLf + vbCrLf + "Description :" + vbCrLf + ex.ToString()

            FileOpen(1, "erreurs/log_menu_34.txt", OpenMode.Output)
            Print(1, err1)
            FileClose(1)

            My.Computer.Audio.Play("sons/679.wav")
            'GOSUB erreur
            erreur()

        End Try

    End Sub


    ''' <summary>
    ''' Date search. It sets recherche to 4, shows Panel7 and reads the sixth value of each record.
    ''' Duplicates are marked with "/" instead of being blanked, and the values pass through data1
    ''' and data2 starting from index 0.
    ''' </summary>
    Private Sub RechercherParDateToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RechercherParDateToolStripMenuItem.Click

        Try ' Test de Log Erreur'

            'Active le flag pour la recherche qui est le 4'
            recherche = 4

            'Increase  ListBox5 to 420'

            ListBox5.Height = 420

            MenuStrip9.Renderer = New MenuRendererDark

            'Affiche Le Menu Offre'
            Panel7.Visible = True
            Panel4.Visible = False
            Panel5.Visible = False
            Panel6.Visible = False

            Dim ligne As String 'Déclaration pour le fichier cache pour la listbox'


            'Lit et compte le nombre d'enregistrement dans le fichier....'

            'INITIALISE A O LE COMPTEUR DE RECORD.....'
            i = 0 'No de record a traiter '

            Dim j As Integer 'compteur de record '
            Dim k As Integer

            FileClose(1)

            'GOSUB flag_code_input
            flag_code_input()

            flag_choix = 0

            'GOSUB Message_Donnees_Vides
            Message_Donnees_Vides()

            If flag_vide = 1 Then
                flag_vide = 0
                Exit Sub
            End If


            chargement_offres()


            tout = ""
            ligne = ""

            'Tri alphabetique.....
            Dim j_compt_data_1 As Integer ' Compteur de la 1ere table Data1 des dates sans doublons '
            Dim j_compt_data_2 As Integer ' Compteur de la 1ere table Data2 des dates sans doublons '
            Dim k_compt_data_2 As Integer ' Compteur de la 2eme table Data2 des dates sans doublons '
            Dim i_1 As String

            ' Déclarations pour le code de TRI de la ListBox 5 puis suppression des opérations dupliquées'

            j_compt_data_1 = -1
            j_compt_data_2 = -1
            k_compt_data_2 = 0


            'Lit uniquement les dates dans la table data du fichier offres....'
            For j = 6 To cpt Step 13

                ' With cpt = 26, data(6) and data(19) are copied into data1(0) and data1(1).
                j_compt_data_1 = j_compt_data_1 + 1 ' Initialisation du compteur '

                data1(j_compt_data_1) = data(j) ' Variable tampon de data(j) '

            Next


            'Lit uniquement les doublons....'
            For j = 0 To j_compt_data_1

                For k = j + 1 To j_compt_data_1

                    ' Each later copy of data1(j) is overwritten with "/", keeping only the first
                    ' occurrence. For the values X, Y, X the third becomes "/".
                    If data1(j) = data1(k) Then data1(k) = "/" ' on Marque les doublons par le caractère /'

                Next

            Next


            'Maintenant on copie data1 dans data2 en supprimant les doublons !!!'

            For j = 0 To j_compt_data_1

                ' Only entries equal to "/" are skipped. Unlike the origin and company searches,
                ' empty dates are kept and can appear as a blank line in ListBox5. A stored value
                ' that is exactly "/" is dropped as well.
                If data1(j) <> "/" Then

                    j_compt_data_2 = j_compt_data_2 + 1

                    data2(j_compt_data_2) = data1(j)

                End If
            Next

            'Maintenant on affiche sans les doublons data2'

            For j = 0 To j_compt_data_2

                i_1 = data2(j)

                'GOSUB rempli_string
                tout = tout & (i_1) & vbCrLf

            Next

            'GOSUB fin_ecriture
            nom_fichier = "files/listbox" & ".fic"
            ' Same temporary-file round trip, this time into ListBox5.
            FileOpen(1, nom_fichier, OpenMode.Output)
            Print(1, tout)
            FileClose(1)
            'Pour Liste Box 5 !!!'
            ListBox5.Items.Clear()
            ListBox5.Items.AddRange(File.ReadAllLines("files/listbox.fic", System.Text.Encoding.Default)) ' Lie la listbox5 au fichier des dates'
            File.Delete("files/listbox.fic")

            'GOSUB hide_panel
            hide_panel()

            'GOSUB hide_menu
            hide_menu()

            Panel_Offres.Hide()

            'GOSUB anim_panel_anim
            anim_panel_anim()

            Panel_recherche.Show()

        Catch ex As Exception '**  Test de Log Erreur'

            ' Failures of the date search go to log_menu_35.
            Dim err1 = "! Erreur dans le code : log_menu_35 !" + vbCrLf + vbCrLf + "Description :" + vbCrLf + ex.ToString()

            FileOpen(1, "erreurs/log_menu_35.txt", OpenMode.Output)
            Print(1, err1)
            FileClose(1)

            My.Computer.Audio.Play("sons/679.wav")
            'GOSUB erreur
            erreur()

        End Try

    End Sub

#End Region

    '*******************************************************************************************************************
    '*******************************************************************************************************************
    '**               FIN DU CODE DE RECHERCHES DES SOCIÉTÉS..                                                     **
    '*******************************************************************************************************************
    '*******************************************************************************************************************


#Region "CODE DU MENU DE RECHERCHE DES OFFRES"

    ''' <summary>
    ''' Resets the offer search screen. It hides several controls and stops Timer6, then empties the
    ''' offer window through vider_fenetre_offres. It sets the fields and lists back to a white
    ''' background, points MonthCalendar1 at today and empties the search text fields.
    ''' </summary>
    Private Sub RecherDesOffressToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RecherDesOffressToolStripMenuItem.Click

        nom_societe_offre.Height = 225
        Panel11.Visible = False
        Label7.Visible = False
        GB_DATE.Visible = False
        GroupBox2.Visible = False
        ' Timer6 is stopped here and is not restarted by this handler.
        Timer6.Stop()
        Button29.Visible = False
        PictureBox2.Visible = False
        TextBox48.Visible = False

        'GOSUB Vider_Fenetre_offres
        vider_fenetre_offres()

        numero_offre.BackColor = Color.White
        ComboBox1.BackColor = Color.White
        ComboBox2.BackColor = Color.White

        CheckBox1.Checked = False
        CheckBox2.Checked = False

        MonthCalendar1.SelectionStart = Today()

        numero_offre_recherche.Text = ""
        origine_offre_recherche.Text = ""
        date_offre_recherche.Text = ""

        CheckBox1.Checked = False
        CheckBox2.Checked = False
        CheckBox1.Visible = False
        CheckBox2.Visible = False


        ListBox1.BackColor = Color.White
        ListBox2.BackColor = Color.White
        ListBox3.BackColor = Color.White

        ListBox5.BackColor = Color.White

    End Sub

    Private Sub Label36_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label36.Click

    End Sub


    Private Sub Panel_Liens_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel_Liens.Paint

    End Sub

    Private Sub Panel_Origine_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs)

    End Sub


    Private Sub TextBox20_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox20.TextChanged

    End Sub

    Private Sub mail_offre_TextChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mail_offre.TextChanged

    End Sub

    Private Sub Label9_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Panel1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel1.Paint

    End Sub


#End Region

    ' Code du MENU PRICIPAL.....

#Region "CODE POUR ENVOYER SUR L'IMPRIMANTE...."

#Region "ENVOYER SUR L'IMPRIMANTE..."

    'WEBOFFRE.....'

    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++     FIN D'ENVOI SUR L'IMPRIMANTE '1'......      +++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++

#End Region

#End Region

    '*******************************************************************************************************************
    '*******************************************************************************************************************
    '**               CODES DU  MENU PRINCIPAL...                                                                 **
    '*******************************************************************************************************************
    '*******************************************************************************************************************


#Region "CODES POUR FAIRE LES EXPORTATIONS EN EXCEL .... "

#Region "EXPORTER EN EXCEL !!! ..."

#Region "MENU PRINCIPAL"

    ''' <summary>
    ''' Excel export of offers. After the empty-data check, the PDF button and PDF menu entry of
    ''' OFFRES_Lister are hidden, so the listing form offers only the Excel export. The form is then
    ''' shown.
    ''' </summary>
    Private Sub ExporterLesOFFRESToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExporterLesOFFRESToolStripMenuItem.Click

        'GOSUB Message_Donnees_Vides

        flag_choix = 0

        Message_Donnees_Vides()

        If flag_vide = 1 Then
            flag_vide = 0
            Exit Sub
        End If


        OFFRES_Lister.bt_lister_offres_export_pdf.Visible = False
        OFFRES_Lister.ExportPdfToolStripMenuItem.Visible = False

        OFFRES_Lister.Show()

    End Sub


    ''' <summary>
    ''' The PDF controls are hidden on OFFRES_Lister_periode, while the form that is shown is
    ''' OFFRES_PERIODE.
    ''' </summary>
    Private Sub ExporterOFFRESperiodeexcel_Click(sender As Object, e As EventArgs) Handles ExporterOFFRESperiodeexcel.Click

        'GOSUB Message_Donnees_Vides

        flag_choix = 0

        Message_Donnees_Vides()

        If flag_vide = 1 Then
            flag_vide = 0
            Exit Sub
        End If


        OFFRES_Lister_periode.bt_lister_offres_export_pdf.Visible = False
        OFFRES_Lister_periode.ExportPdfToolStripMenuItem.Visible = False

        OFFRES_PERIODE.Show()

    End Sub


    ''' <summary>
    ''' Follow-up exports rely on cpt_relances, filled by nombre_relances, instead of flag_vide.
    ''' With a count of zero the user gets a sound and an information box, and no form opens.
    ''' </summary>
    Private Sub ExporterLesRELANCESToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExporterLesRELANCESToolStripMenuItem.Click

        'GOSUB nombre_relances
        nombre_relances()

        If cpt_relances = 0 Then

            My.Computer.Audio.Play("sons/button-31.wav")
            MsgBox("INFORMATION:" _
                   & Chr(10) & "- Il n'y a pas de RELANCES à faire actuellement." _
                   & Chr(10) _
                   & Chr(10) & "- Veuillez Continuer...", MsgBoxStyle.OkOnly, "INFORMATION")

            Exit Sub
        End If

        Relances_Lister.bt_relances_offres_export_pdf.Visible = False
        Relances_Lister.ExportPdfToolStripMenuItem.Visible = False

        Relances_Lister.Show()

    End Sub

    ''' <summary>
    ''' Company exports set flag_choix to 1 before the empty-data check, where the offer exports set
    ''' 0.
    ''' </summary>
    Private Sub ExporterLesSOCIÉTÉSToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExporterLesSOCIÉTÉSToolStripMenuItem.Click

        flag_choix = 1

        'GOSUB Message_Donnees_Vides
        Message_Donnees_Vides()

        If flag_vide = 1 Then
            flag_vide = 0
            Exit Sub
        End If


        SOCIETES_Lister.bt_lister_offres_export_pdf.Visible = False
        SOCIETES_Lister.ExportPdfToolStripMenuItem.Visible = False

        SOCIETES_Lister.Show()

    End Sub

#End Region

#Region "MENU DES OFFRES"

    ''' <summary>
    ''' PDF mirror of the offer export: the Excel button and menu entry are hidden before
    ''' OFFRES_Lister is shown.
    ''' </summary>
    Private Sub ExportationOFFRESPDFToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExportationOFFRESPDFToolStripMenuItem.Click

        flag_choix = 0
        'GOSUB Message_Donnees_Vides
        Message_Donnees_Vides()

        If flag_vide = 1 Then
            flag_vide = 0
            Exit Sub
        End If


        OFFRES_Lister.bt_lister_offres_export_excel.Visible = False
        OFFRES_Lister.ExportExcelToolStripMenuItem.Visible = False

        OFFRES_Lister.Show()


    End Sub

    ''' <summary>
    ''' Period PDF export. The Excel controls are hidden on OFFRES_Lister_periode, and
    ''' OFFRES_PERIODE is shown.
    ''' </summary>
    Private Sub ExportationOFFRESperiode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExportationOFFRESperiode.Click

        flag_choix = 0
        'GOSUB Message_Donnees_Vides
        Message_Donnees_Vides()

        If flag_vide = 1 Then
            flag_vide = 0
            Exit Sub
        End If


        OFFRES_Lister_periode.bt_lister_offres_export_excel.Visible = False
        OFFRES_Lister_periode.ExportExcelToolStripMenuItem.Visible = False

        OFFRES_PERIODE.Show()


    End Sub

    ''' <summary>
    ''' PDF mirror of the follow-up export, with the same zero-count check before Relances_Lister
    ''' opens.
    ''' </summary>
    Private Sub ExportationRELANCESPDFToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExportationRELANCESPDFToolStripMenuItem.Click

        'GOSUB nombre_relances
        nombre_relances()

        If cpt_relances = 0 Then

            My.Computer.Audio.Play("sons/button-31.wav")
            MsgBox("INFORMATION:" _
                   & Chr(10) & "- Il n'y a pas de RELANCES à faire actuellement." _
                   & Chr(10) _
                   & Chr(10) & "- Veuillez Continuer...", MsgBoxStyle.OkOnly, "INFORMATION")

            Exit Sub
        End If


        Relances_Lister.bt_relances_offres_export_excel.Visible = False
        Relances_Lister.ExportExcelToolStripMenuItem.Visible = False

        Relances_Lister.Show()


    End Sub

#End Region

#Region "MENU DES SOCIÉTÉS"

    ''' <summary>
    ''' PDF mirror of the company export, with flag_choix set to 1 and the Excel controls of
    ''' SOCIETES_Lister hidden.
    ''' </summary>
    Private Sub ExportationSOCIÉTÉSPDFToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExportationSOCIÉTÉSPDFToolStripMenuItem.Click

        flag_choix = 1
        'GOSUB Message_Donnees_Vides
        Message_Donnees_Vides()

        If flag_vide = 1 Then
            flag_vide = 0
            Exit Sub
        End If


        SOCIETES_Lister.bt_lister_societes_export_excel.Visible = False
        SOCIETES_Lister.ExportExcelToolStripMenuItem.Visible = False

        SOCIETES_Lister.Show()
    End Sub

#End Region

#End Region

#End Region

#Region "CODE DES MENUS BACKUP et RESTAURATION...."

    '********************************************************************************
    '** CODE POUR BACKUP SAUVEGARDE..... 
    '********************************************************************************

    Private Sub FermerToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Panel_Sauvegarde.Hide()
    End Sub

    '********************************************************************************
    '** CODE POUR RESTAURATION FICHIERS..... 
    '********************************************************************************

    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Panel_Restauration.Hide()
    End Sub

#End Region

#Region "CODE DES MENUS PARAMÈTRES DES MISES A JOUR..."

    '********************************************************************************
    '** MENU PARAMÈTRES MISES A JOUR
    '********************************************************************************

#Region "MENU AIDE..."


    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click

        ' Help.ShowHelp opens the CHM file by a path relative to the working directory and looks
        ' up the given keyword in its index. Every help entry here uses the same file with a
        ' different keyword.
        Help.ShowHelp(Me, "Aides\Emploi Suivi Aide.chm", HelpNavigator.KeywordIndex, "Aide Générale Sociétés")

        'HELP-PARAMETRES
    End Sub

#End Region

    Private Sub ToolStripMenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Panel_parametres.Hide()
    End Sub

    '********************************************************************************
    '** MENU LIENS..... 
    '********************************************************************************

    Private Sub ToolStripMenuItem7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Panel_Liens.Hide()
    End Sub


#End Region

#Region "CODE DES MENUS..."

    Private Sub ToolStripMenuItem11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Panel_recherche.Hide()
    End Sub

#Region "CODE DES MENUS AIDE... "

#Region "MENU DES OFFRES AIDE..."

    Private Sub AideToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AideToolStripMenuItem1.Click

        Help.ShowHelp(Me, "Aides\Emploi Suivi Aide.chm", HelpNavigator.KeywordIndex, "Aide Générale Offres")

        ' HELP-GESTION DES OFFRES---

    End Sub


    Private Sub Panel_Impressions_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel_Impressions.Paint

    End Sub


#Region "MENU PRINCIPAL AIDE..."

    Private Sub Button7_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Help.ShowHelp(Me, "Aides\Emploi Suivi Aide.chm", HelpNavigator.KeywordIndex, "Menu Principal")

        'HELP-MENU-PRINCIPAL

    End Sub

    Private Sub Button47_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_quitter.Click

        ' Audio.Play returns at once and plays in the background. The 2000 ms sleep lets the quit
        ' sound be heard before the window fades and End stops the process.
        If son = 1 Then
            My.Computer.Audio.Play("sons/Quitter.wav")
            System.Threading.Thread.Sleep(2000)
        End If
        ' The window fades out over 1000 ms before the process ends.
        AnimateWindow(Me.Handle.ToInt32, 1000, winHide Or winBlend)

        ' Application.Exit would first raise CODE_Acceuil's FormClosing, which calls End: End
        ' itself, as Mono deadlocks on an End raised inside Application.Exit.
        End

    End Sub

#End Region

#Region "MENU RELANCES Aide..."


    Private Sub AideToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AideToolStripMenuItem4.Click

        Help.ShowHelp(Me, "Aides\Emploi Suivi Aide.chm", HelpNavigator.KeywordIndex, "Aide Menu Relances")

        'HELP-LES-RELANCES


    End Sub

#End Region

    Private Sub MenuToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuToolStripMenuItem4.Click

        'HELP-MENU-EDITIONS

        Help.ShowHelp(Me, "Aides\Emploi Suivi Aide.chm", HelpNavigator.KeywordIndex, "Aide Editions")


    End Sub

#Region "MENU AIDES DES BACKUPS...."

    '********************************************************************************
    '** AIDE BACKUP SAUVEGARDE.....
    '********************************************************************************

    Private Sub AideToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AideToolStripMenuItem.Click

        Help.ShowHelp(Me, "Aides\Emploi Suivi Aide.chm", HelpNavigator.KeywordIndex, "La Sauvegarde")

        'HELP-BackupS

    End Sub

    '********************************************************************************
    '** AIDE RESTAURATION BACKUP
    '********************************************************************************

    Private Sub ToolStripMenuItem1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click

        Help.ShowHelp(Me, "Aides\Emploi Suivi Aide.chm", HelpNavigator.KeywordIndex, "La Restauration")

        'HELP-RESTAURATION

    End Sub

    '********************************************************************************
    '*******                  FIN DES MENUS BACKUP ET EXPORT PERIODES       *********
    '********************************************************************************

#End Region

#End Region

#End Region

#End Region

#Region "CODE RESTAURATION.... "

    ''' <summary>
    ''' Lets the user pick the restoration folder. A cancelled dialog leaves SelectedPath empty and
    ''' only sets Label1; otherwise TextBox37 receives the chosen path.
    ''' </summary>
    Private Sub Button48_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_parcourir_restauration.Click

        Try ' Test de Log Erreur

            Dim fich As New FolderBrowserDialog
            fich.RootFolder = Environment.SpecialFolder.Desktop
            fich.Description = "Sélectionnez un répertoire SVP"
            fich.ShowDialog()
            If fich.SelectedPath = String.Empty Then
                Label1.Text = "Pas de sélection"
            Else
                TextBox37.Text = ""
                TextBox37.Text = fich.SelectedPath

            End If
            fich.Dispose()

        Catch ex As Exception '**  Test de Log Erreur'

            ' Failures while choosing the folder go to log_menu_36.
            Dim err1 = "! Erreur dans le code : log_menu_36 !" + vbCrLf + vbCrLf + "Description :" + vbCrLf + ex.ToString()

            FileOpen(1, "erreurs/log_menu_36.txt", OpenMode.Output)
            Print(1, err1)
            FileClose(1)

            My.Computer.Audio.Play("sons/679.wav")
            'GOSUB erreur
            erreur()

        End Try

    End Sub


    Private Sub TextBox26_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox26.TextChanged

        ' Any edit of TextBox26 hides Label132 and sets the box's background back to white.
        Label132.Visible = False
        TextBox26.BackColor = Color.White

    End Sub

    Private Sub Panel_Restauration_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel_Restauration.Paint

    End Sub

    'Appeler l'aide du RAZ'
    Private Sub Button49_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button49.Click

        Help.ShowHelp(Me, "Aides\Emploi Suivi Aide.chm", HelpNavigator.KeywordIndex, "Faire un RAZ")

    End Sub

    Private Sub Button36_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Help.ShowHelp(Me, "Aides\Emploi Suivi Aide.chm", HelpNavigator.KeywordIndex, "Présentation")

    End Sub


#End Region

#Region "CODE DU MENU DE CRÉATION DES OFFRES"

    ''' <summary>
    ''' Checking CheckBox1 reads the stored spontaneous counter, adds one, saves it back and only
    ''' then builds the offer number. Each check therefore consumes a number, including re-checks. A
    ''' stored 4 gives SPONTANÉE_5.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged

        Dim chemin_nbr_spont As String

        If CheckBox1.Checked = True Then

            'gosub Lire_NBR_SPONT
            NBR_SPONT_Lire()

            cpt_NBR_SPONT = cpt_NBR_SPONT + 1

            'gosub Sauver_NBR_SPONT
            NBR_SPONT_Sauver()


            numero_offre.Text = "SPONTANÉE" & "_" & cpt_NBR_SPONT.ToString

            ' Unchecking CheckBox2 raises its CheckedChanged, but that handler only acts on a
            ' checked box, so the unknown counter does not advance.
            CheckBox2.Checked = False

            ComboBox2.Text = "Spontanée"

        End If

    End Sub

    ''' <summary>
    ''' Mirror of CheckBox1 for the unknown counter, producing INCONNU_n. Unlike CheckBox1, it
    ''' leaves ComboBox2 unchanged.
    ''' </summary>
    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged

        Dim chemin_nbr_INCON As String

        If CheckBox2.Checked = True Then

            'gosub Lire_NBR_INCON
            NBR_INCON_Lire()

            cpt_NBR_INCON = cpt_NBR_INCON + 1

            'gosub Sauver_NBR_INCON
            NBR_INCON_Sauver()

            numero_offre.Text = "INCONNU" & "_" & cpt_NBR_INCON.ToString

            ' Unchecking CheckBox1 likewise leaves the spontaneous counter untouched, because its
            ' handler ignores an unchecked box.
            CheckBox1.Checked = False

        End If

    End Sub


    Private Sub CheckBox4_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox3_CheckedChanged(sender As Object, e As EventArgs)

    End Sub


    Private Sub Button50_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Panel_Relances.Hide()
    End Sub


    Private Sub Button51_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Panel_Impressions.Hide()
    End Sub


    ''' <summary>
    ''' Picking an entry copies its text into the matching search field and hides Label130. ListBox2
    ''' and ListBox3 do the same for the origin and company fields.
    ''' </summary>
    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged

        Label130.Visible = False
        ListBox1.BackColor = Color.White
        numero_offre_recherche.Text = ListBox1.Text
    End Sub

    Private Sub ListBox2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBox2.SelectedIndexChanged

        Label130.Visible = False
        ListBox2.BackColor = Color.White
        origine_offre_recherche.Text = ListBox2.Text

    End Sub


    Private Sub ListBox3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox3.SelectedIndexChanged

        Label130.Visible = False
        ListBox3.BackColor = Color.White

        societe_offre_recherche.Text = ListBox3.Text

    End Sub


    Private Sub TextBox19_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox19.TextChanged

    End Sub

    Private Sub Button46_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_statistiques.Click

        Statistiques.Show()

    End Sub

#Region "FERMETURE DU PANEL OFFRES... "

    ''' <summary>
    ''' Closes the search screen. It clears the search fields and checkboxes and makes Panel4 to
    ''' Panel7 visible again, because each search handler left only one of them showing. It then
    ''' swaps Panel_recherche back for Panel_Offres.
    ''' </summary>
    Private Sub FermerToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FermerToolStripMenuItem.Click

#Region "PANEL OFFRES"


        numero_offre_recherche.Text = ""
        origine_offre_recherche.Text = ""
        date_offre_recherche.Text = ""

        CheckBox1.Checked = False
        CheckBox2.Checked = False
        CheckBox1.Visible = False
        CheckBox2.Visible = False

        Panel4.Visible = True
        Panel5.Visible = True
        Panel6.Visible = True
        Panel7.Visible = True

        Panel_recherche.Hide()

        Panel_Offres.Show()


#End Region

    End Sub


#End Region

#Region "CODE LIENS-AIDES OFFRES ..."

    Private Sub ToolStripMenuItem10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem10.Click

        'Recherche le Numero d'Offres'
        Help.ShowHelp(Me, "Aides\Emploi Suivi Aide.chm", HelpNavigator.KeywordIndex, "Recherche par Numéro d'Offre")

        'HELP-RECHERCHE-PAR-NUMERO-OFFRES


    End Sub

    Private Sub Label10_Click_1(sender As Object, e As EventArgs)

    End Sub

    '********************************************************************************
    '******                   Fin CODE Menu Recherche             ******
    '********************************************************************************

#End Region

    Private Sub RecherDesOffressToolStripMenuItemeLeave(sender As Object, e As EventArgs) Handles RecherDesOffressToolStripMenuItem.MouseLeave

    End Sub

    Private Sub nom_contact_offre_TextChanged(sender As Object, e As EventArgs) Handles nom_contact_offre.TextChanged

    End Sub

#End Region

End Class
