Imports System.IO
Imports System.Drawing
Imports System.Drawing.Printing

''' <summary>
''' Window listing the offers whose follow-up is due. Everything shown is built once in Load into
''' ligne_info, and the print and PDF exports reuse that same text.
''' </summary>
Public Class Relances_Infos

    ' Print Helper Variables
    Dim printFont As Font
    ''' <summary>
    ''' Shared between ImprimerToolStripMenuItem_Click and pd_PrintPage. Each PrintPage call goes on
    ''' reading where the previous page stopped, so the reader must stay open until pd.Print
    ''' returns.
    ''' </summary>
    Dim streamToPrint As StreamReader

    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ' THEME SOMBRE
    Public Class MenuRendererDark
        Inherits ToolStripProfessionalRenderer

        'Colors that can be used
        Private ColorUnsel As Color = Color.DodgerBlue
        ''' <summary>
        ''' Selected menu items use LightSkyBlue and all other items use DodgerBlue, the same blue
        ''' as the form background.
        ''' </summary>
        Private ColorSel As Color = Color.LightSkyBlue

        'Function OnRenderMenuItemBackground 
        Protected Overrides Sub OnRenderMenuItemBackground(
        e As System.Windows.Forms.ToolStripItemRenderEventArgs)
            ' Item graphics use item coordinates, so the fill starts at Point.Empty and not at the
            ' item's location on the strip.
            Dim rc As New Rectangle(Point.Empty, e.Item.Size)
            ' IIf returns Object and evaluates both branches. Both branches here are fields, so
            ' this is harmless, and the result is converted back to Color.
            Dim c As Color = IIf(e.Item.Selected, ColorSel, ColorUnsel)
            Using b As New SolidBrush(c)
                e.Graphics.FillRectangle(b, rc)
            End Using
        End Sub

        'Separator color
        Protected Overrides Sub OnRenderSeparator(e As System.Windows.Forms.ToolStripSeparatorRenderEventArgs)
            ' The base separator is drawn first and then painted over by the full blue fill. Only
            ' the two lines drawn below remain visible.
            MyBase.OnRenderSeparator(e)
            Dim b As Brush = New SolidBrush(Color.DodgerBlue)
            Dim rect As New Rectangle(0, 0, e.Item.Width, e.Item.Height)
            e.Graphics.FillRectangle(b, rect)
            b.Dispose()
            ' A black row at y=3 and a white row at y=4 form a two-pixel etched line. It starts 32
            ' pixels in from the left edge.
            Dim r As Rectangle = New Rectangle(32, 3, e.Item.Width - 32, 1)
            e.Graphics.FillRectangle(Brushes.Black, r)
            Dim r2 As Rectangle = New Rectangle(32, 4, e.Item.Width - 32, 1)
            e.Graphics.FillRectangle(Brushes.White, r2)
        End Sub
    End Class
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

    Private Sub Relances_Infos_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Any failure while loading, such as a date field that cannot be parsed, lands in the
        ' Catch. The list then stays unbuilt and the form does not fade in.
        Try
            ' Menu Theme sombre
            MenuStrip1.Renderer = New MenuRendererDark()

            ligne_info = ""
            i = 0
            ' nom_fichier is pointed at the settings path just before charger_parametres runs.
            nom_fichier = chemin_parametres

            ' Appel de la fonction chargement des paramètres
            charger_parametres()

            ' These settings must be copied out of data before chargement_offres. After that call,
            ' data is read as offer records.
            nom = data(1)
            prenom = data(2)
            ' numero is only tested when the header is built.
            numero = data(6)             ' Je vérifie si l'adresse mail est renseigné dans parametres.txt
            relance = data(7)
            nbr_relance = data(8)

            Label7.Text = nom & "  " & prenom

            Dim partie_annee As String  ' Initialisations

            ' Appel de la fonction de chargement des offres 
            chargement_offres()

            Dim old_date As Date
            Dim datedujour As Date
            ' .Date drops the time of day, so the comparisons below work on whole days.
            datedujour = Date.Now.Date

            i = 0
            Dim nbr_total As Integer = 4
            Dim nbr_champ_courant As Integer = -1
            Dim nume_offre As Integer = 0
            Dim date_old As Date

            Dim dure As TimeSpan
            Dim date_ajout As Date
            Dim depart As Date
            Dim nbr_mois As Integer = 0

            ' "/" marks an empty field. It is turned into "" so the text tests below see an empty
            ' value. The bound cpt is inclusive.
            For i = 0 To cpt   'Initialisation
                If data(i) = "/" Then
                    data(i) = ""
                End If
            Next


            ' PARCOUR DU TABLEAU Data  
            '>>>>RELANCE => 1 N° Offre + 1 Date Relance
            '    13 = 13      21 = 13+8
            '1998 J M 1852 J M 1853  J M 1854 J M  1855 J M 1856 J M

            If nbr_relance = 1 Then
                ' nbr_relance 1

                nbr_champ_courant = -1
                nbr_total = 0
                cpt_info = 0
                ' Each offer is one record of 13 fields. With i on the seventh field, data(i-6) to
                ' data(i+6) covers the whole record. For example, i=6 reads data(0)..data(12) and
                ' i=19 reads data(13)..data(25).
                For i = 6 To cpt Step 13 ' j'ai choisi : Step 13 car je passe d'offre à offre. 
                    ' Pour la première candidature
                    ' Je compare la date de candidature avec la date du jour et la nbr de jour
                    ' Si c'est Ok alors je mets dans la RichTextBox avec tous les infos de l'offre ...
                    nume_offre = 8   ' Première candidature donc 8 variable total de chaque ligne dans data()

                    ' data(i-1) holds the mail field. Offers marked "Site" are never listed.
                    If Not data(i - 1) = "Site" Then  ' Je ne tiens pas compte de la date si la candidature est en Site

                        ' The first follow-up is dropped when the first answer field is RF, OUI,
                        ' REFUS or NON.
                        If Not (data(i + 1) = "RF") And Not (data(i + 1) = "OUI") And Not (data(i + 1) = "REFUS") And Not (data(i + 1) = "NON") Then ' on ne tient pas compte si réponse non ou Refus

                            ' Si Réponse Man n'est pas Oui ou Refus Alors on traite !
                            If Not data(i + 3) = "OUI" And Not (data(i + 3) = "REFUS") Then
                                ' Si Réponse Tel n'est pas Ok ou Refus alors on traite !

                                If data(i + 2) = data(i + 6) Then
                                Else
                                    ' On teste si la date Relance est = date Relance 2 ...
                                    ' Sinon on Traite !

                                    partie_annee = data(i + 2)

                                    ' Reached only when data(i+2) differs from data(i+6).
                                    ' Convert.ToDateTime uses the current culture. An empty or
                                    ' malformed date throws, and the Catch then abandons the whole
                                    ' list.
                                    old_date = Convert.ToDateTime(partie_annee)   ' La date courante de comparaison (Format String)
                                    date_old = data(i + 2)            ' La date d'envoi de la candidature

                                    ' relance is a number of whole days. For example, relance = 10
                                    ' on 05/03 gives 15/03 in date_ajout.
                                    dure = New TimeSpan(relance, 0, 0, 0)  ' 0 = Heures, 0 = Minutes et 0 = Secondes

                                    date_ajout = date_old.Add(dure)       ' Ajout de date_old et la Durée (0 = Jour).

                                    depart = date_ajout

                                    ' Je compare la date de candidature avec la date du jour et la nbr de jour
                                    ' Si c'est Ok alors je mets dans la RichTextBox avec tous les infos de l'offre ...

                                    If datedujour >= old_date Then

                                        nbr_champ_courant = nbr_champ_courant + 1

                                        ' DEBUT OFFRE NOMBRE CHAMPS = D

                                        nbr_total = nbr_total + 1

                                        If Not data(i - 1) = "Site" Then
                                            ' cpt_info is 1-based and index 0 of the *_pour_info
                                            ' arrays is never written. The output loop runs 1 To
                                            ' cpt_info to match.
                                            cpt_info = cpt_info + 1
                                            numero_offre_pour_info(cpt_info) = data(i - 6)
                                            origine_offre_pour_info(cpt_info) = data(i - 5)
                                            libelle_offre_pour_info(cpt_info) = data(i - 4)
                                            societe_offre_pour_info(cpt_info) = data(i - 3)
                                            contact_offre_pour_info(cpt_info) = data(i - 2)
                                            mail_offre_pour_info(cpt_info) = data(i - 1)
                                            ' The first follow-up shows the start date data(i)
                                            ' next to the follow-up date data(i+2).
                                            date_depart_pour_info(cpt_info) = data(i)
                                            date_relance_pour_info(cpt_info) = data(i + 2)
                                        End If
                                    End If
                                End If
                            End If
                        End If

                    End If

                    ' Pour la deuxième candidature
                    nume_offre = 10

                    ' This block does not depend on the first one. An offer whose first and second
                    ' follow-ups both qualify is added twice, once for each date pair.
                    If Not data(i - 1) = "Site" Then  ' Je ne tiens pas compte de la date si la candidature est en Site

                        If Not (data(i + 3) = "RF") And Not (data(i + 1) = "OUI") And Not (data(i + 1) = "REFUS") And Not (data(i + 3) = "NON") Then ' on ne tient pas compte si réponse non ou Refus

                            ' Si Réponse Man n'est pas Oui ou Refus Alors on traite !
                            If Not data(i + 3) = "OUI" And Not (data(i + 3) = "REFUS") Then
                                ' Si Réponse Tel n'est pas Ok ou Refus alors on traite !

                                partie_annee = data(i + 6)

                                old_date = Convert.ToDateTime(partie_annee)   ' La date courante de comparaison (Format String)
                                date_old = data(i + 6)            ' La date d'envoi de la candidature

                                dure = New TimeSpan(relance, 0, 0, 0)  ' 0 = Heures, 0 = Minutes et 0 = Secondes

                                date_ajout = date_old.Add(dure)       ' Ajout de date_old et la Durée (0 = Jour).

                                depart = date_ajout

                                ' Je compare la date de candidature avec la date du jour et la nbr de jour
                                ' Si c'est Ok alors je mets dans la RichTextBox avec tous les infos de l'offre ...

                                If datedujour >= old_date Then

                                    ' The counter only moves from -1 to 0 here, so a second
                                    ' qualifying follow-up does not count twice.
                                    If nbr_champ_courant = -1 Then             ' la première candidature n'a pas été choisi
                                        nbr_champ_courant = nbr_champ_courant + 1
                                    End If

                                    ' DEBUT OFFRE NOMBRE CHAMPS = D
                                    nbr_total = nbr_total + 1

                                    If Not data(i - 1) = "Site" Then
                                        cpt_info = cpt_info + 1
                                        numero_offre_pour_info(cpt_info) = data(i - 6)
                                        origine_offre_pour_info(cpt_info) = data(i - 5)
                                        libelle_offre_pour_info(cpt_info) = data(i - 4)
                                        societe_offre_pour_info(cpt_info) = data(i - 3)
                                        contact_offre_pour_info(cpt_info) = data(i - 2)
                                        mail_offre_pour_info(cpt_info) = data(i - 1)
                                        ' The second follow-up pairs data(i+2) with data(i+6).
                                        date_depart_pour_info(cpt_info) = data(i + 2)
                                        date_relance_pour_info(cpt_info) = data(i + 6)
                                    End If

                                End If
                            End If
                        End If
                    End If
                Next
            End If

            ' This is a separate If and not an ElseIf. For any nbr_relance other than 1 or 2,
            ' neither loop runs.
            If nbr_relance = 2 Then

                nbr_champ_courant = -1
                nbr_total = 0
                cpt_info = 0
                ' nbr_relance 2
                For i = 6 To cpt Step 13 ' j'ai choisi : Step 13 car je passe d'offre à offre. 
                    ' Pour la première candidature
                    ' Je compare la date de candidature avec la date du jour et la nbr de jour
                    ' Si c'est Ok alors je mets dans la RichTextBox avec tous les infos de l'offre ...
                    nume_offre = 8   ' Première candidature donc 8 variable total de chaque ligne dans data()

                    If Not data(i - 1) = "Site" Then  ' Je ne tiens pas compte de la date si la candidature est en Site

                        If Not (data(i + 1) = "RF") And Not (data(i + 1) = "OUI") And Not (data(i + 1) = "REFUS") And Not (data(i + 1) = "NON") Then ' on ne tient pas compte si réponse non ou Refus

                            ' Si Réponse Man n'est pas Oui ou Refus Alors on traite !
                            If Not data(i + 3) = "OUI" And Not (data(i + 3) = "REFUS") Then
                                ' Si Réponse Tel n'est pas Ok ou Refus alors on traite !

                                If data(i + 5) = "OUI" Or data(i + 5) = "REFUS" Then
                                Else
                                    ' Reached only when the third answer data(i+5) is neither OUI
                                    ' nor REFUS. In this mode such an answer stops the first two
                                    ' follow-ups.
                                    If data(i + 2) = data(i + 6) Then
                                    Else
                                        ' On teste si la date Relance est = date Relance 2 ...
                                        ' Sinon on Traite !

                                        partie_annee = data(i + 2)

                                        old_date = Convert.ToDateTime(partie_annee)   ' La date courante de comparaison (Format String)
                                        date_old = data(i + 2)            ' La date d'envoi de la candidature

                                        dure = New TimeSpan(relance, 0, 0, 0)  ' 0 = Heures, 0 = Minutes et 0 = Secondes

                                        date_ajout = date_old.Add(dure)       ' Ajout de date_old et la Durée (0 = Jour).

                                        depart = date_ajout

                                        ' Je compare la date de candidature avec la date du jour et la nbr de jour
                                        ' Si c'est Ok alors je mets dans la RichTextBox avec tous les infos de l'offre ...

                                        If datedujour >= old_date Then

                                            nbr_champ_courant = nbr_champ_courant + 1

                                            ' DEBUT OFFRE NOMBRE CHAMPS = D

                                            nbr_total = nbr_total + 1
                                            If Not data(i - 1) = "Site" Then
                                                cpt_info = cpt_info + 1
                                                numero_offre_pour_info(cpt_info) = data(i - 6)
                                                origine_offre_pour_info(cpt_info) = data(i - 5)
                                                libelle_offre_pour_info(cpt_info) = data(i - 4)
                                                societe_offre_pour_info(cpt_info) = data(i - 3)
                                                contact_offre_pour_info(cpt_info) = data(i - 2)
                                                mail_offre_pour_info(cpt_info) = data(i - 1)
                                                date_depart_pour_info(cpt_info) = data(i)
                                                date_relance_pour_info(cpt_info) = data(i + 2)
                                            End If

                                        End If
                                    End If
                                End If
                            End If
                        End If

                    End If

                    ' Pour la deuxième candidature
                    nume_offre = 10

                    If Not data(i - 1) = "Site" Then  ' Je ne tiens pas compte de la date si la candidature est en Site

                        If Not (data(i + 3) = "RF") And Not (data(i + 1) = "OUI") And Not (data(i + 1) = "REFUS") And Not (data(i + 3) = "NON") Then ' on ne tient pas compte si réponse non ou Refus

                            ' Si Réponse Man n'est pas Oui ou Refus Alors on traite !
                            If Not data(i + 3) = "OUI" And Not (data(i + 3) = "REFUS") Then
                                ' Si Réponse Man n'est pas Ok ou Refus alors on traite !

                                If data(i + 5) = "OUI" Or data(i + 5) = "REFUS" Then

                                Else
                                    ' The second follow-up is skipped when its date data(i+4)
                                    ' equals the next date data(i+6).
                                    If data(i + 4) = data(i + 6) Then
                                    Else
                                        ' On teste si la date Relance est = date Relance 2 ...
                                        ' Sinon on Traite !

                                        partie_annee = data(i + 4)

                                        old_date = Convert.ToDateTime(partie_annee)   ' La date courante de comparaison (Format String)
                                        date_old = data(i + 4)                                ' La date d'envoi de la candidature

                                        dure = New TimeSpan(relance, 0, 0, 0)  ' 0 = Heures, 0 = Minutes et 0 = Secondes

                                        date_ajout = date_old.Add(dure)       ' Ajout de date_old et la Durée (0 = Jour).

                                        depart = date_ajout

                                        ' Je compare la date de candidature avec la date du jour et la nbr de jour
                                        ' Si c'est Ok alors je mets dans la RichTextBox avec tous les infos de l'offre ...

                                        If datedujour >= old_date Then

                                            If nbr_champ_courant = -1 Then             ' la première candidature n'a pas été choisi
                                                nbr_champ_courant = nbr_champ_courant + 1
                                            End If

                                            ' DEBUT OFFRE NOMBRE CHAMPS = D

                                            nbr_total = nbr_total + 1
                                            If Not data(i - 1) = "Site" Then
                                                cpt_info = cpt_info + 1
                                                numero_offre_pour_info(cpt_info) = data(i - 6)
                                                origine_offre_pour_info(cpt_info) = data(i - 5)
                                                libelle_offre_pour_info(cpt_info) = data(i - 4)
                                                societe_offre_pour_info(cpt_info) = data(i - 3)
                                                contact_offre_pour_info(cpt_info) = data(i - 2)
                                                mail_offre_pour_info(cpt_info) = data(i - 1)
                                                ' In this mode the second entry pairs data(i+2) with
                                                ' data(i+4).
                                                date_depart_pour_info(cpt_info) = data(i + 2)
                                                date_relance_pour_info(cpt_info) = data(i + 4)
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If

                    ' Pour la troisième candidature
                    nume_offre = 12

                    If Not data(i - 1) = "Site" Then  ' Je ne tiens pas compte de la date si la candidature est en Site

                        ' The third follow-up is blocked by any closing answer in data(i+5), and
                        ' below by OUI or REFUS in data(i+1) or data(i+3).
                        If Not (data(i + 5) = "RF") And Not (data(i + 5) = "OUI") And Not (data(i + 5) = "REFUS") And Not data(i + 5) = "NON" Then ' on ne tient pas compte si réponse non ou Refus

                            ' Si Réponse Man n'est pas Oui ou Refus Alors on traite !
                            If Not (data(i + 1) = "OUI") And Not (data(i + 1) = "REFUS") Then
                                ' Si Réponse Man n'est pas Ok ou Refus alors on traite !

                                If Not (data(i + 3) = "OUI") And Not (data(i + 3) = "REFUS") Then

                                    ' The third follow-up has no equal-date test; data(i+6) is
                                    ' compared with today directly.
                                    partie_annee = data(i + 6)

                                    old_date = Convert.ToDateTime(partie_annee)   ' La date courante de comparaison (Format String)
                                    date_old = data(i + 6)                                ' La date d'envoi de la candidature

                                    dure = New TimeSpan(relance, 0, 0, 0)  ' 0 = Heures, 0 = Minutes et 0 = Secondes

                                    date_ajout = date_old.Add(dure)       ' Ajout de date_old et la Durée (0 = Jour).

                                    depart = date_ajout

                                    ' Je compare la date de candidature avec la date du jour et la nbr de jour
                                    ' Si c'est Ok alors je mets dans la RichTextBox avec tous les infos de l'offre ...

                                    If datedujour >= old_date Then

                                        If nbr_champ_courant = -1 Then
                                            nbr_champ_courant = 0
                                        End If

                                        ' DEBUT OFFRE NOMBRE CHAMPS = D

                                        nbr_total = nbr_total + 1
                                        If Not data(i - 1) = "Site" Then
                                            cpt_info = cpt_info + 1
                                            numero_offre_pour_info(cpt_info) = data(i - 6)
                                            origine_offre_pour_info(cpt_info) = data(i - 5)
                                            libelle_offre_pour_info(cpt_info) = data(i - 4)
                                            societe_offre_pour_info(cpt_info) = data(i - 3)
                                            contact_offre_pour_info(cpt_info) = data(i - 2)
                                            mail_offre_pour_info(cpt_info) = data(i - 1)
                                            date_depart_pour_info(cpt_info) = data(i + 4)
                                            date_relance_pour_info(cpt_info) = data(i + 6)
                                        End If

                                    End If
                                End If
                            End If
                        End If

                    End If
                Next
            End If

            If Not numero = "" Then
                ligne_info = nom & "  " & prenom
            End If

            If numero = "" Then
                ligne_info = nom & "  " & prenom
            End If

            ' Every line of ligne_info ends with vbCrLf. The printer and the PDF writer both split
            ' the text on these line breaks.
            ligne_info = ligne_info & vbCrLf + "--------------------------------------------------------------------" & vbCrLf + ""             ' 4 line in 1 line
            ligne_info = ligne_info & " " & vbCrLf + ""             ' 4 line in 1 line

            ' One block of six lines is written per qualifying follow-up, in the order they were
            ' found above.
            For i = 1 To cpt_info
                ligne_info = ligne_info + "N° Offre : " & numero_offre_pour_info(i) + "  Dont le Libellé est : " & libelle_offre_pour_info(i) & vbCrLf +
                            "Ayant pour Origine : " & origine_offre_pour_info(i) & vbCrLf +
                            "Venant de la Société : " & societe_offre_pour_info(i) & "  -  Nom de Contact est : " & contact_offre_pour_info(i) & vbCrLf +
                            "Vous devez utiliser ce mail pour renouveller votre Candidature : " & mail_offre_pour_info(i) & vbCrLf +
                            "Date de la Première Candidature : " & date_depart_pour_info(i) & "  -  Date de la Relance : " & date_relance_pour_info(i) & vbCrLf +
                            "------------------------------------------------------------------------------------------------------------------------------------" & vbCrLf + ""
            Next
            ligne_info = ligne_info + copyright + " - Site EMPLOI Suivi : http://emploi-suivi.example/" + "/sites/EMPLOI_Suivi/"

            RichTextBox1.Text = ligne_info

            ' The form opens almost transparent, and Timer1 raises the opacity by 0.1 per tick. At
            ' the default 100 ms interval the fade takes about one second.
            Timer1.Enabled = True
            Me.Opacity = 0.1

        Catch ex As Exception
            ' OpenMode.Output truncates the file, so the log keeps only the latest error. File
            ' number 1 is also used by the other handlers.
            Dim ligne_erreur As String = "! Erreur dans le code : " & "log_Relances_Infos_01" & " !" & vbCrLf & vbCrLf & "Description :" & vbCrLf & ex.ToString
            FileOpen(1, "erreurs/log_Relances_Infos_01.txt", OpenMode.Output)
            Print(1, ligne_erreur)
            FileClose(1)
            My.Computer.Audio.Play("sons/679.wav")
            Call erreur()
        End Try

    End Sub

    Private Sub bt_fermer_relances_infos_Click(sender As Object, e As EventArgs) Handles bt_fermer_relances_infos.Click
        ' File.Delete does nothing when the file is absent. The path is relative to the current
        ' directory.
        Call File.Delete("export/" & "Vos_Relances.pdf")        ' Je supprime le fichier si il existe
        Me.Close()
        ' The form is closed first, then the default instance of Relances_Modifier is shown.
        Relances_Modifier.Show()
    End Sub

    Private Sub FermerToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FermerToolStripMenuItem.Click
        Call File.Delete("export/" & "Vos_Relances.pdf")        ' Je supprime le fichier si il existe
        Me.Close()
        Relances_Modifier.Show()
    End Sub

    Private Sub ImprimerToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ImprimerToolStripMenuItem.Click
        ' DEBUT SAUVEARDE DES DONNEES

        nom_fichier = "export/" & "infos_relances.txt"
        ' The text is written to a temporary file so it can be read back line by line for
        ' printing.
        FileOpen(1, nom_fichier, OpenMode.Output)
        Print(1, ligne_info)
        FileClose(1)
        ' FIN SAUVEGARDE DES DONNEES

        streamToPrint = New StreamReader("export/" & "infos_relances.txt", System.Text.Encoding.Default)

        ' Try/Finally with no Catch: an exception here leaves the handler, but the reader is still
        ' closed.
        Try
            ' Lecture des données dans txt
            printFont = New Font("Calibri", 11)
            Dim pd As New System.Drawing.Printing.PrintDocument()
            AddHandler pd.PrintPage, AddressOf Me.pd_PrintPage
            ' PrintDocument.Print sends the job to the default printer without showing a dialog.
            ' It returns after every PrintPage call has run.
            pd.Print()
        Finally
            streamToPrint.Close()
        End Try

        ' Must come after streamToPrint.Close, otherwise the file is still held open.
        Call File.Delete("export/" & "infos_relances.txt")            ' Je supprime le fichier si il existe

        ' The completion sound depends on son = 1, but button-31.wav always plays.
        If son = 1 Then
            My.Computer.Audio.Play("sons/Impression_Terminee.wav")
        End If
        Menu_Base.Label89.Text = "! " & "IMPRESSION RÉUSSIE" & " !"
        ' duree is set just before sauve_reussie_clignotement is called.
        duree = 8
        Call sauve_reussie_clignotement()
        My.Computer.Audio.Play("sons/button-31.wav")

        MessageBox.Show("Fin d'impression de vos Relances à Faire...")

    End Sub

    Private Sub AideToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AideToolStripMenuItem.Click
        ' The .chm path is relative, and the topic is looked up through its keyword index.
        Help.ShowHelp(Me, "Aides\Emploi Suivi Aide.chm", HelpNavigator.KeywordIndex, "Relances Informations")
    End Sub

    Private Sub pd_PrintPage(sender As Object, ByVal ev As PrintPageEventArgs)
        ' Function utilisé pour l'Impression

        Try
            ' Page units are hundredths of an inch. For example, a margin height of 900 and a line
            ' height of 18 give 50 lines per page.
            Dim linesPerPage As Single = 0
            Dim yPos As Single = 0
            Dim count As Integer = 0
            Dim leftMargin As Single = ev.MarginBounds.Left
            Dim topMargin As Single = ev.MarginBounds.Top
            Dim line As String = Nothing

            ' Calculation du nombre de lignes par Page
            linesPerPage = ev.MarginBounds.Height / printFont.GetHeight(ev.Graphics)

            ' Impression de chaque Ligne de la page
            line = streamToPrint.ReadLine()
            ' In VB, a string compared with Nothing by <> treats Nothing as "". A blank line
            ' therefore ends the page, and through the test below it ends the whole printout.
            While count < linesPerPage And line <> Nothing
                yPos = topMargin + (count * printFont.GetHeight(ev.Graphics))
                ev.Graphics.DrawString(line, printFont, Brushes.Black, leftMargin, yPos, New StringFormat())
                count = count + 1
                ' When the page is full the last line read has already been printed. line is then
                ' only used to set HasMorePages, and the next page starts with a fresh ReadLine.
                If count < linesPerPage Then
                    line = streamToPrint.ReadLine()
                End If
            End While

            ' Si il y plus de lignes << Imprimer : plus de pages
            If line <> Nothing Then
                ev.HasMorePages = True
            Else
                ev.HasMorePages = False
            End If

        Catch ex As Exception

            ' The exception is logged, and HasMorePages keeps its default of False, so printing
            ' stops after this page.
            Dim ligne_erreur As String = "Erreur dans le code : " & "log_Relances_Infos_02" & "   -   " & ex.ToString
            FileOpen(1, "erreurs/log_Relances_Infos_02.txt", OpenMode.Output)
            Print(1, ligne_erreur)
            FileClose(1)
            My.Computer.Audio.Play("sons/679.wav")
            Call erreur()

        End Try

    End Sub

    Private Sub bt_relances_offres_export_pdf_Click(sender As Object, e As EventArgs) Handles bt_relances_offres_export_pdf.Click
        Try
            TextBox2.Visible = True
            ProgressBar1.Minimum = 0
            ' Maximum keeps its default of 100, and PerformStep stops there. For example, 20 lines
            ' give 1 + 6 × 24 = 145, so the bar is full well before the end.
            ProgressBar1.Value = 1
            ProgressBar1.Step = 6
            ProgressBar1.Style = ProgressBarStyle.Continuous
            ProgressBar1.Visible = True

            nom_fichier = "export/" & "infos_relances.txt"
            FileOpen(1, nom_fichier, OpenMode.Output)
            Print(1, ligne_info)
            FileClose(1)

            ProgressBar1.PerformStep()

            Dim ligne As String
            ' Encoding.Default is the system ANSI code page, the same setting the print path uses
            ' to read this file.
            Dim lecteur As TextReader = New StreamReader("export/" & "infos_relances.txt", System.Text.Encoding.Default)
            Dim compteur_lecteur = 0
            Dim document As New PdfSharp.Pdf.PdfDocument()
            document.Info.Title = "Text File to PDF"
            ' At 10 points per line, an A4 page of 842 points holds 84 lines; the next line starts
            ' a new page.
            Dim page As PdfSharp.Pdf.PdfPage = document.AddPage()
            Dim graphics As PdfSharp.Drawing.XGraphics = PdfSharp.Drawing.XGraphics.FromPdfPage(page)
            If PdfSharp.Fonts.GlobalFontSettings.FontResolver Is Nothing Then PdfSharp.Fonts.GlobalFontSettings.FontResolver = New ResolveurPolices()
            Dim font As New PdfSharp.Drawing.XFont("Calibri", 10, PdfSharp.Drawing.XFontStyle.Regular)

            Do
                ProgressBar1.PerformStep()
                ligne = lecteur.ReadLine

                If ligne Is Nothing Then Exit Do

                If compteur_lecteur + 10 > page.Height.Point Then
                    page = document.AddPage()
                    graphics = PdfSharp.Drawing.XGraphics.FromPdfPage(page)
                    compteur_lecteur = 0
                End If
                graphics.DrawString(ligne, font, PdfSharp.Drawing.XBrushes.Black, New PdfSharp.Drawing.XRect(10, compteur_lecteur,
                               page.Width.Point, page.Height.Point), PdfSharp.Drawing.XStringFormats.TopLeft)

                ' A 10-point step with a 10-point font leaves almost no space between lines.
                compteur_lecteur += 10
            Loop

            ProgressBar1.PerformStep()

            Dim chemin_pdf As String = "export/" & "Vos_Relances.pdf"
            ' Save overwrites any earlier Vos_Relances.pdf. The Catch is taken if the file is
            ' still open in a viewer.
            document.Save(chemin_pdf)
            lecteur.Close()
            lecteur = Nothing
            ProgressBar1.PerformStep()
            ' Process.Start with a file path opens it in the program associated with .pdf.
            Process.Start(chemin_pdf)                       ' Ouvre le fichier PDF une fois creé.
            ' Must come after lecteur.Close, which releases the text file.
            Call File.Delete("export/" & "infos_relances.txt")            ' Je supprime le fichier si il existe

            TextBox2.Visible = False
            Menu_Base.Label89.Text = "! " & "EXPORT RÉUSSI" & " !"
            duree = 8
            Call sauve_reussie_clignotement()

            ProgressBar1.Visible = False

        Catch ex As Exception
            Dim ligne_erreur As String = "Erreur dans le code : " & "log_Relances_Infos_03" & "   -   " & ex.ToString
            FileOpen(1, "erreurs/log_Relances_Infos_03.txt", OpenMode.Output)
            Print(1, ligne_erreur)
            FileClose(1)
            My.Computer.Audio.Play("sons/679.wav")
            Call erreur()
        End Try

    End Sub

    ''' <summary>
    ''' This duplicates bt_relances_offres_export_pdf_Click, except that it also plays a sound when
    ''' son = 1.
    ''' </summary>
    Private Sub ExportPdfToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExportPdfToolStripMenuItem.Click
        Try
            TextBox2.Visible = True
            ProgressBar1.Minimum = 0
            ProgressBar1.Value = 1
            ProgressBar1.Step = 6
            ProgressBar1.Style = ProgressBarStyle.Continuous
            ProgressBar1.Visible = True

            nom_fichier = "export/" & "infos_relances.txt"
            FileOpen(1, nom_fichier, OpenMode.Output)
            Print(1, ligne_info)
            FileClose(1)

            ProgressBar1.PerformStep()

            Dim ligne As String
            Dim lecteur As TextReader = New StreamReader("export/" & "infos_relances.txt", System.Text.Encoding.Default)
            Dim compteur_lecteur = 0
            Dim document As New PdfSharp.Pdf.PdfDocument()
            document.Info.Title = "Text File to PDF"
            Dim page As PdfSharp.Pdf.PdfPage = document.AddPage()
            Dim graphics As PdfSharp.Drawing.XGraphics = PdfSharp.Drawing.XGraphics.FromPdfPage(page)
            If PdfSharp.Fonts.GlobalFontSettings.FontResolver Is Nothing Then PdfSharp.Fonts.GlobalFontSettings.FontResolver = New ResolveurPolices()
            Dim font As New PdfSharp.Drawing.XFont("Calibri", 10, PdfSharp.Drawing.XFontStyle.Regular)

            Do
                ProgressBar1.PerformStep()
                ligne = lecteur.ReadLine

                If ligne Is Nothing Then Exit Do

                If compteur_lecteur + 10 > page.Height.Point Then
                    page = document.AddPage()
                    graphics = PdfSharp.Drawing.XGraphics.FromPdfPage(page)
                    compteur_lecteur = 0
                End If
                graphics.DrawString(ligne, font, PdfSharp.Drawing.XBrushes.Black, New PdfSharp.Drawing.XRect(10, compteur_lecteur,
                               page.Width.Point, page.Height.Point), PdfSharp.Drawing.XStringFormats.TopLeft)

                compteur_lecteur += 10
            Loop

            ProgressBar1.PerformStep()

            Dim chemin_pdf As String = "export/" & "Vos_Relances.pdf"
            document.Save(chemin_pdf)
            lecteur.Close()
            lecteur = Nothing
            ProgressBar1.PerformStep()
            Process.Start(chemin_pdf)                       ' Ouvre le fichier PDF une fois creé.
            Call File.Delete("export/" & "infos_relances.txt")            ' Je supprime le fichier si il existe

            TextBox2.Visible = False
            If son = 1 Then
                My.Computer.Audio.Play("sons/Exportation_Terminee.wav")
            End If
            Menu_Base.Label89.Text = "! " & "EXPORT RÉUSSI" & " !"
            duree = 8
            Call sauve_reussie_clignotement()

            ProgressBar1.Visible = False

        Catch ex As Exception
            Dim ligne_erreur As String = "Erreur dans le code : " & "log_Relances_Infos_04" & "   -   " & ex.ToString
            FileOpen(1, "erreurs/log_Relances_Infos_04.txt", OpenMode.Output)
            Print(1, ligne_erreur)
            FileClose(1)
            My.Computer.Audio.Play("sons/679.wav")
            Call erreur()
        End Try

    End Sub

    Private Sub RichTextBox1_TextChanged(sender As Object, e As EventArgs) Handles RichTextBox1.TextChanged

    End Sub

    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ' Opens url_emploi_suivi in the program that handles that address.
        System.Diagnostics.Process.Start(url_emploi_suivi)
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick     ' Effet de d'apparition
        Me.Opacity += 0.1
        ' The Opacity setter caps the value at 1.0, so this test is reached even if the 0.1 steps
        ' do not add up exactly.
        If Me.Opacity = 1 Then
            Timer1.Enabled = False
        End If
    End Sub

End Class
