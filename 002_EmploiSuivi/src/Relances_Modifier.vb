Imports System.Threading

Public Class Relances_Modifier
    ''' <summary>
    ''' AnimateWindow flag for a fade effect; it is combined with winHide below.
    ''' </summary>
    Private Const AW_BLEND = &H80000
    Private Declare Function AnimateWindow Lib "user32" (ByVal hwnd As Integer, ByVal dwTime As Integer, ByVal dwFlags As Integer) As Boolean
    ''' <summary>
    ''' Flag that makes AnimateWindow hide the window instead of showing it.
    ''' </summary>
    Dim winHide As Integer = &H10000
    Dim winBlend As Integer = AW_BLEND
    Private Sub Relances_Modifier_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Paints the menu in the form's colours.
            MenuStrip1.Renderer = New MenuRendererDark()
            ' The Save button stays hidden until a Box_Choix choice changes a reply.
            bt_modifier_relances_sauver.Visible = False
            chargement_offres()
            flag_code_input()
            relance = 0
            nbr_relance = 0
            Dim compteur As Integer = 0
            nom_fichier = chemin_parametres
            ' File number 1 must be closed before the next FileOpen(1) anywhere in this form.
            FileOpen(1, nom_fichier, OpenMode.Input)                                         ' Ouvrir le fichier des Paramètres en lecture.
            While Not EOF(1)
                compteur += 1
                ' compteur is increased before the store, so the first line of the file lands in
                ' data(1). The lines used are data(1) last name, data(2) first name, data(6),
                ' data(7) the follow-up delay used as whole days in the TimeSpan below, and
                ' data(8) the number of follow-up columns (1 or 2).
                data(compteur) = LineInput(1)
            End While
            FileClose(1)
            nom = data(1)
            prenom = data(2)
            numero = data(6)
            ' Implicit conversion from the text of the file. A line that is not a number throws,
            ' and Load stops in the Catch.
            relance = data(7)
            nbr_relance = data(8)

            '-------------- Entête + Quadrillage Datagrid1 --------------
            DataGridView1.ColumnHeadersDefaultCellStyle.BackColor = Color.Black                ' Met la Couleur de Fond de Titre en Noir.
            DataGridView1.ColumnHeadersDefaultCellStyle.ForeColor = Color.White                ' Met la Couelur du Texte de Titre en Blanc.
            Dim Col, row_saut, Col1, n6 As Integer
            Dim sdate1 As String
            Dim d1 As DateTime
            Dim loop3, loop5 As Integer
            Dim lResult As Date
            Dim TS As TimeSpan
            Dim d2, d4 As DateTime
            Dim d5 As Date
            With DataGridView1
                .RowsDefaultCellStyle.BackColor = Color.White                                                                                         ' Met la couleur de Fond TABLEAU en Blanc.
                .AlternatingRowsDefaultCellStyle.BackColor = Color.AliceBlue                                   ' Met la couleur de Fond des Lignes alternées en Bleu clair.
                .Columns("numero_offre").HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns("Origine").HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns("libelle_offre").HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns("nom_societe_offre").HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns("contact_offre").HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns("type_contact_offre").HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns("date_1_offre").HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns("rep1_offre").HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns("date2_offre").HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns("reponse2_offre").HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns("date3_offre").HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns("reponse3_offre").HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns("date_buttoir_offre").HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns("Doc_offre").HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns("doc_reponse").HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            End With
            '-----------------------------------------------------------------------------------------------------------------------------------------------------


            '------------------ ENLEVEMENT des CARS dans data --------------------
            Label5.Text = nom + "  " + prenom                                                                      ' Nom et Prenom en Label5 (libellé).
            ' From here on data() is read as 13-entry offer records. The parameter values were
            ' copied into their own variables above, before this call.
            chargement_offres()
            For loop3 = 0 To cpt
                ' Blank fields are stored as "/" in the offers file. They become "" for display
                ' and go back to "/" in Button2_Click.
                If data(loop3) = "/" Then data(loop3) = ""                                      ' Enlever les "/" de DATA(x).
                ' Later tests compare only "NON", "OUI" and "REFUS" in capitals. These lines fold
                ' the all-lower and capitalised spellings into that form, e.g. "Oui" becomes
                ' "OUI". "RF" is not folded.
                If data(loop3) = "NON" Or data(loop3) = "Non" Or data(loop3) = "non" Then data(loop3) = "NON"
                If data(loop3) = "OUI" Or data(loop3) = "Oui" Or data(loop3) = "oui" Then data(loop3) = "OUI"
                If data(loop3) = "REFUS" Or data(loop3) = "Refus" Or data(loop3) = "refus" Then data(loop3) = "REFUS"
            Next
            '-------------------- affichage ETAT ACTUEL --------------------------
            If nbr_relance = 1 Then                                                             ' Faire ... SI Nbr_relance = 1 ALORS.
                DataGridView1.Columns("date2_offre").Visible = True                             ' Affiche la colonne Relance 1.
                DataGridView1.Columns("reponse2_offre").Visible = True                          ' Affiche la colonne Réponse 1.
                DataGridView1.Columns("date3_offre").Visible = False                            ' Ne pas Afficher la colonne Relance 2.
                DataGridView1.Columns("reponse3_offre").Visible = False                         ' Ne pas Afficher la colonne Réponse 2.
                ' Every column except the replies (7, 9, 11) and the two image columns is
                ' read-only. The replies stay writable so a Box_Choix choice can be stored in
                ' them.
                DataGridView1.Columns("numero_offre").ReadOnly = True
                DataGridView1.Columns("Origine").ReadOnly = True
                DataGridView1.Columns("libelle_offre").ReadOnly = True
                DataGridView1.Columns("nom_societe_offre").ReadOnly = True
                DataGridView1.Columns("contact_offre").ReadOnly = True
                DataGridView1.Columns("type_contact_offre").ReadOnly = True
                DataGridView1.Columns("date_1_offre").ReadOnly = True
                DataGridView1.Columns("date2_offre").ReadOnly = True
                DataGridView1.Columns("date3_offre").ReadOnly = True
                DataGridView1.Columns("date_buttoir_offre").ReadOnly = True
                ' Hiding Relance 2 and Réponse 2 frees 85 + 65 = 150 pixels. The grid goes from
                ' 1471 to 1310 and the window from 1520 to 1348, and the buttons and the two "?"
                ' marks move left to stay at its right edge.
                DataGridView1.Width = (1310)                                                    ' Réduire la Taille du Tableau en Width.
                bt_modifier_relances_fermer.Location = New System.Drawing.Point(1215, 361)      ' Changer Position du Boutton FERMER.
                bt_modifier_relances_sauver.Location = New System.Drawing.Point(1100, 361)      ' Changer Position du Boutton SAUVER.
                Label18.Location = New System.Drawing.Point(1240, 34)                           ' Positionner Logo Documents Répondus [NON]dans le Texte Aide.
                Label19.Location = New System.Drawing.Point(1290, 34)                           ' Positionner Logo Documents Répondus [OUI] dans le Texte Aide.
                Box_Choix.Location = New System.Drawing.Point(871, 359)                         ' Positionner Box_choix
                Me.Width = 1348                                                                 ' Réduire la Taille de la Fenetre en Width.
                Me.Height = 445                                                                 ' Réduire la Taille de la Fenetre en Height.
            End If
            If nbr_relance = 2 Then
                DataGridView1.Columns("date2_offre").Visible = True                             ' Affiche la colonne Relance 1.
                DataGridView1.Columns("reponse2_offre").Visible = True                          ' Affiche la colonne Réponse 1.
                DataGridView1.Columns("date3_offre").Visible = True                             ' Affiche la colonne Relance 2.
                DataGridView1.Columns("reponse3_offre").Visible = True                          ' Affiche la colonne Réponse 2.
                DataGridView1.Columns("numero_offre").ReadOnly = True
                DataGridView1.Columns("Origine").ReadOnly = True
                DataGridView1.Columns("libelle_offre").ReadOnly = True
                DataGridView1.Columns("nom_societe_offre").ReadOnly = True
                DataGridView1.Columns("contact_offre").ReadOnly = True
                DataGridView1.Columns("type_contact_offre").ReadOnly = True
                DataGridView1.Columns("date_1_offre").ReadOnly = True
                DataGridView1.Columns("date2_offre").ReadOnly = True
                DataGridView1.Columns("date3_offre").ReadOnly = True
                DataGridView1.Columns("date_buttoir_offre").ReadOnly = True
                DataGridView1.Width = (1471)                                                    ' Taille du Tableau en Width, par defaut.
                bt_modifier_relances_fermer.Location = New System.Drawing.Point(1378, 361)      ' Changer Position du Boutton FERMER.
                bt_modifier_relances_sauver.Location = New System.Drawing.Point(1255, 361)      ' Changer Position du Boutton SAUVER.
                Label18.Location = New System.Drawing.Point(1388, 34)                           ' Positionner Logo Documents Répondus [NON]dans le Texte Aide.
                Label19.Location = New System.Drawing.Point(1437, 34)                           ' Positionner Logo Documents Répondus [OUI] dans le Texte Aide.
                Box_Choix.Location = New System.Drawing.Point(871, 359)                         ' Positionner Box_choix
                Me.Width = 1520                                                                 ' Taille de la Fenetre en Width, par defaut.
                Me.Height = 445                                                                 ' Réduire la Taille de la Fenetre en Height.
            End If
            ' Today's date with no time part, so every comparison below works on whole days.
            d1 = Date.Now.Date                                                                                         ' Récupérer la date actuelle du jour
            loop3 = 0                                                                                                       ' Positionner le compteur de OFFRE en dataX() à 0.
            ' row_saut is set to 0 again in each pass below. It counts only the rows really
            ' inserted, and afterwards gives the number of rows to grey, to fill with icons and to
            ' save.
            row_saut = 4                                                                                                    ' Positionner le compteur des lignes affichées.
            Col = -1                                                                                                        ' Positionner le compteur des OFFRES en Ligne 0 du Datagrid1.
            Col1 = 0
            n6 = 0                                                                                                          ' Positionner libre.
            For loop3 = 0 To cpt                                                                                            ' Enlever les "/" de DATA(x).
                If data(loop3) = "/" Then data(loop3) = ""
            Next
            '---- CAS DES OFFRES AVEC 1 RELANCE -----------
            If nbr_relance = 1 Then                                                                                         ' Faire ... SI Nbr_relance = 1 ALORS.
                DataGridView1.Columns("date3_offre").Visible = False                                                          ' Ne pas Afficher la colonne Relance 2.
                DataGridView1.Columns("reponse3_offre").Visible = False
                Col = -1
                row_saut = 0
                ' cpt_info is cleared only in the one-follow-up pass.
                cpt_info = 0
                ' Each offer takes 13 entries in data() in a row. loop3 starts at 6 so it lands on
                ' field 6, the offer date, of every record. Offsets from there: -6 number, -5
                ' origin, -4 title, -3 company, -2 contact, -1 contact type, +1 reply 1, +2
                ' follow-up 1 date, +3 reply 2, +4 follow-up 2 date, +5 reply 3, +6 deadline. For
                ' the second record loop3 is 19, so its number is data(13) and its deadline is
                ' data(25).
                For loop3 = 6 To cpt Step 13                                                                                       ' Boucler tous les 13 pas pour sauter à la prochaine OFFRE.
                    n6 = 0
                    Col1 = 8
                    ' Offers whose contact type is "Site" never get a due row in this window; the
                    ' empty Then branch is what skips them. The same test is made in each block
                    ' below.
                    If data(loop3 - 1) = "Site" Then
                    Else
                        ' A reply counts as open when it is anything other than "RF", "OUI",
                        ' "REFUS" or "NON", for example blank. The tests are exact and
                        ' case-sensitive, which is why the loop near the start of Load turned the
                        ' other spellings into capitals.
                        If data(loop3 + 1) <> "RF" And data(loop3 + 1) <> "OUI" And data(loop3 + 1) <> "REFUS" And data(loop3 + 1) <> "NON" Then                                  ' Tester si La Réponse 1 est vide.
                            If data(loop3 + 3) <> "OUI" And data(loop3 + 3) <> "REFUS" Then                                                                                      ' Tester si REPONSE2 = [OUI] or [REFUS]
                                ' When the follow-up 1 date is the same text as the deadline, this
                                ' block adds nothing and the offer is left to the deadline test in
                                ' the second block.
                                If data(loop3 + 2) <> data(loop3 + 6) Then                                                                                              ' SI la date-2-offre différente de la date butoir.
                                    sdate1 = data(loop3 + 2)                                          ' Enregistre la DATE2-offre dans la variable
                                    ' Convert.ToDateTime parses with the current culture. A blank
                                    ' or unreadable date throws FormatException, which ends Load
                                    ' in the Catch and keeps only the rows added so far.
                                    d2 = Convert.ToDateTime(sdate1)                                         ' Convertit String sdate1  en "DATE"
                                    d4 = data(loop3 + 2)                                                    ' Convertit data(loop3 + 2)  en "DATE"
                                    TS = New TimeSpan(relance, 0, 0, 0)                                     ' Times jours.
                                    lResult = d4.Add(TS)                                                    ' Date relance date2 + délai de relance.
                                    d5 = lResult
                                    ' d1 is today at midnight, so the offer becomes due on the day
                                    ' of the date itself. The same day gives 0 and every later day
                                    ' gives 1.
                                    If DateTime.Compare(d1, d2) >= 0 Then                       '  Tester si DATE ACTUELLE est Egal ou Supérieure à la DATE OFFRE.
                                        Col += 1                                                        ' Incrémenter le compteur "ligne" de 1
                                        n6 = 1                                            'Idem
                                        row_saut += 1                                        ' Positionner le compteur qui permet de connaitre les lignes affichées.
                                        DataGridView1.Rows.Insert(Col, data(loop3 - 6), data(loop3 - 5), data(loop3 - 4), data(loop3 - 3), data(loop3 - 2),
                                        data(loop3 - 1), data(loop3 - 0), data(loop3 + 1), data(loop3 + 2),
                                            data(loop3 + 3), data(loop3 + 4), data(loop3 + 5), data(loop3 + 6))                    ' Insérer les Données de l'offre.
                                        ' DarkTurquoise on the reply cell is the mark
                                        ' DataGridView1_CellClick looks for (FF00CED1) before it
                                        ' opens Box_Choix. A reply cell that never gets this
                                        ' colour cannot be changed in this window. With Col1 = 8,
                                        ' Col1 - 1 is column 7 (reply 1) and Col1 is column 8
                                        ' (follow-up 1 date).
                                        DataGridView1(Col1 - 1, Col).Style.BackColor = Color.DarkTurquoise          ' Bleu - Date ou on a fait la Date 2 de relance.
                                        DataGridView1(Col1, Col).Style.BackColor = Color.Yellow                     ' Jaune - la date 2 de relance en Couleur Jaune.
                                    End If
                                End If
                            End If
                        End If
                    End If
                    ' With Col1 = 10, Col1 - 1 is column 9 (reply 2). A row inserted here gets
                    ' yellow on column 12 (Col1 + 2, the deadline), while an offer already added
                    ' gets it on column 10.
                    Col1 = 10
                    If data(loop3 - 1) = "Site" Then
                    Else
                        If data(loop3 + 3) <> "RF" And data(loop3 + 1) <> "OUI" And data(loop3 + 1) <> "REFUS" And data(loop3 + 3) <> "NON" Then                               ' Tester si La Réponse 2 est vide.
                            If data(loop3 + 3) <> "OUI" And data(loop3 + 3) <> "REFUS" Then                                                                                      ' Tester si REPONSE2 = [OUI] or [REFUS]
                                ' This block tests the deadline (+6) instead of a follow-up date.
                                sdate1 = data(loop3 + 6)                                                                                                                            ' Enregistre la DATE butoir dans la variable
                                d2 = Convert.ToDateTime(sdate1)                                                                                                                     ' Convertit String sdate1  en "DATE"
                                d4 = data(loop3 + 6)                                                                                                                                ' Convertit data(loop3 + 6)  en "DATE"
                                TS = New TimeSpan(relance, 0, 0, 0)                                                                                                                 ' Times jours.
                                lResult = d4.Add(TS)                                                                                                                                ' Date + délai de relance.
                                d5 = lResult

                                If DateTime.Compare(d1, d2) >= 0 Then                                   ' Tester si DATE ACTUELLE est Egal ou Supérieure à la DATE OFFRE.
                                    ' Nothing has been inserted yet when Col is still -1, and -1
                                    ' is no valid insert index. 0 puts the first row at the top.
                                    If Col = -1 Then Col = 0

                                    ' n6 is 1 only when the first block of this same pass inserted
                                    ' this offer at row Col. In that case only the colours are
                                    ' added to that row, so the offer never appears twice.
                                    If n6 <> 1 Then                                                     ' Si l'offre n'est pas encore ajoutée.
                                        n6 = 1
                                        row_saut += 1                                    ' Positionner le compteur qui permet de connaitre les lignes affichées.
                                        ' Col is not moved on here. Rows.Insert at an index
                                        ' already in use puts the new row above the row that was
                                        ' there, and the next insert from the first block goes
                                        ' after it. Each cell keeps its own style, so rows pushed
                                        ' down by a later insert keep the colours given to them.
                                        DataGridView1.Rows.Insert(Col, data(loop3 - 6), data(loop3 - 5), data(loop3 - 4), data(loop3 - 3), data(loop3 - 2),
                                            data(loop3 - 1), data(loop3 - 0), data(loop3 + 1), data(loop3 + 2),
                                            data(loop3 + 3), data(loop3 + 4), data(loop3 + 5), data(loop3 + 6))              ' Inserer les Données de l'offre.
                                        DataGridView1(Col1 - 1, Col).Style.BackColor = Color.DarkTurquoise      ' Bleu - Date ou on a fait la Date 3 de relance.
                                        DataGridView1(Col1 + 2, Col).Style.BackColor = Color.Yellow             ' Jaune - Colonne Date Butoir en Couleur Jaune.
                                    Else
                                        DataGridView1(Col1 - 1, Col).Style.BackColor = Color.DarkTurquoise      ' Ligne Déjâ Insérée; car l'OFFRE est Déjâ ajoutée.
                                        DataGridView1(Col1, Col).Style.BackColor = Color.Yellow                 ' Colonne Jaune; car on a fait la Date 3 de relance.
                                    End If
                                End If
                            End If
                        End If
                    End If
                Next
            End If
            '---------- 2 RELANCES -----------------
            If nbr_relance = 2 Then
                Col = -1                                                                ' Positionner le compteur des OFFRES en Ligne 0 du Datagrid1.
                row_saut = 0                                                            ' Positionner le compteur des lignes affichées.
                ' Same 13-entry stride and the same offsets as the one-follow-up pass above. Here
                ' reply 3 (+5) is tested too, because columns 10 and 11 are shown when there are
                ' two follow-ups.
                For loop3 = 6 To cpt Step 13                                            ' Tous les 13 pas pour sauter à la prochaine OFFRE.
                    n6 = 0                                                              ' Positionner libre.
                    Col1 = 8
                    If data(loop3 - 1) = "Site" Then
                    Else
                        If data(loop3 + 1) <> "RF" And data(loop3 + 1) <> "OUI" And data(loop3 + 1) <> "REFUS" And data(loop3 + 1) <> "NON" Then                                  ' Tester si La Réponse 1 est vide.
                            If data(loop3 + 3) <> "OUI" And data(loop3 + 3) <> "REFUS" Then  ' Tester si REPONSE2 = [OUI] or [REFUS]
                                If data(loop3 + 5) <> "OUI" And data(loop3 + 5) <> "REFUS" Then ' Tester si REPONSE3 = [OUI] or [REFUS]
                                    If data(loop3 + 2) <> data(loop3 + 6) Then                                                                                              ' SI la date-2-offre différente de la date butoir.
                                        sdate1 = data(loop3 + 2)                                                                                                            ' Enregistre la DATE2-offre dans la variable 
                                        d2 = Convert.ToDateTime(sdate1)                                                                                                     ' Convertit String sdate1  en "DATE"
                                        d4 = data(loop3 + 2)                                                                                                                ' Convertit data(loop3 + 2)  en "DATE"
                                        TS = New TimeSpan(relance, 0, 0, 0)                                                                                                 ' Times jours.
                                        lResult = d4.Add(TS)                                                                                                                ' Date relance date2 + délai de relance. 
                                        d5 = lResult
                                        If DateTime.Compare(d1, d2) >= 0 Then                       ' Tester si DATE ACTUELLE est Egal ou Supérieure à la DATE OFFRE.
                                            Col += 1
                                            n6 = 1                                                  'Idem
                                            row_saut += 1                                           ' Positionner le compteur qui permet de connaitre les lignes affichées.
                                            DataGridView1.Rows.Insert(Col, data(loop3 - 6), data(loop3 - 5), data(loop3 - 4), data(loop3 - 3), data(loop3 - 2),
                                            data(loop3 - 1), data(loop3 - 0), data(loop3 + 1), data(loop3 + 2),
                                                data(loop3 + 3), data(loop3 + 4), data(loop3 + 5), data(loop3 + 6))          ' Inserer les Données de l'offre.
                                            DataGridView1(Col1 - 1, Col).Style.BackColor = Color.DarkTurquoise              ' Bleu - Date ou on a fait la Date 2 de relance.
                                            DataGridView1(Col1, Col).Style.BackColor = Color.Yellow                         ' Jaune - la date 2 de relance en Couleur Jaune.
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If

                    ' With Col1 = 10, column 9 (reply 2) becomes DarkTurquoise and column 10
                    ' (follow-up 2 date) yellow. The date tested is follow-up 2 (+4), and the
                    ' block does nothing when that date equals the deadline.
                    Col1 = 10
                    If data(loop3 - 1) = "Site" Then
                    Else
                        If data(loop3 + 3) <> "RF" And data(loop3 + 1) <> "OUI" And data(loop3 + 1) <> "REFUS" And data(loop3 + 3) <> "NON" Then                              ' Tester si La Réponse 2 est vide.
                            If data(loop3 + 3) <> "OUI" And data(loop3 + 3) <> "REFUS" Then                                                                                     ' Tester si REPONSE2 = [OUI] or [REFUS]
                                If data(loop3 + 5) <> "OUI" And data(loop3 + 5) <> "REFUS" Then                                                                                 ' Tester si REPONSE3 = [OUI] or [REFUS]
                                    If data(loop3 + 4) <> data(loop3 + 6) Then                                                                                              ' SI la date-3-offre différente de la date butoir.
                                        sdate1 = data(loop3 + 4)                                                                                                            ' Enregistre la DATE3-offre dans la variable
                                        d2 = Convert.ToDateTime(sdate1)                                                                                                     ' Convertit String sdate1  en "DATE"
                                        d4 = data(loop3 + 4)                                                                                                                ' Convertit data(loop3 + 4)  en "DATE"
                                        TS = New TimeSpan(relance, 0, 0, 0)                                                                                                 ' Times jours.
                                        lResult = d4.Add(TS)                                                                                                                'Date relance date3 + délai de relance.
                                        d5 = lResult
                                        If DateTime.Compare(d1, d2) >= 0 Then                       ' Tester si DATE ACTUELLE est Egal ou Supérieure à la DATE OFFRE.
                                            If Col = -1 Then Col = 0
                                            If n6 <> 1 Then                                     ' Si l'offre n'est pas encore ajoutée.
                                                n6 = 1
                                                row_saut += 1
                                                DataGridView1.Rows.Insert(Col, data(loop3 - 6), data(loop3 - 5), data(loop3 - 4), data(loop3 - 3), data(loop3 - 2),
                                                    data(loop3 - 1), data(loop3 - 0), data(loop3 + 1), data(loop3 + 2),
                                                    data(loop3 + 3), data(loop3 + 4), data(loop3 + 5), data(loop3 + 6))         ' Inserer les Données de l'offre.
                                                DataGridView1(Col1 - 1, Col).Style.BackColor = Color.DarkTurquoise              'Bleu - Date ou on a fait la Date 3 de relance.
                                                DataGridView1(Col1, Col).Style.BackColor = Color.Yellow                         'Jaune - la date 3 de relance en Couleur Jaune.
                                            Else
                                                DataGridView1(Col1 - 1, Col).Style.BackColor = Color.DarkTurquoise              ' Ligne Déjâ Insérée; car l'OFFRE est Déjâ ajoutée.
                                                DataGridView1(Col1, Col).Style.BackColor = Color.Yellow                         'Jaune - la date 3 de relance en Couleur Jaune.
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If

                    ' With Col1 = 12, column 11 (reply 3) becomes DarkTurquoise and column 12
                    ' (deadline) yellow. The date tested is the deadline itself.
                    Col1 = 12
                    If data(loop3 - 1) = "Site" Then                                                                                                                        ' Si Type Contact = [Site]; ALORS.
                    Else
                        If data(loop3 + 5) <> "RF" And data(loop3 + 5) <> "OUI" And data(loop3 + 5) <> "REFUS" And data(loop3 + 5) <> "NON" Then                            ' Tester si La Réponse 3 est vide.
                            If data(loop3 + 1) <> "OUI" And data(loop3 + 1) <> "REFUS" Then                                                                                 ' Tester si REPONSE1 = [OUI] or [REFUS]
                                If data(loop3 + 3) <> "OUI" And data(loop3 + 3) <> "REFUS" Then                                                                             ' Tester si REPONSE2 = [OUI] or [REFUS]
                                    sdate1 = data(loop3 + 6)                                                                                                            ' Enregistre la DATE butoir dans la variable
                                    d2 = Convert.ToDateTime(sdate1)                                                                                                     ' Convertit String sdate1  en "DATE"
                                    d4 = data(loop3 + 6)                                                                                                                ' Convertit data(loop3 + 6)  en "DATE"
                                    TS = New TimeSpan(relance, 0, 0, 0)                                                                                                 ' Times jours.
                                    lResult = d4.Add(TS)                                                                                                                ' Date + délai de relance.
                                    d5 = lResult
                                    If DateTime.Compare(d1, d2) >= 0 Then                                           '  Tester si DATE ACTUELLE est Egal ou Supérieure à la DATE OFFRE.
                                        If Col = -1 Then Col = 0
                                        ' n6 is not set here because this is the last block run
                                        ' for the offer.
                                        If n6 <> 1 Then                                                             ' Si l'offre n'est pas encore ajoutée.
                                            row_saut += 1                                                           ' Positionner le compteur qui permet de connaitre les lignes affichées.
                                            DataGridView1.Rows.Insert(Col, data(loop3 - 6), data(loop3 - 5), data(loop3 - 4), data(loop3 - 3), data(loop3 - 2),
                                                data(loop3 - 1), data(loop3 - 0), data(loop3 + 1), data(loop3 + 2),
                                                data(loop3 + 3), data(loop3 + 4), data(loop3 + 5), data(loop3 + 6))     ' Inserer les Données de l'offre.
                                            DataGridView1(Col1 - 1, Col).Style.BackColor = Color.DarkTurquoise          ' Bleu - Date ou on a fait la Date 3 de relance.
                                            DataGridView1(Col1, Col).Style.BackColor = Color.Yellow                     ' Jaune - la date butoir en Couleur Jaune.
                                        Else
                                            DataGridView1(Col1 - 1, Col).Style.BackColor = Color.DarkTurquoise          ' Ligne déjâ insérée; car l'OFFRE est Déjâ ajoutée.
                                            DataGridView1(Col1, Col).Style.BackColor = Color.Yellow                     ' Jaune - la date butoir en Couleur Jaune.
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                Next
            End If

            '------------------------------------------- GRISER LES OFFRES NON MODIFABLE DANS LE DATAGRID1 --------------------------------------------------
            Col = row_saut                                                                                                                          ' Nombre de lignes affichées dans le Datagrid1.
            Dim col3 As Integer                                                                                                                     ' Compteur des Offres listées.
            ' Col now holds row_saut, the number of rows inserted, so rows 0 to Col - 1 are
            ' exactly the rows shown. data5 is filled after every insert and before any greying,
            ' so the tests below read the text as it was loaded. Only columns 0 to 12 are copied;
            ' the two image columns are left out.
            For col3 = 0 To Col - 1                                                                                                                  ' Boucler sur toutes les offres VISUALISÉES dans le DATAGRID1 !!!
                For loop5 = 0 To 12                                                                                                                 ' Boucler sur toutes les colonnes de l'offre.
                    data5(col3, loop5) = DataGridView1.Item(loop5, col3).Value                                                                      ' Mettre les offres affichées en cours dans data5().
                Next
            Next


            '------------------ CAS OU 1 RELANCE POSSIBLE --------------
            If nbr_relance = 1 Then                                                                                                                 ' Faire ... SI Nbr_relance = 1 ALORS.
                ' The identity columns and the offer date are greyed on every row. A reply and the
                ' date after it are greyed together when the reply is blank and uncoloured, or
                ' already settled.
                For loop5 = 0 To Col - 1
                    DataGridView1.Rows(loop5).Cells(0).Style.BackColor = Color.LightGray                ' Fond Gris pour la Colonne N° offre
                    DataGridView1.Rows(loop5).Cells(1).Style.BackColor = Color.LightGray                ' Fond Gris pour la Colonne Origine
                    DataGridView1.Rows(loop5).Cells(2).Style.BackColor = Color.LightGray                ' Fond Gris pour la Colonne Libellé de l'offre
                    DataGridView1.Rows(loop5).Cells(3).Style.BackColor = Color.LightGray                ' Fond Gris pour la Colonne Nom de la Société
                    DataGridView1.Rows(loop5).Cells(4).Style.BackColor = Color.LightGray                ' Fond Gris pour la Colonne Nom Contact
                    DataGridView1.Rows(loop5).Cells(5).Style.BackColor = Color.LightGray                ' Fond Gris pour la Colonne Type Contact
                    DataGridView1.Rows(loop5).Cells(6).Style.BackColor = Color.LightGray                ' Fond Gris pour la Colonne DATE de l'offre.
                    ' Col1 = 7 is the first reply column; the offsets below reach columns 6 to 12.
                    Col1 = 7
                    Dim cStyle1 = DataGridView1.Rows(loop5).Cells(Col1).Style.BackColor                             ' Aller chercher la valeur BackColor de cette Cellule
                    Dim argb2 = cStyle1.ToArgb()                                                                    ' Séparer les valeurs RGB
                    ' ToArgb on a style colour that was never set gives 0, and "X6" pads it to
                    ' "000000". Every named colour has alpha FF and prints eight digits, for
                    ' example LightGray gives "FFD3D3D3". So "000000" means no colour was put on
                    ' the cell, in particular not the DarkTurquoise of a due reply.
                    Dim haxcolor1 As String = argb2.ToString("X6")                                                  ' Convertir en Hexadécimal ("X"= Hexa, 6 = Taille Mini).}
                    ' loop5 + 7 - loop5 is always 7, so this reads data5(row, 7), the reply 1 text
                    ' taken from the grid. The same pattern below always gives 9 (reply 2), 5
                    ' (contact type) or 11 (reply 3).
                    If data5(loop5, loop5 + 7 - loop5) = "" And haxcolor1 = "000000" Then                           ' Si TEXTE Vide et Cellule sans Couleur, on met en Fond Gris.
                        DataGridView1.Rows(loop5).Cells(Col1).Style.BackColor = Color.LightGray                     ' Fond Gris pour la Colonne REPONSE 1.
                        DataGridView1.Rows(loop5).Cells(Col1 + 1).Style.BackColor = Color.LightGray                 ' Fond Gris pour la Colonne date 2.
                    End If

                    ' Column 9 (reply 2) is tested the same way as column 7 above.
                    Dim cStyle2 = DataGridView1.Rows(loop5).Cells(Col1 + 2).Style.BackColor                         ' Aller chercher la valeur BackColor de cette Cellule
                    Dim argb4 = cStyle2.ToArgb()                                                                    ' Séparer les valeurs RGB
                    Dim haxcolor2 As String = argb4.ToString("X6")                                                  ' Convertir en Hexadécimal ("X"= Hexa, 6 = Taille Mini).}
                    If data5(loop5, loop5 + 9 - loop5) = "" And haxcolor2 = "000000" Then                           ' Si TEXTE Vide on met les deux cellules en Fond Gris.
                        DataGridView1.Rows(loop5).Cells(Col1 + 2).Style.BackColor = Color.LightGray                 ' Fond Gris pour la Colonne REPONSE 2.
                        DataGridView1.Rows(loop5).Cells(Col1 + 3).Style.BackColor = Color.LightGray                 ' Fond Gris pour la Colonne date 3.
                    End If

                    If data5(loop5, loop5 + 5 - loop5) = "Site" Then                                                ' Si TEXTE = Site pas de Coumuniquation par Mail (Envoi par sur Site).
                        DataGridView1(Col1 + 2, loop5).Style.BackColor = Color.LightGray                            ' Fond Gris (position 9).
                        DataGridView1(Col1 + 5, loop5).Style.BackColor = Color.LightGray                            ' Fond Gris (position 12).
                    End If

                    ' "NON" and "RF" settle one follow-up only: just that reply and the following
                    ' date are greyed.
                    If data5(loop5, loop5 + 7 - loop5) = "NON" Then                                                 ' Si TEXTE = NON pas de Réponse de l'Entreprise.
                        DataGridView1(Col1, loop5).Style.BackColor = Color.LightGray                                ' Fond Gris car Répose 1 (position 7).
                        DataGridView1(Col1 + 1, loop5).Style.BackColor = Color.LightGray                            ' Fond Gris car DATE 2 (position 8).
                    End If

                    If data5(loop5, loop5 + 9 - loop5) = "NON" Then                                                 ' Si TEXTE = NON pas de Réponse de l'Entreprise.
                        DataGridView1(Col1 + 2, loop5).Style.BackColor = Color.LightGray                            ' Fond Gris car REPONSE 2 (Position 9).
                        DataGridView1(Col1 + 3, loop5).Style.BackColor = Color.LightGray                            ' Fond Gris car DATE 3 (Position 10).
                    End If

                    If data5(loop5, loop5 + 7 - loop5) = "RF" Then                                                  ' Si TEXTE = RF Relance Faite.
                        DataGridView1(Col1, loop5).Style.BackColor = Color.LightGray                                ' Fond Gris car REPONSE 1 (position 7).
                        DataGridView1(Col1 + 1, loop5).Style.BackColor = Color.LightGray                            ' Fond Gris car DATE 2 (position 8).
                    End If

                    If data5(loop5, loop5 + 9 - loop5) = "RF" Then                                                  ' Si TEXTE = RF Relance Faite.
                        DataGridView1(Col1 + 2, loop5).Style.BackColor = Color.LightGray                            ' Fond Gris car REPONSE 2 (Position 9).
                        DataGridView1(Col1 + 3, loop5).Style.BackColor = Color.LightGray                            ' Fond Gris car DATE 3 (Position 10).
                    End If

                    ' "OUI" or "REFUS" closes the offer. Every cell from the offer date to the
                    ' deadline is greyed, over any DarkTurquoise or yellow from the passes above,
                    ' so none of them can be opened in CellClick.
                    If data5(loop5, loop5 + 7 - loop5) = "OUI" Then                                                 ' Si TEXTE = OUI Réponse Positive de l'Entreprise.
                        DataGridView1(Col1 - 1, loop5).Style.BackColor = Color.LightGray                            ' Fond Gris car Date offre (position 6).
                        DataGridView1(Col1, loop5).Style.BackColor = Color.LightGray                                ' Fond Gris car Répose 1 (position 7).
                        DataGridView1(Col1 + 1, loop5).Style.BackColor = Color.LightGray                            ' Fond Gris car DATE 2 (position 8).
                        DataGridView1(Col1 + 2, loop5).Style.BackColor = Color.LightGray                            ' Fond Gris car REPONSE 2 (Position 9).
                        DataGridView1(Col1 + 3, loop5).Style.BackColor = Color.LightGray                            ' Fond Gris car DATE 3 (Position 10).
                        DataGridView1(Col1 + 4, loop5).Style.BackColor = Color.LightGray                            ' Fond Gris car REPONSE 3 (Position 11).
                        DataGridView1(Col1 + 5, loop5).Style.BackColor = Color.LightGray                            ' Fond Gris car DATE Butoir (Position 12).
                    End If

                    If data5(loop5, loop5 + 9 - loop5) = "OUI" Then                                                 ' Si TEXTE = OUI Réponse Positive de l'Entreprise.
                        DataGridView1(Col1 - 1, loop5).Style.BackColor = Color.LightGray                            ' Fond Gris car Date offre (position 6).
                        DataGridView1(Col1, loop5).Style.BackColor = Color.LightGray                                ' Fond Gris car Répose 1 (position 7).
                        DataGridView1(Col1 + 1, loop5).Style.BackColor = Color.LightGray                            ' Fond Gris car DATE 2 (position 8).
                        DataGridView1(Col1 + 2, loop5).Style.BackColor = Color.LightGray                            ' Fond Gris car REPONSE 2 (Position 9).
                        DataGridView1(Col1 + 3, loop5).Style.BackColor = Color.LightGray                            ' Fond Gris car DATE 3 (Position 10).
                        DataGridView1(Col1 + 4, loop5).Style.BackColor = Color.LightGray                            ' Fond Gris car REPONSE 3 (Position 11).
                        DataGridView1(Col1 + 5, loop5).Style.BackColor = Color.LightGray                            ' Fond Gris car DATE Butoir (Position 12).
                    End If

                    If data5(loop5, loop5 + 7 - loop5) = "REFUS" Then                                               ' Si TEXTE = REFUS Réponse Négative de l'Entreprise.
                        DataGridView1(Col1 - 1, loop5).Style.BackColor = Color.LightGray                            ' Fond Gris car Date offre (position 6).
                        DataGridView1(Col1, loop5).Style.BackColor = Color.LightGray                                ' Fond Gris car Répose 1 (position 7).
                        DataGridView1(Col1 + 1, loop5).Style.BackColor = Color.LightGray                            ' Fond Gris car DATE 2 (position 8).
                        DataGridView1(Col1 + 2, loop5).Style.BackColor = Color.LightGray                            ' Fond Gris car REPONSE 2 (Position 9).
                        DataGridView1(Col1 + 3, loop5).Style.BackColor = Color.LightGray                            ' Fond Gris car DATE 3 (Position 10).
                        DataGridView1(Col1 + 4, loop5).Style.BackColor = Color.LightGray                            ' Fond Gris car REPONSE 3 (Position 11).
                        DataGridView1(Col1 + 5, loop5).Style.BackColor = Color.LightGray                            ' Fond Gris car DATE Butoir (Position 12).
                    End If

                    If data5(loop5, loop5 + 9 - loop5) = "REFUS" Then                                               ' Si TEXTE = REFUS Réponse Négative de l'Entreprise.
                        DataGridView1(Col1 - 1, loop5).Style.BackColor = Color.LightGray                            ' Fond Gris car Date offre (position 6).
                        DataGridView1(Col1, loop5).Style.BackColor = Color.LightGray                                ' Fond Gris car Répose 1 (position 7).
                        DataGridView1(Col1 + 1, loop5).Style.BackColor = Color.LightGray                            ' Fond Gris car DATE 2 (position 8).
                        DataGridView1(Col1 + 2, loop5).Style.BackColor = Color.LightGray                            ' Fond Gris car REPONSE 2 (Position 9).
                        DataGridView1(Col1 + 3, loop5).Style.BackColor = Color.LightGray                            ' Fond Gris car DATE 3 (Position 10).
                        DataGridView1(Col1 + 4, loop5).Style.BackColor = Color.LightGray                            ' Fond Gris car REPONSE 3 (Position 11).
                        DataGridView1(Col1 + 5, loop5).Style.BackColor = Color.LightGray                            ' Fond Gris car DATE Butoir (Position 12).
                    End If
                Next
            End If

            '------------------ CAS OU 2 RELANCES POSSIBLES --------------
            If nbr_relance = 2 Then                                                                                                                 ' Faire ... SI Nbr_relance = 2 ALORS.
                For loop5 = 0 To Col - 1
                    DataGridView1.Rows(loop5).Cells(0).Style.BackColor = Color.LightGray                ' Fond Gris pour la Colonne N° offre
                    DataGridView1.Rows(loop5).Cells(1).Style.BackColor = Color.LightGray                ' Fond Gris pour la Colonne Origine
                    DataGridView1.Rows(loop5).Cells(2).Style.BackColor = Color.LightGray                ' Fond Gris pour la Colonne Libellé de l'offre
                    DataGridView1.Rows(loop5).Cells(3).Style.BackColor = Color.LightGray                ' Fond Gris pour la Colonne Nom de la Société
                    DataGridView1.Rows(loop5).Cells(4).Style.BackColor = Color.LightGray                ' Fond Gris pour la Colonne Nom Contact
                    DataGridView1.Rows(loop5).Cells(5).Style.BackColor = Color.LightGray                ' Fond Gris pour la Colonne Type Contact
                    DataGridView1.Rows(loop5).Cells(6).Style.BackColor = Color.LightGray                ' Fond Gris pour la Colonne DATE de l'offre.
                    Col1 = 7
                    Dim cStyle1 = DataGridView1.Rows(loop5).Cells(Col1).Style.BackColor                             ' Aller chercher la valeur BackColor de cette Cellule
                    Dim argb2 = cStyle1.ToArgb()                                                                    ' Séparer les valeurs RGB
                    Dim haxcolor1 As String = argb2.ToString("X6")                                                  ' Convertir en Hexadécimal ("X"= Hexa, 6 = Taille Mini).}
                    If data5(loop5, loop5 + 7 - loop5) = "" And haxcolor1 = "000000" Then                           ' Si TEXTE Vide on met les deux cellules en Fond Gris.
                        DataGridView1.Rows(loop5).Cells(Col1).Style.BackColor = Color.LightGray                     ' Fond Gris pour la Colonne REPONSE 1.
                        DataGridView1.Rows(loop5).Cells(Col1 + 1).Style.BackColor = Color.LightGray                 ' Fond Gris pour la Colonne DATE 2.
                    End If

                    Dim cStyle2 = DataGridView1.Rows(loop5).Cells(Col1 + 2).Style.BackColor                         ' Aller chercher la valeur BackColor de cette Cellule
                    Dim argb4 = cStyle2.ToArgb()                                                                    ' Séparer les valeurs RGB
                    Dim haxcolor2 As String = argb4.ToString("X6")                                                  ' Convertir en Hexadécimal ("X"= Hexa, 6 = Taille Mini).}
                    If data5(loop5, loop5 + 9 - loop5) = "" And haxcolor2 = "000000" Then                           ' Si TEXTE Vide on met les deux cellules en Fond Gris.
                        DataGridView1.Rows(loop5).Cells(Col1 + 2).Style.BackColor = Color.LightGray                 ' Fond Gris pour la Colonne REPONSE 2.
                        DataGridView1.Rows(loop5).Cells(Col1 + 3).Style.BackColor = Color.LightGray                 ' Fond Gris pour la Colonne DATE 3.
                    End If
                    '--- Tester les colonnes concernant les réponses et dates 3. -------------------------------
                    Dim cStyle3 = DataGridView1.Rows(loop5).Cells(Col1 + 4).Style.BackColor                         ' Aller chercher la valeur BackColor de cette Cellule
                    Dim argb6 = cStyle3.ToArgb()                                                                    ' Séparer les valeurs RGB
                    Dim haxcolor3 As String = argb6.ToString("X6")                                                  ' Convertir en Hexadécimal ("X"= Hexa, 6 = Taille Mini).}
                    ' Column 11 (reply 3) exists only with two follow-ups, so this test is made
                    ' only here.
                    If data5(loop5, loop5 + 11 - loop5) = "" And haxcolor3 = "000000" Then                          ' Si TEXTE Vide on met les deux cellules en Fond Gris.
                        DataGridView1.Rows(loop5).Cells(Col1 + 4).Style.BackColor = Color.LightGray                 ' Fond Gris pour la Colonne REPONSE 3.
                        DataGridView1.Rows(loop5).Cells(Col1 + 5).Style.BackColor = Color.LightGray                 ' Fond Gris pour la Colonne DATE Butoir.
                    End If

                    If data5(loop5, loop5 + 5 - loop5) = "Site" Then                                                ' Si TEXTE = Site pas de Coumuniquation par Mail (Envoi par sur Site).
                        DataGridView1(Col1 + 2, loop5).Style.BackColor = Color.LightGray                            ' Fond Gris (position 9).
                        DataGridView1(Col1 + 3, loop5).Style.BackColor = Color.LightGray                            ' Fond Gris (position 10).
                        DataGridView1(Col1 + 4, loop5).Style.BackColor = Color.LightGray                            ' Fond Gris (position 11).
                        DataGridView1(Col1 + 5, loop5).Style.BackColor = Color.LightGray                            ' Fond Gris (position 12).
                    End If

                    If data5(loop5, loop5 + 7 - loop5) = "NON" Then                                                 ' Si TEXTE = NON pas de Réponse de l'Entreprise.
                        DataGridView1(Col1, loop5).Style.BackColor = Color.LightGray                                ' Fond Gris car Répose 1 (position 7).
                        DataGridView1(Col1 + 1, loop5).Style.BackColor = Color.LightGray                            ' Fond Gris car DATE 2 (position 8).
                    End If

                    If data5(loop5, loop5 + 9 - loop5) = "NON" Then                                                 ' Si TEXTE = NON pas de Réponse de l'Entreprise.
                        DataGridView1(Col1 + 2, loop5).Style.BackColor = Color.LightGray                            ' Fond Gris car REPONSE 2 (Position 9).
                        DataGridView1(Col1 + 3, loop5).Style.BackColor = Color.LightGray                            ' Fond Gris car DATE 3 (Position 10).
                    End If
                    '--- Tester les colonnes concernant les réponses et dates 3. -------------------------------
                    If data5(loop5, loop5 + 11 - loop5) = "NON" Then                                                ' Si TEXTE = NON pas de Réponse de l'Entreprise.
                        DataGridView1(Col1 + 4, loop5).Style.BackColor = Color.LightGray                            ' Fond Gris car REPONSE 3 (Position 11).
                        DataGridView1(Col1 + 5, loop5).Style.BackColor = Color.LightGray                            ' Fond Gris car DATE Butoir (Position 12).
                    End If

                    If data5(loop5, loop5 + 7 - loop5) = "RF" Then                                                  ' Si TEXTE = RF Relance Faite.
                        DataGridView1(Col1, loop5).Style.BackColor = Color.LightGray                                ' Fond Gris car Répose 1 (position 7).
                        DataGridView1(Col1 + 1, loop5).Style.BackColor = Color.LightGray                            ' Fond Gris car DATE 2 (position 8).
                    End If

                    If data5(loop5, loop5 + 9 - loop5) = "RF" Then                                                  ' Si TEXTE = RF Relance Faite.
                        DataGridView1(Col1 + 2, loop5).Style.BackColor = Color.LightGray                            ' Fond Gris car REPONSE 2 (Position 9).
                        DataGridView1(Col1 + 3, loop5).Style.BackColor = Color.LightGray                            ' Fond Gris car DATE 3 (Position 10).
                    End If

                    If data5(loop5, loop5 + 11 - loop5) = "RF" Then                                                 ' Si TEXTE = RF Relance Faite.
                        DataGridView1(Col1 + 4, loop5).Style.BackColor = Color.LightGray                            ' Fond Gris car REPONSE 3 (Position 11).
                        DataGridView1(Col1 + 5, loop5).Style.BackColor = Color.LightGray                            ' Fond Gris car DATE Butoir (Position 12).
                    End If

                    If data5(loop5, loop5 + 7 - loop5) = "OUI" Then                                                 ' Si TEXTE = OUI Réponse Positive de l'Entreprise.
                        DataGridView1(Col1 - 1, loop5).Style.BackColor = Color.LightGray                            ' Fond Gris car Date offre (position 6).
                        DataGridView1(Col1, loop5).Style.BackColor = Color.LightGray                                ' Fond Gris car Répose 1 (position 7).
                        DataGridView1(Col1 + 1, loop5).Style.BackColor = Color.LightGray                            ' Fond Gris car DATE 2 (position 8).
                        DataGridView1(Col1 + 2, loop5).Style.BackColor = Color.LightGray                            ' Fond Gris car REPONSE 2 (Position 9).
                        DataGridView1(Col1 + 3, loop5).Style.BackColor = Color.LightGray                            ' Fond Gris car DATE 3 (Position 10).
                        DataGridView1(Col1 + 4, loop5).Style.BackColor = Color.LightGray                            ' Fond Gris car REPONSE 3 (Position 11).
                        DataGridView1(Col1 + 5, loop5).Style.BackColor = Color.LightGray                            ' Fond Gris car DATE Butoir (Position 12).
                    End If

                    If data5(loop5, loop5 + 9 - loop5) = "OUI" Then                                                 ' Si TEXTE = OUI Réponse Positive de l'Entreprise.
                        DataGridView1(Col1 - 1, loop5).Style.BackColor = Color.LightGray                            ' Fond Gris car Date offre (position 6).
                        DataGridView1(Col1, loop5).Style.BackColor = Color.LightGray                                ' Fond Gris car Répose 1 (position 7).
                        DataGridView1(Col1 + 1, loop5).Style.BackColor = Color.LightGray                            ' Fond Gris car DATE 2 (position 8).
                        DataGridView1(Col1 + 2, loop5).Style.BackColor = Color.LightGray                            ' Fond Gris car REPONSE 2 (Position 9).
                        DataGridView1(Col1 + 3, loop5).Style.BackColor = Color.LightGray                            ' Fond Gris car DATE 3 (Position 10).
                        DataGridView1(Col1 + 4, loop5).Style.BackColor = Color.LightGray                            ' Fond Gris car REPONSE 3 (Position 11).
                        DataGridView1(Col1 + 5, loop5).Style.BackColor = Color.LightGray                            ' Fond Gris car DATE Butoir (Position 12).
                    End If

                    If data5(loop5, loop5 + 11 - loop5) = "OUI" Then                                                ' Si TEXTE = OUI Réponse Positive de l'Entreprise.
                        DataGridView1(Col1 - 1, loop5).Style.BackColor = Color.LightGray                            ' Fond Gris car Date offre (position 6).
                        DataGridView1(Col1, loop5).Style.BackColor = Color.LightGray                                ' Fond Gris car Répose 1 (position 7).
                        DataGridView1(Col1 + 1, loop5).Style.BackColor = Color.LightGray                            ' Fond Gris car DATE 2 (position 8).
                        DataGridView1(Col1 + 2, loop5).Style.BackColor = Color.LightGray                            ' Fond Gris car REPONSE 2 (Position 9).
                        DataGridView1(Col1 + 3, loop5).Style.BackColor = Color.LightGray                            ' Fond Gris car DATE 3 (Position 10).
                        DataGridView1(Col1 + 4, loop5).Style.BackColor = Color.LightGray                            ' Fond Gris car REPONSE 3 (Position 11).
                        DataGridView1(Col1 + 5, loop5).Style.BackColor = Color.LightGray                            ' Fond Gris car DATE Butoir (Position 12).
                    End If

                    If data5(loop5, loop5 + 7 - loop5) = "REFUS" Then                                               ' Si TEXTE = REFUS Réponse Négative de l'Entreprise.
                        DataGridView1(Col1 - 1, loop5).Style.BackColor = Color.LightGray                            ' Fond Gris car Date offre (position 6).
                        DataGridView1(Col1, loop5).Style.BackColor = Color.LightGray                                ' Fond Gris car Répose 1 (position 7).
                        DataGridView1(Col1 + 1, loop5).Style.BackColor = Color.LightGray                            ' Fond Gris car DATE 2 (position 8).
                        DataGridView1(Col1 + 2, loop5).Style.BackColor = Color.LightGray                            ' Fond Gris car REPONSE 2 (Position 9).
                        DataGridView1(Col1 + 3, loop5).Style.BackColor = Color.LightGray                            ' Fond Gris car DATE 3 (Position 10).
                        DataGridView1(Col1 + 4, loop5).Style.BackColor = Color.LightGray                            ' Fond Gris car REPONSE 3 (Position 11).
                        DataGridView1(Col1 + 5, loop5).Style.BackColor = Color.LightGray                            ' Fond Gris car DATE Butoir (Position 12).
                    End If

                    If data5(loop5, loop5 + 9 - loop5) = "REFUS" Then                                               ' Si TEXTE = REFUS Réponse Négative de l'Entreprise.
                        DataGridView1(Col1 - 1, loop5).Style.BackColor = Color.LightGray                            ' Fond Gris car Date offre (position 6).
                        DataGridView1(Col1, loop5).Style.BackColor = Color.LightGray                                ' Fond Gris car Répose 1 (position 7).
                        DataGridView1(Col1 + 1, loop5).Style.BackColor = Color.LightGray                            ' Fond Gris car DATE 2 (position 8).
                        DataGridView1(Col1 + 2, loop5).Style.BackColor = Color.LightGray                            ' Fond Gris car REPONSE 2 (Position 9).
                        DataGridView1(Col1 + 3, loop5).Style.BackColor = Color.LightGray                            ' Fond Gris car DATE 3 (Position 10).
                        DataGridView1(Col1 + 4, loop5).Style.BackColor = Color.LightGray                            ' Fond Gris car REPONSE 3 (Position 11).
                        DataGridView1(Col1 + 5, loop5).Style.BackColor = Color.LightGray                            ' Fond Gris car DATE Butoir (Position 12).
                    End If

                    If data5(loop5, loop5 + 11 - loop5) = "REFUS" Then                                              ' Si TEXTE = REFUS Réponse Négative de l'Entreprise.
                        DataGridView1(Col1 - 1, loop5).Style.BackColor = Color.LightGray                            ' Fond Gris car Date offre (position 6).
                        DataGridView1(Col1, loop5).Style.BackColor = Color.LightGray                                ' Fond Gris car Répose 1 (position 7).
                        DataGridView1(Col1 + 1, loop5).Style.BackColor = Color.LightGray                            ' Fond Gris car DATE 2 (position 8).
                        DataGridView1(Col1 + 2, loop5).Style.BackColor = Color.LightGray                            ' Fond Gris car REPONSE 2 (Position 9).
                        DataGridView1(Col1 + 3, loop5).Style.BackColor = Color.LightGray                            ' Fond Gris car DATE 3 (Position 10).
                        DataGridView1(Col1 + 4, loop5).Style.BackColor = Color.LightGray                            ' Fond Gris car REPONSE 3 (Position 11).
                        DataGridView1(Col1 + 5, loop5).Style.BackColor = Color.LightGray                            ' Fond Gris car DATE Butoir (Position 12).
                    End If
                Next
            End If

            '-------------- ICONE VERT pour Documents Originaux -------------
            '-------------- ICONE ROUGE pour Documents Absents ---------------------
            Lire_Doc()
            ' Every O.Doc cell first gets the red dot, then offers found in data_doc get the green
            ' one; the order matters. The images are loaded from the application folder, while the
            ' sounds and logs use relative paths that follow the current directory.
            Dim img As Image = Image.FromFile(My.Application.Info.DirectoryPath + "/images/Rond_Rouge.png")           ' Le Point Rouge qui est le petit logo par defaut dans la colonne Document.
            Dim r_icon As Image = Image.FromFile(My.Application.Info.DirectoryPath + "/images/Rond_Vert.png")         ' Le Point Vert qui indique un Document présent.
            For Row = 0 To Col - 1
                DataGridView1.Rows(Row).Cells(13).Value = img
            Next
            ' Lire_Doc fills data_doc with the numbers of offers that have an original text.
            ' cpt_doc is its last index, so the loop includes it.
            For Row = 0 To Col - 1
                For C = 0 To cpt_doc
                    If DataGridView1.Rows(Row).Cells(0).Value = data_doc(C) Then
                        DataGridView1.Rows(Row).Cells(13).Value = r_icon
                    End If

                Next
            Next
            '- CROIX ROUGE pour documents REPONDUS -
            Dim img_croix As Image = Image.FromFile(My.Application.Info.DirectoryPath + "/images/Rond_Croix.png")           ' La Croix qui est le petit logo par defaut dans la colonne Réponse.
            ' Column 14 starts with the cross on every row. Only the OUI and REFUS passes below
            ' replace it with a dot.
            For Row = 0 To Col - 1
                DataGridView1.Rows(Row).Cells(14).Value = img_croix
            Next
            '----- AFFICHER LES TEXTES REPONSES [Oui] enregistrés -----
            Lire_DOC_OUI()
            ' Lire_DOC_OUI refills the same data_doc array, so this pass must come right after it
            ' and before Lire_DOC_REFUS replaces the list.
            For Row = 0 To Col - 1
                Dim cStyle = DataGridView1.Rows(Row).Cells(6).Style.BackColor                                                                                               ' Aller chercher la valeur BackColor de cette Cellule réponse [OUI]
                Dim argb1 = cStyle.ToArgb()                                                                                                                                 ' Séparer les valeurs RGB
                Dim haxcolor As String = argb1.ToString("X6")                                                                                                               ' Convertir en Hexadécimal ("X"= Hexa, 6 = Taille Mini).}
                If haxcolor = "FF90EE90" Then                                                                                                                               ' Si Couleur de fond = VERT alors. (FF90EE90)
                    DataGridView1.Rows(Row).Cells(14).Value = img                                                                                                           ' mettre Voyant Rouge.
                End If

                For C = 0 To cpt_doc_oui
                    If haxcolor = "FF90EE90" And DataGridView1.Rows(Row).Cells(0).Value.ToString = data_doc(C) Then                                                ' Trouver l'offre dans data_doc().
                        DataGridView1.Rows(Row).Cells(14).Value = r_icon                                                                                                    ' Le point Vert.
                    End If
                Next
            Next
            '----- AFFICHER LES TEXTES REPONSES [Refus] enregistrés -----
            Lire_DOC_REFUS()
            ' data_doc now holds the REFUS list, read just above; cpt_doc_refus is its last index.
            For Row = 0 To Col - 1
                Dim cStyle = DataGridView1.Rows(Row).Cells(6).Style.BackColor                                                                                               ' Aller chercher la valeur BackColor de cette Cellule
                Dim argb1 = cStyle.ToArgb()                                                                                                                                 ' Séparer les valeurs RGB
                Dim haxcolor As String = argb1.ToString("X6")                                                                                                               ' Convertir en Hexadécimal ("X"= Hexa, 6 = Taille Mini).}
                If haxcolor = "FFFF0000" Then                                                                                                                               ' Si Couleur de fond = ROUGE alors. (FFFF0000)
                    DataGridView1.Rows(Row).Cells(14).Value = img                                                                                                           ' mettre Voyant Rouge.
                End If

                For C = 0 To cpt_doc_refus
                    If haxcolor = "FFFF0000" And DataGridView1.Rows(Row).Cells(0).Value.ToString = data_doc(C) Then                                                ' Trouver l'offre dans data_doc().
                        DataGridView1.Rows(Row).Cells(14).Value = r_icon                                                                                                    ' Le point Vert.
                    End If
                Next
            Next
            '----------------------------------------------- FIN DOCUMENT REPONDUS --------------------------------------
            ppligne = Col - 1

            ' Load ends with the window at 10 % opacity. Timer1_Tick then raises it step by step.
            Timer1.Enabled = True
            ' Starting faint is what Timer1 fades in from.
            Me.Opacity = 0.1

        Catch ex As Exception
            ' OpenMode.Output overwrites the log, so only the last Load error is kept. The path is
            ' relative to the current directory.
            Dim Foutre As String = ("! Erreur dans le code : log_Relances_Modifier_01 !" + vbCrLf + vbCrLf + "Description :" + vbCrLf + ex.ToString)
            FileOpen(1, "erreurs/log_Relances_Modifier_01.txt", OpenMode.Output)
            Print(1, Foutre)
            FileClose(1)
            My.Computer.Audio.Play("sons/679.wav")
            erreur()
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Right-click handler. Column 0 offers to copy the offer. Columns 6 and above open the OUI or
    ''' REFUS texts, depending on the background colour of the clicked cell. Header clicks come with
    ''' index -1 and are ignored.
    ''' </summary>
    Private Sub DataGridView1_CellMouseDown(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DataGridView1.CellMouseDown
        If e.RowIndex = -1 Or e.ColumnIndex = -1 Then Exit Sub                       ' Tester si Clique Cellule exclue [Entête].
        If e.Button = MouseButtons.Right Then                                      ' Si Clique-Droit ET.....
            If e.ColumnIndex = 0 Then                                                ' Si Clique dans la Colonne [0] ET.....
                ' A right click does not move the current cell in a DataGridView. Setting
                ' CurrentCell first makes CurrentRow the row that was clicked.
                DataGridView1.CurrentCell = DataGridView1.Rows(e.RowIndex).Cells(e.ColumnIndex)
                DataGridView1.CurrentRow.Selected = True
                My.Computer.Audio.Play("sons/button-31.wav")
                Dim reponse = MsgBox("INFORMATION:" + Chr(10) + "- Voulez-vous COPIER Cette Offre Pour utiliser les Données ?:" + Chr(10) +
                                    "  Cliquez sur [OUI] pour Copier dans le presse papier l'offre." + Chr(10) +
                                    "- Cliquez sur [NON] pour Quitter cette option.", MsgBoxStyle.YesNo, "INFORMATION")
                If reponse = MsgBoxResult.Yes Then
                    tout = ""

                    ' CStr of an empty cell gives "". tout therefore always holds at least six
                    ' CRLF pairs and is never empty when passed to Clipboard.SetText, which
                    ' rejects an empty string.
                    Dim bla = CStr(DataGridView1.Rows(e.RowIndex).Cells(0).Value)
                    tout = tout + bla + Chr(13) + Chr(10)
                    bla = CStr(DataGridView1.Rows(e.RowIndex).Cells(1).Value)
                    tout = tout + bla + Chr(13) + Chr(10)
                    bla = CStr(DataGridView1.Rows(e.RowIndex).Cells(2).Value)
                    tout = tout + bla + Chr(13) + Chr(10)
                    bla = CStr(DataGridView1.Rows(e.RowIndex).Cells(3).Value)
                    tout = tout + bla + Chr(13) + Chr(10)
                    bla = CStr(DataGridView1.Rows(e.RowIndex).Cells(4).Value)
                    tout = tout + bla + Chr(13) + Chr(10)
                    bla = CStr(DataGridView1.Rows(e.RowIndex).Cells(5).Value)
                    tout = tout + bla + Chr(13) + Chr(10)

                    Clipboard.SetText(tout)                                                             ' Stoker dans le presse papier...

                    DataGridView1.CurrentRow.Selected = False                                           ' De Selectionner la ligne activée.
                    tout = ""
                    My.Computer.Audio.Play("sons/button-31.wav")
                    MessageBox.Show("COPIE:" + Chr(10) + "- La Copie a bien été effectuée:" + Chr(10) +
                                    "  * Vous pouvez l'utiliser en la Collant" + Chr(10) +
                                    "    dans votre Traitement de Texte Habituel" + Chr(10) +
                                    "    ou le NotePad de Windows." + Chr(10) + Chr(10) +
                                    "- Cliquez pour Fermer")
                    Exit Sub
                Else
                    DataGridView1.CurrentRow.Selected = False                                         ' Déselectionner la ligne activée.
                    Exit Sub
                End If
            End If
        End If
        If e.Button = MouseButtons.Right Then                                       ' Si Clique-Droit ET.....
            Dim cStyle As Color = DataGridView1.Rows(e.RowIndex).Cells(e.ColumnIndex).Style.BackColor   ' Aller chercher la valeur BackColor de cette Cellule
            Dim argb1 = cStyle.ToArgb()                                                                 ' Séparer les valeurs RGB
            Dim haxcolor As String = argb1.ToString("X6")                                               ' Convertir en Hexadécimal ("X"= Hexa, 6 = Taille Mini).}
            ' FF90EE90 is the ARGB value of Color.LightGreen. Only cells with that background lead
            ' to the OUI texts; other colours fall through to the REFUS test below.
            If e.ColumnIndex >= 6 And haxcolor = "FF90EE90" Then                                        ' Test Couleur du Fond VERT (Réponse [OUI]).
                Lire_DOC_OUI()                                                                          ' Charger les Enregistrements des Textes [OUI].
                ' data_doc was just refilled by Lire_DOC_OUI, so j runs over OUI entries only.
                ' cpt_doc_oui is the last index and is included.
                For j = 0 To cpt_doc_oui                                                                ' Boucler sur tous les enregistrements trouvés.
                    If data_doc(j) = DataGridView1.Rows(e.RowIndex).Cells(0).Value Then                 ' Test SI l'enregistrement a été trouvé.
                        My.Computer.Audio.Play("sons/679.wav")
                        Dim reponse = MsgBox("INFORMATION:" + Chr(10) +
                                            "- Voulez-vous AFFICHER le Texte de cette RÉPONSE [OUI] ?:" + Chr(10) + Chr(10) +
                                            "     * Cliquez sur [OUI] pour Afficher." + Chr(10) +
                                            "     * Cliquez sur [NON] pour Quitter cette option.", MsgBoxStyle.YesNo, "INFORMATION")
                        If reponse = MsgBoxResult.Yes Then
                            ' The offer number is handed over only through numero_doc_offre, so it
                            ' is set before the window is shown.
                            numero_doc_offre = DataGridView1.Rows(e.RowIndex).Cells(0).Value
                            DOC_OUI_Affichage.Show()
                            Exit Sub
                        Else
                            Exit Sub                                    ' Pas Affichage de la RÉPONSE [OUI] pour cette Offre
                        End If
                    End If
                Next
                My.Computer.Audio.Play("sons/679.wav")
                Dim reponse2 = MsgBox("INFORMATION:" + Chr(10) + Chr(10) +
                                        "- Il n'y a pas encore de TEXTE de RÉPONSE [OUI] pour cette Offre." + Chr(10) + Chr(10) +
                                        "- Voulez-vous Ajouter un TEXTE de RÉPONSE [OUI] pour cette Offre ?", MsgBoxStyle.YesNo, "INFORMATION")
                If reponse2 = MsgBoxResult.No Then
                    Exit Sub                                                                            ' Pas Ajouter de RÉPONSE [OUI] pour cette Offre.
                Else
                    numero_doc_offre = DataGridView1.Rows(e.RowIndex).Cells(0).Value
                    DOC_OUI_Saisie.Show()                                                               ' Ajouter Documents RÉPONSE [OUI] ici...
                    Exit Sub
                End If
            End If
        End If
        If e.Button = MouseButtons.Right Then                                       ' Si Clique-Droit ET.....
            Dim cStyle As Color = DataGridView1.Rows(e.RowIndex).Cells(e.ColumnIndex).Style.BackColor   ' Aller chercher la valeur BackColor de cette Cellule
            Dim argb1 = cStyle.ToArgb()                                                                 ' Séparer les valeurs RGB
            Dim haxcolor As String = argb1.ToString("X6")                                               ' Convertir en Hexadécimal ("X"= Hexa, 6 = Taille Mini).}
            ' FFFF0000 is the ARGB value of Color.Red, the background tested for REFUS replies.
            If e.ColumnIndex >= 6 And haxcolor = "FFFF0000" Then                                        ' Test Couleur du Fond ROUGE (Réponse [REFUS]).
                Lire_DOC_REFUS()                                                                        ' Charger les Enregistrements des Textes [REFUS].
                For j = 0 To cpt_doc_refus                                                              ' Boucler sur tous les enregistrements trouvés.
                    If data_doc(j) = DataGridView1.Rows(e.RowIndex).Cells(0).Value Then                 ' Test SI l'enregistrement a été trouvé.
                        My.Computer.Audio.Play("sons/679.wav")
                        Dim reponse = MsgBox("INFORMATION:" + Chr(10) +
                                                "- Voulez-vous AFFICHER le Texte de cette RÉPONSE [REFUS] ?:" + Chr(10) + Chr(10) +
                                            "     * Cliquez sur [OUI] pour Afficher." + Chr(10) +
                                                    "     * Cliquez sur [NON] pour Quitter cette option.", MsgBoxStyle.YesNo, "INFORMATION")
                        If reponse = MsgBoxResult.Yes Then
                            numero_doc_offre = DataGridView1.Rows(e.RowIndex).Cells(0).Value
                            DOC_REFUS_Affichage.Show()                                                  ' Afficher le Texte de la RÉPONSE [REFUS]...
                            Exit Sub
                        Else
                            Exit Sub                                                                    ' Pas Affichage de la RÉPONSE [REFUS] pour cette Offre
                        End If
                    End If
                Next
                My.Computer.Audio.Play("sons/679.wav")
                Dim reponse2 = MsgBox("INFORMATION:" + Chr(10) + Chr(10) +
                                        "- Il n'y a pas encore de TEXTE de RÉPONSE [REFUS] pour cette Offre." + Chr(10) + Chr(10) +
                                    "- Voulez-vous Ajouter un TEXTE de RÉPONSE [REFUS] pour cette Offre ?", MsgBoxStyle.YesNo, "INFORMATION")
                If reponse2 = MsgBoxResult.No Then
                    Exit Sub                                                                            ' Pas Ajouter de RÉPONSE [REFUS] pour cette Offre.
                Else
                    numero_doc_offre = DataGridView1.Rows(e.RowIndex).Cells(0).Value
                    DOC_REFUS_Saisie.Show()                                                             ' Ajouter Documents RÉPONSE [REFUS] ici...
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Save: reloads the offers, copies the three reply columns of each shown row into data(),
    ''' writes the whole file, then updates the counters and messages on Menu_Base and closes.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles bt_modifier_relances_sauver.Click
        Try
            ' Every FileOpen in this form uses number 1. Closing it first keeps the FileOpen below
            ' from failing when an earlier error left it open.
            FileClose(1)

            '----------------------------
            chargement_offres()                                                                         ' Charger base de données Offres.
            ' The parameters file is read again here instead of reusing the values read in Load.
            Dim nom_fichier As String = chemin_parametres                                               ' Fichier Paramètres.
            ' Starting at -1 puts the first line of the parameters file in data1(0), one place
            ' lower than in Load, where the first line lands in data(1).
            Dim compteur As Integer = -1
            FileOpen(1, nom_fichier, OpenMode.Input)
            Do Until EOF(1)
                compteur += 1
                data1(compteur) = LineInput(1).ToString
            Loop
            FileClose(1)
            Dim code_parametre As Integer = Val(data1(6))
            Dim relance As Integer = Val(data1(7))
            Dim rowIndex As Integer = -1
            pplig = 0                                                                               ' Variable Pplig; correspond aux lignes du DATAGRID1. 
            Dim str1 As String
            Dim nom_fichier1 As String
            ' ppligne was set at the end of Load to the index of the last shown row. With no rows
            ' shown it is -1 and nothing is copied.
            For loop1 As Integer = 0 To ppligne                                                         ' Boucler sur les offres affichée sur DATAGRID1 à l'écran.
                ' j steps from one record start to the next, so data(j) is always an offer number.
                ' Exit For stops at the first match, so if two records share a number only the
                ' first one is updated.
                For j = 0 To cpt Step 13                                                                ' Boucler dans le DATA principal ou sont toutes les offres.
                    If data(j) = DataGridView1.Item(0, loop1).Value Then                                ' Si l'offre du DATA principal
                        data(j) = DataGridView1.Item(0, loop1).Value                                   ' est = à l'offre trouvée dans le DATAGRID1, alors.
                        ' Only replies 1 to 3 go back into data(). Column 11 is copied even when
                        ' it is hidden with one follow-up, so its loaded value is written back
                        ' unchanged. The other columns are read-only in this window and are not
                        ' saved.
                        data(j + 7) = DataGridView1.Item(7, loop1).Value                                ' Copier la REPONSE 1-offre VERS data() principal.
                        data(j + 9) = DataGridView1.Item(9, loop1).Value                                ' Copier la REPONSE 2-offre VERS data() principal.
                        data(j + 11) = DataGridView1.Item(11, loop1).Value                              ' Copier la REPONSE 3-offre VERS data() principal.
                        Exit For
                    End If
                Next j
            Next
            line = ""
            flag_code_input()                                                                           ' Lecture du Code de la Base.
            ' numero_code is taken from line right after flag_code_input. line is cleared first so
            ' an old value is not reused.
            numero_code = line

            tout = ""
            nom_fichier1 = chemin_offres                                                                ' Chemin pour enregistrer les Offres.
            '------------ CORRECTION VALEUR VARIABLES -----------
            For loop3 As Integer = 0 To cpt                                                             ' Enlever & Remplacer les Données "/" ou autre du DATA.
                ' Typed text is normalised before writing: "oui" becomes "OUI", "Refus" becomes
                ' "REFUS". The "/" to "" step means fields already blank and fields holding "/"
                ' end up the same.
                If data(loop3) = "/" Then data(loop3) = ""                                              ' Remplacer le Signe "/" par un Vide "".
                If data(loop3) = "NON" Or data(loop3) = "Non" Or data(loop3) = "non" Then data(loop3) = "NON"
                If data(loop3) = "OUI" Or data(loop3) = "Oui" Or data(loop3) = "oui" Then data(loop3) = "OUI"
                If data(loop3) = "REFUS" Or data(loop3) = "Refus" Or data(loop3) = "refus" Then data(loop3) = "REFUS"
            Next
            '----------------
            line = ""
            flag_code_input()                                                                           ' Lecture du Code de la Base de données pour sauvetage fichier database.
            numero_code = line
            tout = ""
            nom_fichier1 = chemin_offres                                                                ' Chemin pour enregistrer les Offres.
            str1 = ""
            tout = ""
            For loop3 As Integer = 0 To cpt
                ' Blank fields go back to "/", the form they have in the offers file, so a cell
                ' emptied with "Vider" is stored as "/". In VB, Nothing compares equal to "", so a
                ' cell value of Nothing also becomes "/" and the ToString below never meets
                ' Nothing.
                If data(loop3) = "" Then data(loop3) = "/"
                str1 = data(loop3).ToString
                ' tout gets the whole offers file, one field per line, each line ending in CRLF.
                ' With two offers, cpt is 25 and the file has 26 lines.
                tout = tout + str1.ToString + Chr(13) + Chr(10)                                         ' Cat Cr = Chr(13) + Chr(10)
            Next
            ' tout must be complete before this call.
            sauver_offres()
            '-------------- COMPTER LES SAUVEGARDES ------------
            flag_sauve = flag_sauve + 1                                                                 ' Incrémentation du flag_sauve.
            ' With numero_code "123" the counter file is files\123\123_flag_sauve.fic, relative to
            ' the current directory.
            nom_fichier1 = "files/" + numero_code + "/" + numero_code + "_flag_sauve" + ".fic"         ' Créer le chemin du fichier compteur de sauvegardes.
            FileOpen(1, nom_fichier1, OpenMode.Output)
            Print(1, flag_sauve)                                                                        ' Ecriture du flag_sauve dans fichier prévu à cet effet.
            FileClose(1)

            If son = 1 Then
                My.Computer.Audio.Play("sons/Sauvegarde_Effectuee.wav")                                 ' Message Son.
                ' My.Computer.Audio.Play returns at once and plays in the background, and a later
                ' Play stops the sound already playing. The 4-second sleep holds the UI thread so
                ' the message sound is heard in full.
                Thread.Sleep(4000)
            End If

            Menu_Base.Label89.Text = "! SAUVEGARDE RÉUSSIE !"                                           ' Afficher animation "SAUVEGARDE RÉUSSIE !"
            duree = 8                                                                                   ' Définir durée message clignotement base à 8 secondes.
            sauve_reussie_clignotement()
            '-------------------------------------------------------------------------------------------------------------
            If flag_sauve = 5 Then
                If son = 1 Then
                    My.Computer.Audio.Play("sons/Sauvegarde_Generale.wav")                              ' Message Son.
                End If
                Menu_Base.Label88.Text = "Pensez à effectuer une Sauvegarde"                            ' Ecrire dans les Labels.
                message_sauve_clignotement()
            End If
            '----------------------------------------------- 
            Call nombre_relances()                                                                      ' Lister nbre d'offres Saisies (Y compris en relances).
            ' When follow-ups remain, the count is shown and blinks. When none remain, the
            ' blinking timer is stopped and the field and button are set back to plain white "0"
            ' and "Relances".
            If cpt_relances <> 0 Then
                tout = Str(cpt_relances).ToString
                Menu_Base.TextBox20.Text = Str(cpt_relances).ToString
                relances_clignotement()
            Else
                Menu_Base.Timer1.Stop()
                Menu_Base.TextBox20.ForeColor = Color.White
                Menu_Base.TextBox20.Text = "0"
                Menu_Base.TextBox20.Visible = True
                Menu_Base.bt_relances.ForeColor = Color.White
                Menu_Base.bt_relances.Text = "Relances"
            End If
            Call nombre_suivis()                                                                        ' Lister nbre d'offres Suivies.
            ' Same handling for the count of followed offers on Menu_Base.
            If cpt_saisies <> 0 Then
                Menu_Base.TextBox3.Text = Str(cpt_saisies).ToString
                saisies_clignotement()
            Else
                Menu_Base.Timer5.Stop()
                Menu_Base.TextBox3.ForeColor = Color.White
                Menu_Base.TextBox3.Text = "0"
                Menu_Base.TextBox3.Visible = True
                Menu_Base.Button24.ForeColor = Color.White
                Menu_Base.Button24.Text = "Suivis"
            End If
            Popup_Info.Show()

            ' winHide Or winBlend is AW_HIDE with AW_BLEND: the window fades out over 1000 ms
            ' before Close.
            AnimateWindow(Me.Handle.ToInt32(), 1000, winHide Or winBlend)
            Me.Close()


        Catch ex As Exception
            Dim Foutre As String = ("! Erreur dans le code : log_Relances_Modifier_02 !" + vbCrLf + vbCrLf + "Description :" + vbCrLf + ex.ToString)
            FileOpen(1, "erreurs/log_Relances_Modifier_02.txt", OpenMode.Output)
            Print(1, Foutre)
            FileClose(1)
            My.Computer.Audio.Play("sons/679.wav")
            erreur()
            Exit Sub
        End Try
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs)
        Menu_Base.Panel_Offres.Hide()                                                                   ' Cacher le panneau des Offres.
        Me.Close()
    End Sub

    Private Sub DataGridView1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs)

    End Sub

    Private Sub toto(pCol As Short, pLig As Short)

    End Sub

    ''' <summary>
    ''' modif_ok = 1 means a reply was changed and not saved, and asks before closing. 0 closes at
    ''' once. Any other value leaves the window open.
    ''' </summary>
    Private Sub Button1_Click_1(sender As Object, e As EventArgs) Handles bt_modifier_relances_fermer.Click
        If modif_ok = 1 Then
            My.Computer.Audio.Play("sons/679.wav")
            Dim reponse = MsgBox("ATTENTION:" + Chr(10) + Chr(10) +
                                "- VOUS AVEZ FAIT DES MODIFICATIONS:" + Chr(10) +
                                "  * Si vous répondez OUI maintenant , vos MODIFICATIONS" + Chr(10) +
                                "    ne seront pas SAUVEGARDÉES..." + Chr(10) + Chr(10) +
                                "- Voulez-vous vraiment Quitter sans SAUVEGARDER ?", MsgBoxStyle.YesNo, "ATTENTION")
            If reponse = MsgBoxResult.Yes Then
                ' modif_ok is not declared in this form and keeps its value after Close, so it is
                ' cleared before closing.
                modif_ok = 0
                AnimateWindow(Me.Handle.ToInt32(), 1000, winHide Or winBlend)
                Me.Close()
            Else
                Exit Sub
            End If
        ElseIf modif_ok = 0 Then
            AnimateWindow(Me.Handle.ToInt32(), 1000, winHide Or winBlend)
            Me.Close()
        Else
            Exit Sub
        End If
    End Sub

    Private Sub DataGridView1_CellMouseEnter(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellMouseEnter
        ' The selection mode is set on every hover, so clicks select the whole row.
        DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        If e.RowIndex = -1 Then Exit Sub                                                                ' Tester si Survol Cellule exclue [Entête].
        ' Tooltips are set on the cell when it is first hovered, not in the designer.
        If e.ColumnIndex = 13 Or e.ColumnIndex = 14 Then                                                ' Si Survol des Colonnes Documents ALORS.
            With DataGridView1.Rows(e.RowIndex).Cells(e.ColumnIndex)                                     ' Modifier la propriété de la Cellule.
                .ToolTipText = "Si Voyant Rouge ou Vert, Cliquez pour plus d'Options..."                 ' Modifier l'info-bulle de la Cellule.
            End With
        End If
        If e.ColumnIndex = 0 Then                                                                       ' Si Survol de la Colonne N° Offre ALORS.
            With DataGridView1.Rows(e.RowIndex).Cells(e.ColumnIndex)                                     ' Modifier la propriété de la Cellule.
                .ToolTipText = "Faire un Clic-Gauche pour Copier les Informations de la Société..."     ' Modifier l'info-bulle de la Cellule.
            End With
        End If
        If e.ColumnIndex = 7 Or e.ColumnIndex = 9 Or e.ColumnIndex = 11 Then                            ' Si Survol des Colonnes Réponses ALORS.
            With DataGridView1.Rows(e.RowIndex).Cells(e.ColumnIndex)                                     ' Modifier la propriété de la Cellule.
                .ToolTipText = "Cliquez pour Modifier si la Case l'Autorise..."                         ' Modifier l'info-bulle de la Cellule.
            End With
        End If
    End Sub

    Private Sub DataGridView1_CellContentClick_1(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick

    End Sub

    Private Sub MenuStrip1_ItemClicked(sender As Object, e As ToolStripItemClickedEventArgs)

    End Sub

    Private Sub Relances_Modifier_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        AnimateWindow(Me.Handle.ToInt32(), 1000, winHide Or winBlend)
    End Sub

    ''' <summary>
    ''' Left-click handler. Every click hides Box_Choix and records the cell. Columns 7 and 9 (and
    ''' 11 with two follow-ups) open Box_Choix only when DarkTurquoise. The other columns explain
    ''' why they are locked, and columns 13 and 14 show or add documents.
    ''' </summary>
    Private Sub DataGridView1_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellClick

        Try
            '-------------------- ACTIONS Selon colonnes si le Popup "Choix de réponse" est déjâ Activé ------------------
            If e.ColumnIndex = -1 Then Exit Sub
            If e.RowIndex = -1 Then Exit Sub
            Box_Choix.Visible = False
            ' reduc_form acts only when the window is taller than 445. The Height line after it
            ' makes sure the window is back at 445 in every case.
            Call reduc_form()
            Me.Height = 445                                                                             ' Restort la dimension d'origine.
            Dim colname As String = DataGridView1.Columns(e.ColumnIndex).Name
            Dim h = DataGridView1.Rows(e.RowIndex).Height
            ' The Box_Choix radio handlers write into DataGridView1(ppcol, pplig). These two must
            ' be set on every click, before Box_Choix can be shown, or a choice would land in the
            ' cell clicked before.
            ppcol = e.ColumnIndex                                                                       ' Attributs Numéros de Cellule 
            pplig = e.RowIndex                                                                          ' Attributs Numéros de Ligne
            Dim relance2 As Integer = 0
            Dim nbr_relance2 As Integer = 0
            ' After this call data(1) to data(8) are read as parameter lines. Button2_Click calls
            ' chargement_offres again before it merges the grid into data().
            charger_parametres()
            Dim nom2 As String = data(1)
            Dim prenom2 As String = data(2)
            Dim numero2 As String = data(6)
            ' Implicit conversions from the parameter text; a value that is not a number throws
            ' and ends in the Catch.
            relance2 = data(7)
            nbr_relance2 = data(8)
            '---------------------------------- FAIRE 1 SEULE RELANCE POSSIBLE.....
            If nbr_relance2 = 1 Then
                ' The order of the checks matters: Coral and grey refuse the click first, then a
                ' cell with no colour, and only DarkTurquoise opens Box_Choix.
                If e.ColumnIndex = 7 Or e.ColumnIndex = 9 Then
                    Dim cStyle1 As Color = DataGridView1.Rows(e.RowIndex).Cells(e.ColumnIndex).Style.BackColor      ' Aller chercher la valeur BackColor de cette Cellule
                    Dim argb1 = cStyle1.ToArgb()                                                                    ' Séparer les valeurs RGB
                    Dim haxcolor As String = argb1.ToString("X6")                                                   ' Convertir en Hexadécimal ("X"= Hexa, 6 = Taille Mini).}
                    ' FFFF7F50 is the ARGB value of Color.Coral.
                    If haxcolor = "FFFF7F50" Then                                                                   ' si couleur de fond en Coral
                        ' Reply columns 7, 9 and 11 are not made read-only in Load. A locked reply
                        ' cell is therefore made read-only here, so the user cannot type into it
                        ' after the message.
                        DataGridView1.Rows(e.RowIndex).Cells(e.ColumnIndex).ReadOnly = True                         ' Cellule en ReadOnly
                        My.Computer.Audio.Play("sons/679.wav")
                        MsgBox("Erreur:" + Chr(10) +
                               "- Vous ne pouvez pas Modifier cette Cellule ici:" + Chr(10) +
                               "  * Vous devez aller dans [Offres] puis [Modifier Offres]." + Chr(10) + Chr(10) +
                               "- Veuillez Recommencer...")
                        Exit Sub
                    End If
                    ' FFD3D3D3 is the ARGB value of Color.LightGray, the grey Load puts on locked
                    ' cells.
                    If haxcolor = "FFD3D3D3" Then                                                                   ' si couleur de fond en Fond Gris
                        DataGridView1.Rows(e.RowIndex).Cells(e.ColumnIndex).ReadOnly = True                         ' Cellule en ReadOnly
                        My.Computer.Audio.Play("sons/679.wav")
                        MsgBox("Erreur:" + Chr(10) + Chr(10) +
                               "* Vous ne pouvez pas Modifier cette Cellule:" + Chr(10) +
                               "    - Cette Cellule est Grisée:" + Chr(10) +
                               "       - Vous ne pouvez la Modifier qu'en passant" + Chr(10) +
                               "          par le Menu Principal [Offres] puis [modifier Offres]." + Chr(10) + Chr(10) +
                               "- Veuillez Recommencer...")
                        Exit Sub
                    End If
                End If
                If e.ColumnIndex = 7 Or e.ColumnIndex = 9 Then
                    Dim cStyle2 As Color = DataGridView1.Rows(e.RowIndex).Cells(e.ColumnIndex).Style.BackColor      ' Aller chercher la valeur BackColor de cette Cellule
                    Dim argb2 = cStyle2.ToArgb()                                                                    ' Séparer les valeurs RGB
                    Dim haxcolor As String = argb2.ToString("X6")                                                   ' Convertir en Hexadécimal ("X"= Hexa, 6 = Taille Mini).}
                    ' "000000" means the cell has no colour at all: Load never marked this reply
                    ' as due.
                    If haxcolor = "000000" Then
                        DataGridView1.Rows(e.RowIndex).Cells(e.ColumnIndex).ReadOnly = True                         ' Cellule en ReadOnly
                        My.Computer.Audio.Play("sons/679.wav")
                        MsgBox("Erreur:" + Chr(10) +
                               "- Vous ne pouvez pas Modifier cette Cellule ici:" + Chr(10) +
                               "  * Vous devez aller dans [Offres] puis [Modifier Offres]." + Chr(10) + Chr(10) +
                               "- Veuillez Recommencer...")
                        Exit Sub
                    End If
                End If
                If e.ColumnIndex = 7 Or e.ColumnIndex = 9 Then
                    Dim cStyle2 As Color = DataGridView1.Rows(e.RowIndex).Cells(e.ColumnIndex).Style.BackColor      ' Aller chercher la valeur BackColor de cette Cellule
                    Dim argb2 = cStyle2.ToArgb()                                                                    ' Séparer les valeurs RGB
                    Dim haxcolor As String = argb2.ToString("X6")                                                   ' Convertir en Hexadécimal ("X"= Hexa, 6 = Taille Mini).}
                    ' FF00CED1 is the ARGB value of Color.DarkTurquoise, the mark Load puts on
                    ' replies that are due. Height is set back to 445 first so agrandi_form starts
                    ' 60 pixels below its target. It is set to 505 again afterwards, whatever the
                    ' loops reached.
                    If haxcolor = "FF00CED1" Then
                        Me.Height = 445                                                                         ' Restort la dimension d'origine.
                        Call agrandi_form()
                        Me.Height = 505
                        Box_Choix.Visible = True
                        Exit Sub
                    End If
                End If

                ' The offer number is the key used to match data() in Button2_Click, so it is
                ' never edited here.
                If e.ColumnIndex = 0 Then                                               ' Si l'utilisateur décide de modifier le Numero OFFRE >> EXIT SUB....
                    My.Computer.Audio.Play("sons/679.wav")
                    MsgBox("Erreur:" + Chr(10) +
                           "- Vous ne pouvez pas Modifier cette Cellule:" + Chr(10) +
                           "  * Le NUMERO d'Offre n'est pas Modifiable." + Chr(10) + Chr(10) +
                           "- Veuillez Recommencer...")
                    Exit Sub
                End If
                If e.ColumnIndex = 1 Or e.ColumnIndex = 2 Or e.ColumnIndex = 3 Or e.ColumnIndex = 4 Or e.ColumnIndex = 5 Then
                    My.Computer.Audio.Play("sons/679.wav")
                    MsgBox("Erreur:" + Chr(10) +
                           "- Vous ne pouvez pas Modifier cette Cellule ici:" + Chr(10) +
                           "  * Vous devez aller dans [Offres] puis [Modifier Offres]." + Chr(10) + Chr(10) +
                           "- Veuillez Recommencer...")
                    Exit Sub
                End If
                If e.ColumnIndex = 6 Or e.ColumnIndex = 8 Or e.ColumnIndex = 10 Or e.ColumnIndex = 12 Then
                    My.Computer.Audio.Play("sons/679.wav")
                    MsgBox("Erreur:" + Chr(10) +
                           "- Vous ne pouvez pas Modifier cette Cellule ici:" + Chr(10) +
                           "  * Les DATES ne sont pas modfiables." + Chr(10) + Chr(10) +
                           "- Veuillez Recommencer...")
                    Exit Sub
                End If
                ' Column 13 (O.Doc). An original text that already exists can only be shown; when
                ' none is found the user may add one.
                If e.ColumnIndex = 13 Then                                                                  ' Si l'utilisateur Modifie un Document Icone ET.....
                    Lire_Doc()
                    For j = 0 To cpt_doc
                        If data_doc(j) = DataGridView1.Rows(e.RowIndex).Cells(0).Value Then                 ' S'il y a déjâ un DOC pour cette OFFRE ALORS......
                            My.Computer.Audio.Play("sons/679.wav")
                            Dim reponse = MsgBox("Information:" + Chr(10) + Chr(10) +
                                                 "- Il y a déjà un Texte Original pour cette Offre." + Chr(10) +
                                                 "  Le Point est Vert..." + Chr(10) + Chr(10) +
                                                 "  * Vous ne pouvez plus le Modifier, mais vous pouvez l'Afficher." + Chr(10) + Chr(10) +
                                                 "- Voulez-vous Afficher le Texte Original de cette Offre ?", MsgBoxStyle.YesNo, "INFORMATION")
                            If reponse = MsgBoxResult.No Then                                                 ' Pas Afficher les Documents Texte Original Existant Déjâ ici...
                                Exit Sub
                            Else
                                numero_doc_offre = DataGridView1.Rows(e.RowIndex).Cells(0).Value                ' tout de suite prête pour affichage fenetre (Numero Offre).
                                Doc_Affichage.Show()                                                            ' Lire les Documents texte ici...
                                Exit Sub
                            End If
                        End If
                    Next
                    My.Computer.Audio.Play("sons/679.wav")
                    Dim reponse2 = MsgBox("Information:" + Chr(10) + Chr(10) +
                                            "- Il n'y a pas encore de Texte d'Origine pour cette Offre." + Chr(10) +
                                            "  Le Point est rouge..." + Chr(10) + Chr(10) +
                                            "- Voulez-vous Ajouter un Texte Original pour cette Offre ?", MsgBoxStyle.YesNo, "INFORMATION")
                    If reponse2 = MsgBoxResult.No Then
                        Exit Sub                                                                            ' Pas d'Ajout de Texte Original.
                    Else
                        numero_doc_offre = DataGridView1.Rows(e.RowIndex).Cells(0).Value                    ' Numero de l'Offre concernée.
                        flag_fenetre = 1
                        Ligne_doc = e.RowIndex
                        Doc_Ajout.Show()                                                                    ' Ajouter Documents ici...
                        Exit Sub
                    End If
                End If
                If e.ColumnIndex = 14 Then                                                                  ' Si l'utilisateur Modifie une Reponse Point ET....
                    ' Column 14 (R.Doc) depends on the reply text. OUI is tested before REFUS, so
                    ' a row holding both uses the OUI texts. With one follow-up only replies 1 and
                    ' 2 are looked at.
                    If DataGridView1.Rows(e.RowIndex).Cells(7).Value = "OUI" Or
                       DataGridView1.Rows(e.RowIndex).Cells(9).Value = "OUI" Then                               ' Si Réponse sur [OUI]
                        Lire_DOC_OUI()                                                                      ' Charger les Texte OUI.
                        For j = 0 To cpt_doc_oui
                            If data_doc(j) = DataGridView1.Rows(e.RowIndex).Cells(0).Value Then
                                My.Computer.Audio.Play("sons/679.wav")
                                Dim reponse = MsgBox("Information:" + Chr(10) + Chr(10) +
                                                     "- Il y a déjà une RÉPONSE [OUI] pour cette Offre." + Chr(10) +
                                                     "  Le Point est Vert..." + Chr(10) + Chr(10) +
                                                     "  * Vous ne pouvez plus le Modifier, mais vous pouvez l'Afficher." + Chr(10) + Chr(10) +
                                                     "- Voulez-vous Afficher cette RÉPONSE [OUI] pour cette Offre ?", MsgBoxStyle.YesNo, "INFORMATION")
                                If reponse = MsgBoxResult.No Then
                                    Exit Sub                                                                ' Reponse Non, Pas d'Affichage de la RÉPONSE [OUI] pour cette Offre
                                Else
                                    numero_doc_offre = DataGridView1.Rows(e.RowIndex).Cells(0).Value
                                    DOC_OUI_Affichage.Show()
                                    Exit Sub
                                End If
                            End If
                        Next
                        My.Computer.Audio.Play("sons/679.wav")
                        Dim reponse2 = MsgBox("Information:" + Chr(10) + Chr(10) +
                                                "- Il n'y a pas encore de RÉPONSE [OUI] pour cette Offre." + Chr(10) +
                                                "  Le Point est rouge..." + Chr(10) + Chr(10) +
                                                "- Voulez-vous Ajouter une RÉPONSE [OUI] pour cette Offre ?", MsgBoxStyle.YesNo, "INFORMATION")
                        If reponse2 = MsgBoxResult.No Then
                            Exit Sub                                                                        ' Pas Ajouter de "Document" RÉPONSE [OUI]  pour cette Offre.
                        Else
                            numero_doc_offre = DataGridView1.Rows(e.RowIndex).Cells(0).Value
                            Ligne_doc = e.RowIndex
                            DOC_OUI_Saisie.Show()                                                           ' Ajouter RÉPONSE [OUI] ici...
                            Exit Sub
                        End If
                    ElseIf DataGridView1.Rows(e.RowIndex).Cells(7).Value = "REFUS" Or
                        DataGridView1.Rows(e.RowIndex).Cells(9).Value = "REFUS" Then                            ' Si Réponse sur [REFUS]
                        Lire_DOC_REFUS()                                                                    ' Charger les Texte REFUS.
                        For j = 0 To cpt_doc_refus
                            If data_doc(j) = DataGridView1.Rows(e.RowIndex).Cells(0).Value Then
                                My.Computer.Audio.Play("sons/679.wav")
                                Dim reponse = MsgBox("Information:" + Chr(10) + Chr(10) +
                                                     "- Il y a déjà une RÉPONSE [REFUS] pour cette Offre." + Chr(10) +
                                                     "  Le Point est Vert..." + Chr(10) + Chr(10) +
                                                     "  * Vous ne pouvez plus le Modifier, mais vous pouvez l'Afficher." + Chr(10) + Chr(10) +
                                                     "- Voulez-vous Afficher cette RÉPONSE [REFUS] pour cette Offre ?", MsgBoxStyle.YesNo, "INFORMATION")
                                If reponse = MsgBoxResult.No Then
                                    Exit Sub                                                                ' Pas Afficher les "Document" RÉPONSE [REFUS] Existant Déjâ ici...
                                Else
                                    numero_doc_offre = DataGridView1.Rows(e.RowIndex).Cells(0).Value
                                    DOC_REFUS_Affichage.Show()
                                    Exit Sub
                                End If
                            End If
                        Next
                        My.Computer.Audio.Play("sons/679.wav")
                        Dim reponse2 = MsgBox("Information:" + Chr(10) + Chr(10) +
                                                "- Il n'y a pas encore de RÉPONSE [REFUS] pour cette Offre." + Chr(10) +
                                                "  Le Point est rouge..." + Chr(10) + Chr(10) +
                                                "- Voulez-vous Ajouter une RÉPONSE [REFUS] pour cette Offre ?", MsgBoxStyle.YesNo, "INFORMATION")
                        If reponse2 = MsgBoxResult.No Then
                            Exit Sub                                                                        ' Pas Ajouter de Document RÉPONSE [REFUS] pour cette Offre.
                        Else
                            numero_doc_offre = DataGridView1.Rows(e.RowIndex).Cells(0).Value
                            Ligne_doc = e.RowIndex
                            DOC_REFUS_Saisie.Show()                                                         ' Ajouter RÉPONSE [REFUS] ici...
                            Exit Sub
                        End If
                    End If
                End If
            End If

            '---------------------------------- FAIRE 2 RELANCES POSSIBLES.....
            If nbr_relance2 = 2 Then
                If e.ColumnIndex = 7 Or e.ColumnIndex = 9 Or e.ColumnIndex = 11 Then
                    Dim cStyle1 As Color = DataGridView1.Rows(e.RowIndex).Cells(e.ColumnIndex).Style.BackColor      ' Aller chercher la valeur BackColor de cette Cellule
                    Dim argb1 = cStyle1.ToArgb()                                                                    ' Séparer les valeurs RGB
                    Dim haxcolor As String = argb1.ToString("X6")                                                   ' Convertir en Hexadécimal ("X"= Hexa, 6 = Taille Mini).}
                    If haxcolor = "FFFF7F50" Then
                        DataGridView1.Rows(e.RowIndex).Cells(e.ColumnIndex).ReadOnly = True                         ' Cellule en ReadOnly
                        My.Computer.Audio.Play("sons/679.wav")
                        MsgBox("Erreur:" + Chr(10) +
                               "- Vous ne pouvez pas Modifier cette Cellule ici:" + Chr(10) +
                               "  * Vous devez aller dans [Offres] puis [Modifier Offres]." + Chr(10) + Chr(10) +
                               "- Veuillez Recommencer...")
                        Exit Sub
                    End If
                    If haxcolor = "FFD3D3D3" Then                                                                   ' si couleur de fond en Fond Gris
                        DataGridView1.Rows(e.RowIndex).Cells(e.ColumnIndex).ReadOnly = True                         ' Cellule en ReadOnly
                        My.Computer.Audio.Play("sons/679.wav")
                        MsgBox("Erreur:" + Chr(10) + Chr(10) +
                               "* Vous ne pouvez pas Modifier cette Cellule:" + Chr(10) +
                               "    - Cette Cellule est Grisée:" + Chr(10) +
                               "       - Vous ne pouvez la Modifier qu'en passant" + Chr(10) +
                               "          par le Menu Principal [Offres] puis [modifier Offres]." + Chr(10) + Chr(10) +
                               "- Veuillez Recommencer...")
                        Exit Sub
                    End If
                End If
                If e.ColumnIndex = 7 Or e.ColumnIndex = 9 Or e.ColumnIndex = 11 Then
                    Dim cStyle2 As Color = DataGridView1.Rows(e.RowIndex).Cells(e.ColumnIndex).Style.BackColor      ' Aller chercher la valeur BackColor de cette Cellule
                    Dim argb2 = cStyle2.ToArgb()                                                                    ' Séparer les valeurs RGB
                    Dim haxcolor As String = argb2.ToString("X6")                                                   ' Convertir en Hexadécimal ("X"= Hexa, 6 = Taille Mini).}
                    If haxcolor = "000000" Then
                        DataGridView1.Rows(e.RowIndex).Cells(e.ColumnIndex).ReadOnly = True                         ' Cellule en ReadOnly
                        My.Computer.Audio.Play("sons/679.wav")
                        MsgBox("Erreur:" + Chr(10) +
                               "- Vous ne pouvez pas Modifier cette Cellule ici:" + Chr(10) +
                               "  * Vous devez aller dans [Offres] puis [Modifier Offres]." + Chr(10) + Chr(10) +
                               "- Veuillez Recommencer...")
                        Exit Sub
                    End If
                End If
                If e.ColumnIndex = 7 Or e.ColumnIndex = 9 Or e.ColumnIndex = 11 Then
                    Dim cStyle2 As Color = DataGridView1.Rows(e.RowIndex).Cells(e.ColumnIndex).Style.BackColor      ' Aller chercher la valeur BackColor de cette Cellule
                    Dim argb2 = cStyle2.ToArgb()                                                                    ' Séparer les valeurs RGB
                    Dim haxcolor As String = argb2.ToString("X6")                                                   ' Convertir en Hexadécimal ("X"= Hexa, 6 = Taille Mini).}
                    ' Unlike the one-follow-up case there is no Exit Sub here. None of the tests
                    ' below match columns 7, 9 or 11, so the handler still ends with Box_Choix
                    ' open.
                    If haxcolor = "FF00CED1" Then
                        Me.Height = 445                                                                         ' Restort la dimension d'origine.
                        Call agrandi_form()
                        Me.Height = 505
                        Box_Choix.Visible = True
                    End If
                End If

                If e.ColumnIndex = 0 Then
                    My.Computer.Audio.Play("sons/679.wav")
                    MsgBox("Erreur:" + Chr(10) +
                           "- Vous ne pouvez pas Modifier cette Cellule:" + Chr(10) +
                           "  * Le NUMERO d'Offre n'est pas Modifiable." + Chr(10) + Chr(10) +
                           "- Veuillez Recommencer...")
                    Exit Sub
                End If
                If e.ColumnIndex = 0 Or e.ColumnIndex = 1 Or e.ColumnIndex = 2 Or e.ColumnIndex = 3 Or e.ColumnIndex = 4 Or e.ColumnIndex = 5 Then
                    My.Computer.Audio.Play("sons/679.wav")
                    MsgBox("Erreur:" + Chr(10) +
                           "- Vous ne pouvez pas Modifier cette Cellule ici:" + Chr(10) +
                           "  * Vous devez aller dans [Offres] puis [Modifier Offres]." + Chr(10) + Chr(10) +
                           "- Veuillez Recommencer...")
                    Exit Sub
                End If
                If e.ColumnIndex = 6 Or e.ColumnIndex = 8 Or e.ColumnIndex = 10 Or e.ColumnIndex = 12 Then
                    My.Computer.Audio.Play("sons/679.wav")
                    MsgBox("Erreur:" + Chr(10) +
                           "- Vous ne pouvez pas Modifier cette Cellule ici:" + Chr(10) +
                           "  * Les DATES ne sont pas modfiables." + Chr(10) + Chr(10) +
                           "- Veuillez Recommencer...")
                    Exit Sub
                End If
                If e.ColumnIndex = 13 Then                                                                  ' Si l'utilisateur Modifie un Document Icone ET.....
                    Lire_Doc()
                    For j = 0 To cpt_doc
                        If data_doc(j) = DataGridView1.Rows(e.RowIndex).Cells(0).Value Then                 ' S'il y a déjà un DOC pour cette OFFRE ALORS......
                            My.Computer.Audio.Play("sons/679.wav")
                            Dim reponse = MsgBox("Information:" + Chr(10) + Chr(10) +
                                                 "- Il y a déjà un Texte Original pour cette Offre." + Chr(10) +
                                                 "  Le Point est Vert..." + Chr(10) + Chr(10) +
                                                 "  * Vous ne pouvez plus le Modifier, mais vous pouvez l'Afficher." + Chr(10) + Chr(10) +
                                                 "- Voulez-vous Afficher le Texte Original de cette Offre ?", MsgBoxStyle.YesNo, "INFORMATION")
                            If reponse = MsgBoxResult.No Then                                                 ' Pas Afficher les Documents Texte Original Existant Déjâ ici...
                                Exit Sub
                            Else
                                numero_doc_offre = DataGridView1.Rows(e.RowIndex).Cells(0).Value                ' tout de suite prête pour affichage fenetre (Numero Offre).
                                Doc_Affichage.Show()                                                            ' Lire les Documents texte ici...
                                Exit Sub
                            End If
                        End If
                    Next
                    My.Computer.Audio.Play("sons/679.wav")
                    Dim reponse2 = MsgBox("Information:" + Chr(10) + Chr(10) +
                                        "- Il n'y a pas encore de Texte d'Origine pour cette Offre." + Chr(10) +
                                        "  Le Point est rouge..." + Chr(10) + Chr(10) +
                                        "- Voulez-vous Ajouter un Texte Original pour cette Offre ?", MsgBoxStyle.YesNo, "INFORMATION")
                    If reponse2 = MsgBoxResult.No Then
                        Exit Sub                                                                            ' Pas d'Ajout de Texte Original.
                    Else
                        numero_doc_offre = DataGridView1.Rows(e.RowIndex).Cells(0).Value                    ' Numero de l'Offre concernée.
                        flag_fenetre = 1
                        Ligne_doc = e.RowIndex
                        Doc_Ajout.Show()                                                                    ' Ajouter Documents ici...
                        Exit Sub
                    End If
                End If
                If e.ColumnIndex = 14 Then                                                                  ' Si l'utilisateur Modifie une Reponse Point ET....
                    ' With two follow-ups, reply 3 (column 11) counts as well.
                    If DataGridView1.Rows(e.RowIndex).Cells(7).Value = "OUI" Or
                       DataGridView1.Rows(e.RowIndex).Cells(9).Value = "OUI" Or
                        DataGridView1.Rows(e.RowIndex).Cells(11).Value = "OUI" Then                         ' Si Réponse sur [OUI]
                        Lire_DOC_OUI()                                                                      ' Charger les Texte OUI.
                        For j = 0 To cpt_doc_oui
                            If data_doc(j) = DataGridView1.Rows(e.RowIndex).Cells(0).Value Then
                                My.Computer.Audio.Play("sons/679.wav")
                                Dim reponse = MsgBox("Information:" + Chr(10) + Chr(10) +
                                                     "- Il y a déjà une RÉPONSE [OUI] pour cette Offre." + Chr(10) +
                                                     "  Le Point est Vert..." + Chr(10) + Chr(10) +
                                                     "  * Vous ne pouvez plus le Modifier, mais vous pouvez l'Afficher." + Chr(10) + Chr(10) +
                                                     "- Voulez-vous Afficher cette RÉPONSE [OUI] pour cette Offre ?", MsgBoxStyle.YesNo, "INFORMATION")
                                If reponse = MsgBoxResult.No Then
                                    Exit Sub                                                                ' Reponse Non, Pas d'Affichage de la RÉPONSE [OUI] pour cette Offre
                                Else
                                    numero_doc_offre = DataGridView1.Rows(e.RowIndex).Cells(0).Value
                                    DOC_OUI_Affichage.Show()
                                    Exit Sub
                                End If
                            End If
                        Next
                        My.Computer.Audio.Play("sons/679.wav")
                        Dim reponse2 = MsgBox("Information:" + Chr(10) + Chr(10) +
                                                "- Il n'y a pas encore de RÉPONSE [OUI] pour cette Offre." + Chr(10) +
                                                "  Le Point est rouge..." + Chr(10) + Chr(10) +
                                                "- Voulez-vous Ajouter une RÉPONSE [OUI] pour cette Offre ?", MsgBoxStyle.YesNo, "INFORMATION")
                        If reponse2 = MsgBoxResult.No Then
                            Exit Sub                                                                        ' Pas Ajouter de "Document" RÉPONSE [OUI]  pour cette Offre.
                        Else
                            numero_doc_offre = DataGridView1.Rows(e.RowIndex).Cells(0).Value
                            Ligne_doc = e.RowIndex
                            DOC_OUI_Saisie.Show()                                                           ' Ajouter RÉPONSE [OUI] ici...
                            Exit Sub
                        End If
                    ElseIf DataGridView1.Rows(e.RowIndex).Cells(7).Value = "REFUS" Or
                        DataGridView1.Rows(e.RowIndex).Cells(9).Value = "REFUS" Or
                        DataGridView1.Rows(e.RowIndex).Cells(11).Value = "REFUS" Then                       ' Si Réponse sur [REFUS]
                        Lire_DOC_REFUS()                                                                    ' Charger les Texte REFUS.
                        For j = 0 To cpt_doc_refus
                            If data_doc(j) = DataGridView1.Rows(e.RowIndex).Cells(0).Value Then
                                My.Computer.Audio.Play("sons/679.wav")
                                Dim reponse = MsgBox("Information:" + Chr(10) + Chr(10) +
                                                     "- Il y a déjà une RÉPONSE [REFUS] pour cette Offre." + Chr(10) +
                                                     "  Le Point est Vert..." + Chr(10) + Chr(10) +
                                                     "  * Vous ne pouvez plus le Modifier, mais vous pouvez l'Afficher." + Chr(10) + Chr(10) +
                                                     "- Voulez-vous Afficher cette RÉPONSE [REFUS] pour cette Offre ?", MsgBoxStyle.YesNo, "INFORMATION")
                                If reponse = MsgBoxResult.No Then
                                    Exit Sub                                                                ' Pas Afficher les "Document" RÉPONSE [REFUS] Existant Déjâ ici...
                                Else
                                    numero_doc_offre = DataGridView1.Rows(e.RowIndex).Cells(0).Value
                                    DOC_REFUS_Affichage.Show()
                                    Exit Sub
                                End If
                            End If
                        Next
                        My.Computer.Audio.Play("sons/679.wav")
                        Dim reponse2 = MsgBox("Information:" + Chr(10) + Chr(10) +
                                                "- Il n'y a pas encore de RÉPONSE [REFUS] pour cette Offre." + Chr(10) +
                                                "  Le Point est rouge..." + Chr(10) + Chr(10) +
                                                "- Voulez-vous Ajouter une RÉPONSE [REFUS] pour cette Offre ?", MsgBoxStyle.YesNo, "INFORMATION")
                        If reponse2 = MsgBoxResult.No Then
                            Exit Sub                                                                        ' Pas Ajouter de Document RÉPONSE [REFUS] pour cette Offre.
                        Else
                            numero_doc_offre = DataGridView1.Rows(e.RowIndex).Cells(0).Value
                            Ligne_doc = e.RowIndex
                            DOC_REFUS_Saisie.Show()                                                         ' Ajouter RÉPONSE [REFUS] ici...
                            Exit Sub
                        End If
                    End If
                End If
            End If
            '---------------------------------- FIN DES CAS...... 
        Catch ex As Exception
            Dim Foutre As String = ("! Erreur dans le code : log_Relances_Modifier_03 !" + vbCrLf + vbCrLf + "Description :" + vbCrLf + ex.ToString)
            FileOpen(1, "erreurs/log_Relances_Modifier_03.txt", OpenMode.Output)
            Print(1, Foutre)
            FileClose(1)
            My.Computer.Audio.Play("sons/679.wav")
            erreur()
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' Box_Choix needs no action when it gains focus.
    ''' </summary>
    Private Sub Box_Choix_Enter(sender As Object, e As EventArgs) Handles Box_Choix.Enter

    End Sub

    Private Sub RadioButton_oui_CheckedChanged(sender As Object, e As EventArgs)
        If RadioButton_oui.Checked = True Then                                                          ' Si Réponse OUI est choisie ALORS.
            DataGridView1(ppcol, pplig).Style.ForeColor = Color.Blue                                  ' Mets la Couleur du Texte de la Cellule choisie à Bleu.
            DataGridView1(ppcol, pplig).Value = "OUI"                                                ' Mets le Texte "OUI" dans la Cellule choisie.
            DataGridView1(ppcol, pplig).Style.BackColor = Color.DarkTurquoise                         ' Positionner le Fond en Bleu Turquoise.
        End If
        RadioButton_oui.Checked = False                                                                 ' Faire Disparaitre le Radio bouton checké.
        Box_Choix.Visible = False                                                                       ' Faire Disparaitre la Box_Choix car choix effectué.
        Me.Height = 445                                                                                 ' Restort la dimension d'origine.
    End Sub

    Private Sub Label6_Click(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' The red X closes Box_Choix without changing the cell.
    ''' </summary>
    Private Sub Button1_Click_2(sender As Object, e As EventArgs) Handles quitter_choix.Click
        Call reduc_form()
        Box_Choix.Visible = False                                                                       ' Faire Disparaitre la Box_Choix.
        Me.Height = 445                                                                                 ' Restort la dimension d'origine.
    End Sub

    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ' Process.Start on a web address opens it with the system's default handler.
        Process.Start(url_emploi_suivi)
    End Sub

    ''' <summary>
    ''' Handles RadioButton_oui, whose caption is "RELANCE FAITE". It writes "RF" into the recorded
    ''' cell, shows the Save button and sets modif_ok so closing asks first.
    ''' </summary>
    Private Sub RadioButton_oui_CheckedChanged_1(sender As Object, e As EventArgs) Handles RadioButton_oui.CheckedChanged
        If RadioButton_oui.Checked = True Then
            DataGridView1(ppcol, pplig).Style.ForeColor = Color.Blue   ' Mets la Couleur du Texte de la Cellule choisie à Bleu.
            DataGridView1(ppcol, pplig).Value = "RF"                    ' Mets le Texte "RF" (Relance Faite) dans la Cellule choisie.
            bt_modifier_relances_sauver.Visible = True
            modif_ok = 1
        End If
        ' Unchecking raises CheckedChanged again; that second run skips the If and only hides the
        ' box and resizes again. Unchecking is also what lets the same choice be made on the next
        ' cell, since clicking a radio button that is already checked raises no event.
        RadioButton_oui.Checked = False                                             ' Faire Disparaitre le Radio bouton checké.
        Box_Choix.Visible = False                                                   ' Faire Disparaitre la Box_Choix car choix effectué.
        Call reduc_form()
        Me.Height = 445                                                             ' Restort la dimension d'origine.
    End Sub

    Private Sub RadioButton_vider_CheckedChanged_1(sender As Object, e As EventArgs) Handles RadioButton_vider.CheckedChanged
        If RadioButton_vider.Checked = True Then
            ' The cell becomes ""; Button2_Click writes it as "/".
            DataGridView1(ppcol, pplig).Value = ""                                         ' Vider la Cellule choisie.
            bt_modifier_relances_sauver.Visible = True
            modif_ok = 1
        End If
        RadioButton_vider.Checked = False                                                   ' Faire Disparaitre le Radio bouton checké.
        Box_Choix.Visible = False                                                           ' Faire Disparaitre la Box_Choix car choix effectué.
        Call reduc_form()
        Me.Height = 445                                                             ' Restort la dimension d'origine.
    End Sub

    Private Sub ParamètresImpressionToolStripMenuItem_Click(sender As Object, e As EventArgs)
        Dim impression As New PrintControl.ControlPrint(DataGridView1)
        PageSetupDialog1.Document = impression
        PageSetupDialog1.ShowDialog()
    End Sub


    Private Sub AideToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AideToolStripMenuItem.Click
        ' Opens the help file at the index entry for this window. The path is relative to the
        ' current directory.
        Help.ShowHelp(Me, "Aides\Emploi Suivi Aide.chm", HelpNavigator.KeywordIndex, "Modifier les Relances")
    End Sub

    ''' <summary>
    ''' Same rules as the Fermer button: asks first when modif_ok is 1, closes at once when it is 0.
    ''' </summary>
    Private Sub FermerToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FermerToolStripMenuItem.Click
        If modif_ok = 1 Then
            My.Computer.Audio.Play("sons/679.wav")
            Dim reponse = MsgBox("ATTENTION:" + Chr(10) + Chr(10) +
                                "- VOUS AVEZ FAIT DES MODIFICATIONS:" + Chr(10) +
                                "  * Si vous répondez OUI maintenant , vos MODIFICATIONS" + Chr(10) +
                                "    ne seront pas SAUVEGARDÉES..." + Chr(10) + Chr(10) +
                                "- Voulez-vous vraiment Quitter sans SAUVEGARDER ?", MsgBoxStyle.YesNo, "ATTENTION")
            If reponse = MsgBoxResult.Yes Then
                modif_ok = 0
                AnimateWindow(Me.Handle.ToInt32(), 1000, winHide Or winBlend)
                Me.Close()
            Else
                Exit Sub
            End If
        ElseIf modif_ok = 0 Then
            AnimateWindow(Me.Handle.ToInt32(), 1000, winHide Or winBlend)
            Me.Close()
        Else
            Exit Sub
        End If
    End Sub

    Private Sub CodesCouleursToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CodesCouleursToolStripMenuItem.Click
        Help.ShowHelp(Me, "Aides\Emploi Suivi Aide.chm", HelpNavigator.KeywordIndex, "Codes Couleurs")
    End Sub

    '------------- AGRANDIR LE FORMULAIRE DE TYPE "BOITE DE DIALOGUE" ---------------
    Function agrandi_form()
        vertical = 505
        loop2 = 0
        If Me.Height < vertical Then
            Do Until loop2 = 10
                Me.Height = Me.Height + 1
                loop2 = loop2 + 1
            Loop
            loop2 = 0
            Do Until loop2 = 10
                Me.Height = Me.Height + 1
                loop2 = loop2 + 1
            Loop
            loop2 = 0
            Do Until Me.Height = vertical
                Me.Height = Me.Height + 1
                loop2 = loop2 + 1
            Loop
        End If
        Return True
    End Function

    ''' <summary>
    ''' Shrinks the window one pixel at a time down to 445, the same way agrandi_form grows it: from
    ''' 505 that is 10 + 10 + 40 steps. The first two loops do not check the target, so the height
    ''' must start at 445 or below (nothing is done), or at least 20 pixels above it.
    ''' </summary>
    Function reduc_form()                                                                               ' REDUIRE LE FORMULAIRE A SA HAUTEUR D'ORIGINE
        vertical = 445
        loop2 = 0
        If Me.Height > vertical Then
            Do Until loop2 = 10
                Me.Height = Me.Height - 1
                loop2 = loop2 + 1
            Loop
            loop2 = 0
            Do Until loop2 = 10
                Me.Height = Me.Height - 1
                loop2 = loop2 + 1
            Loop
            loop2 = 0
            Do Until Me.Height = vertical
                Me.Height = Me.Height - 1
                loop2 = loop2 + 1
            Loop
        End If
        Return True
    End Function

    Private Sub TextBox3_TextChanged(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Each tick adds 0.1 to the opacity. The designer leaves Interval at its default of 100 ms, so
    ''' the fade from 0.1 takes about nine ticks, just under a second, before the timer stops
    ''' itself.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Me.Opacity = Opacity + 0.1
        If Me.Opacity = 1 Then
            Timer1.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' flagson keeps the help sound to once per hover. The MouseLeave handler clears it, empties
    ''' the text and hides AIDE. Every help mark below follows the same pattern.
    ''' </summary>
    Private Sub label7MouseMove(sender As Object, e As MouseEventArgs) Handles Label7.MouseMove
        AIDE.RichTextBox1.Text = "- Relances à faire à ces DATEs" + Chr(10) +
        "  ! ABSOLUMENT et MAINTENANT si possible !"
        If flagson = 0 Then
            My.Computer.Audio.Play("sons/aide.wav")
            flagson = 1
        End If
        AIDE.Show()
    End Sub

    Private Sub label7eLeave(sender As Object, e As EventArgs) Handles Label7.MouseLeave
        AIDE.RichTextBox1.Text = ""
        flagson = 0
        AIDE.Hide()
    End Sub

    Private Sub label3MouseMove(sender As Object, e As MouseEventArgs) Handles Label3.MouseMove
        AIDE.RichTextBox1.Text = "- Modifier ces Cellules:" + Chr(10) +
        "  * En Cochant: [RELANCE FAITE]."
        If flagson = 0 Then
            My.Computer.Audio.Play("sons/aide.wav")
            flagson = 1
        End If
        AIDE.Show()
    End Sub

    Private Sub label3eLeave(sender As Object, e As EventArgs) Handles Label3.MouseLeave
        AIDE.RichTextBox1.Text = ""
        flagson = 0
        AIDE.Hide()
    End Sub

    Private Sub label2MouseMove(sender As Object, e As MouseEventArgs) Handles Label2.MouseMove
        AIDE.RichTextBox1.Text = "- Cellules Grisées donc Non Modifiables."
        If flagson = 0 Then
            My.Computer.Audio.Play("sons/aide.wav")
            flagson = 1
        End If
        AIDE.Show()
    End Sub

    Private Sub label2eLeave(sender As Object, e As EventArgs) Handles Label2.MouseLeave
        AIDE.RichTextBox1.Text = ""
        flagson = 0
        AIDE.Hide()
    End Sub

    Private Sub label34MouseMove(sender As Object, e As MouseEventArgs) Handles Label34.MouseMove
        AIDE.RichTextBox1.Text = "- Cochez la Case qui correspond à la Réponse Obtenue à l'Offre." + Chr(10) +
        "  OUI = Réponse Positive" + Chr(10) +
        "  NON = Pas eu de Réponse" + Chr(10) +
        "  REFUS = Refusée" + Chr(10) +
        "  Vider = Vider la Cellule"
        If flagson = 0 Then
            My.Computer.Audio.Play("sons/aide.wav")
            flagson = 1
        End If
        AIDE.Show()
    End Sub

    Private Sub label34eLeave(sender As Object, e As EventArgs) Handles Label34.MouseLeave
        AIDE.RichTextBox1.Text = ""
        flagson = 0
        AIDE.Hide()
    End Sub

    Private Sub label18MouseMove(sender As Object, e As MouseEventArgs) Handles Label18.MouseMove
        AIDE.RichTextBox1.Text = "Colonne O.Doc:" + Chr(10) +
        " * Cette colonne contient le Texte Original de l'Offre." + Chr(10) +
        "   - Si icone Vert = Document Consultable." + Chr(10) +
        "   - Si icone Rouge = Document Non Consultable." + Chr(10) +
        Chr(10) +
        " * Cliquez sur les Icones Verts ou Rouges pour Afficher ou Ajouter des Documents."
        If flagson = 0 Then
            My.Computer.Audio.Play("sons/aide.wav")
            flagson = 1
        End If
        AIDE.Show()
    End Sub

    Private Sub label18eLeave(sender As Object, e As EventArgs) Handles Label18.MouseLeave
        AIDE.RichTextBox1.Text = ""
        flagson = 0
        AIDE.Hide()
    End Sub

    Private Sub label19MouseMove(sender As Object, e As MouseEventArgs) Handles Label19.MouseMove
        AIDE.RichTextBox1.Text = "Colonne R.Doc:" + Chr(10) +
        " * Cette colonne contient laRÉPONSE [OUI] ou [REFUS] obtenue pour cette Offre." + Chr(10) +
        "   - Si icone vert = Document Consultable." + Chr(10) +
        "   - Si icone Rouge = Document Non Consultable." + Chr(10) +
        Chr(10) +
        " * Cliquez sur les Icones Verts ou Rouges pour Afficher ou Ajouter des Documents."
        If flagson = 0 Then
            My.Computer.Audio.Play("sons/aide.wav")
            flagson = 1
        End If
        AIDE.Show()
    End Sub

    Private Sub label19eLeave(sender As Object, e As EventArgs) Handles Label19.MouseLeave
        AIDE.RichTextBox1.Text = ""
        flagson = 0
        AIDE.Hide()
    End Sub

    Private Sub label25MouseMove(sender As Object, e As MouseEventArgs) Handles Label25.MouseMove
        AIDE.RichTextBox1.Text = "- CLIC DROIT:" + Chr(10) + Chr(10) +
            "    a) Sur le Numéro de l'OFFRE:" + Chr(10) +
            "       * Permet de Copier les Données de l'OFFRE." + Chr(10) +
             "    b) Sur une Colonne Rouge [REFUS]:" + Chr(10) +
            "       * Afficher / Ajouter Un Texte RÉPONSE [REFUS] à l'OFFRE." + Chr(10) +
             "    c) Sur une Colonne Verte [OUI]:" + Chr(10) +
            "       * Afficher / Ajouter Un Texte RÉPONSE [OUI] à l'OFFRE."
        If flagson = 0 Then
            My.Computer.Audio.Play("sons/aide.wav")
            flagson = 1
        End If
        AIDE.Show()
    End Sub

    Private Sub label25eLeave(sender As Object, e As EventArgs) Handles Label25.MouseLeave
        AIDE.RichTextBox1.Text = ""
        flagson = 0
        AIDE.Hide()
    End Sub

    Private Sub PictureBox1MouseMove(sender As Object, e As MouseEventArgs) Handles PictureBox1.MouseMove
        AIDE.RichTextBox1.Text = "- Icône Rouge: Il n'y a pas de Document(s) Consultable(s)." + Chr(10) +
        "  * Vous n'avez pas encore Ajouter de Document(s) pour cette offre." + Chr(10) +
        "    - Vous Pouvez Modifier en cliquant sur l'icône Rouge de l'offre." + Chr(10) + Chr(10) +
        "NOTA: Vous pouvez aussi Modifier en faisant Clic droit sur la ligne Concernée."
        If flagson = 0 Then
            My.Computer.Audio.Play("sons/aide.wav")
            flagson = 1
        End If
        AIDE.Show()
    End Sub

    Private Sub PictureBox1eLeave(sender As Object, e As EventArgs) Handles PictureBox1.MouseLeave
        AIDE.RichTextBox1.Text = ""
        flagson = 0
        AIDE.Hide()
    End Sub

    Private Sub PictureBox2MouseMove(sender As Object, e As MouseEventArgs) Handles PictureBox2.MouseMove
        AIDE.RichTextBox1.Text = "- Icône Vert: Document(s) Consultable(s) ici:" + Chr(10) +
        "- Cliquez sur l'icône Vert de l'Offre pour afficher le ou les Documents." + Chr(10) + Chr(10) +
        "NOTA: Vous pouvez aussi Afficher en faisant Clic droit sur la ligne Concernée."
        If flagson = 0 Then
            My.Computer.Audio.Play("sons/aide.wav")
            flagson = 1
        End If
        AIDE.Show()
    End Sub

    Private Sub PictureBox2eLeave(sender As Object, e As EventArgs) Handles PictureBox2.MouseLeave
        AIDE.RichTextBox1.Text = ""
        flagson = 0
        AIDE.Hide()
    End Sub

    ''' <summary>
    ''' Renderer that paints menu items DodgerBlue like the form, and LightSkyBlue while an item is
    ''' selected.
    ''' </summary>
    Public Class MenuRendererDark
        Inherits ToolStripProfessionalRenderer

        'The background color for when not selected:
        Private ColorUnsel As Color = Color.DodgerBlue
        'The background color for when selected:
        Private ColorSel As Color = Color.LightSkyBlue
        ''' <summary>
        ''' IIf returns Object and always evaluates both colours; CType turns the result back into
        ''' Color.
        ''' </summary>
        Protected Overrides Sub OnRenderMenuItemBackground(ByVal e As ToolStripItemRenderEventArgs)
            'We are painting item background.
            'Get the item bounds to paint its background
            Dim rc As New Rectangle(Point.Empty, e.Item.Size)
            'e.Item is the MenuItem
            'Select the right back color according it's selection
            Dim c As Color = CType(IIf(e.Item.Selected, ColorSel, ColorUnsel), Color)
            'Paint the background with the selected color
            Using brush As New SolidBrush(c)
                e.Graphics.FillRectangle(brush, rc)
            End Using
        End Sub
        ''' <summary>
        ''' The base separator is drawn first and then painted over. The two 1-pixel lines start 32
        ''' pixels in, leaving the image margin plain.
        ''' </summary>
        Protected Overrides Sub OnRenderSeparator(ByVal e As ToolStripSeparatorRenderEventArgs)
            MyBase.OnRenderSeparator(e)
            Dim backBrush As Brush = New SolidBrush(Color.DodgerBlue)
            Dim rect As New Rectangle(0, 0, e.Item.Width, e.Item.Height)
            e.Graphics.FillRectangle(backBrush, rect)
            backBrush.Dispose()
            ' Black line at y = 3, with the white line under it at y = 4.
            Dim bounds As New Rectangle(32, 3, e.Item.Width - 32, 1) ' inner color
            e.Graphics.FillRectangle(Brushes.Black, bounds)
            Dim bounds2 As New Rectangle(32, 4, e.Item.Width - 32, 1) ' outer color
            e.Graphics.FillRectangle(Brushes.White, bounds2)
        End Sub
    End Class
End Class
