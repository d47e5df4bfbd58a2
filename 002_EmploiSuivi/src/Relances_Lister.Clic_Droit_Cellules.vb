' Handles mouse actions on the follow-up list grid. A right-click on column 0 copies the first six
' cells of that row to the clipboard. A right-click on a light-green cell in column 6 or later
' lets the user view or enter the [OUI] response text for that offer. The shared fields tout,
' data_doc, cpt_doc_oui and numero_doc_offre carry data between the handler, Lire_DOC_OUI and the
' DOC_OUI forms. Hovering over a cell sets row selection and tooltips.
Imports System.Drawing.Printing
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports System.Security.AccessControl
Imports System.Data.OleDb
Imports System.Drawing
Imports System.Drawing.Text
Imports System.Drawing.Font

Partial Public Class Relances_Lister
    Inherits System.Windows.Forms.Form

#Region "--- LISTE ---"

    ''' <summary>
    ''' Column 0 is tested first and always exits, so the colour test below only ever runs for
    ''' columns 1 and up.
    ''' </summary>
    Private Sub DataGridView1_CellMouseDown(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DataGridView1.CellMouseDown
        ' Header clicks give an index of -1, so this exit comes before any Rows(...) access.
        If e.RowIndex < 0 Or e.ColumnIndex < 0 Then
            Exit Sub
        End If

        'Détection du clic Droit
        If (e.Button = Windows.Forms.MouseButtons.Right) Then
            ' Cliquer avec le bouton Droit pour copier le Nom Prénom Adresse Tél ect pour utiliser dans un ail(par le presse papier:
            '0-Société - 1-M. - 2-Service - 3-Nom - 4-Prénom - 5-Mail - 6-Tel - 7-Tel Mob - 8-F1 - 9-F2 - 10-F3 - 11-Adresse - 12-NbVisites - 13-Activée - 14-Blacklist

            If (e.ColumnIndex = 0) Then    ' 1ére colonne

                ' Moving CurrentCell makes CurrentRow the clicked row, so the row stays
                ' highlighted while the dialog is open.
                DataGridView1.CurrentCell = DataGridView1.Rows(e.RowIndex).Cells(e.ColumnIndex)
                DataGridView1.CurrentRow.Selected = True
                My.Computer.Audio.Play("sons/button-31.wav")
                Dim ReponseBtn As Integer
                ReponseBtn = MsgBox("INFORMATION:" & vbLf & "- Voulez-vous COPIER Cette Offre Pour utiliser les Données ?:" & vbLf & "  Cliquez sur [OUI] pour Copier dans le presse papier l'offre." & vbLf & "- Cliquez sur [NON] pour Quitter cette option.", vbYesNo, "INFORMATION")
                If ReponseBtn = vbYes Then
                    Dim message As String
                    ' Each of cells 0 to 5 is appended with a CrLf. Even with empty cells the text
                    ' keeps six line breaks, so SetText never gets an empty string.
                    tout = ""
                    message = DataGridView1.Rows(e.RowIndex).Cells(0).Value
                    tout = tout & message & vbCrLf
                    message = DataGridView1.Rows(e.RowIndex).Cells(1).Value
                    tout = tout & message & vbCrLf
                    message = DataGridView1.Rows(e.RowIndex).Cells(2).Value
                    tout = tout & message & vbCrLf
                    message = DataGridView1.Rows(e.RowIndex).Cells(3).Value
                    tout = tout & message & vbCrLf
                    message = DataGridView1.Rows(e.RowIndex).Cells(4).Value
                    tout = tout & message & vbCrLf
                    message = DataGridView1.Rows(e.RowIndex).Cells(5).Value
                    tout = tout & message & vbCrLf

                    Clipboard.SetText(tout)
                    DataGridView1.CurrentRow.Selected = False
                    ' tout is a class field, so it is cleared here and does not hold the copied
                    ' text afterwards.
                    tout = ""
                    My.Computer.Audio.Play("sons/button-31.wav")
                    MessageBox.Show("COPIE:" & vbLf & "- La Copie a bien été effectuée:" & vbLf & "  * Vous pouvez l'utiliser en la Collant" & vbLf & "    dans votre Traitement de Texte Habituel" & vbLf & "    ou le NotePad de Windows." & vbLf & vbLf & "- Cliquez pour Fermer")
                    Exit Sub
                Else
                    ' Declining removes the highlight added above and leaves the clipboard
                    ' untouched.
                    DataGridView1.CurrentRow.Selected = False
                    Exit Sub
                End If


            End If
        End If


        '================================
        ' DOC  OUI
        '================================
        '================================
        ' INFORMATIONS COMPLEMENTAIRES OUI
        '================================
        If (e.Button = Windows.Forms.MouseButtons.Right) Then
            Dim maCouleur As System.Drawing.Color
            ' A cell with no style colour has Color.Empty, whose ToArgb is 0 and formats as
            ' "000000", so it never matches.
            maCouleur = DataGridView1.Rows(e.RowIndex).Cells(e.ColumnIndex).Style.BackColor
            Dim maCouleurToARGB As Integer = maCouleur.ToArgb
            ' Color.LightGreen gives &HFF90EE90, a negative Integer. "X6" only sets a minimum
            ' width, so all eight digits appear as "FF90EE90".
            Dim maCouleurevlue As String = maCouleurToARGB.ToString("X6")
            If (e.ColumnIndex >= 6 And maCouleurevlue = "FF90EE90") Then

                'on traite un Texte de Réponse-   Documents Suppl. Oui.
                Call Lire_DOC_OUI()

                ' Test si offre a un Texte de Réponse
                For j = 0 To cpt_doc_oui
                    ' The offer number in cell 0 is compared with every loaded entry, and the
                    ' first match decides the action.
                    If data_doc(j) = DataGridView1.Rows(e.RowIndex).Cells(0).Value Then

                        My.Computer.Audio.Play("sons/679.wav")

                        Dim ReponseBtn As Integer
                        ReponseBtn = MsgBox("INFORMATION:" & vbLf & "- Voulez-vous AFFICHER le Texte de cette RÉPONSE [OUI] ?:" & vbLf & vbLf & "     * Cliquez sur [OUI] pour Afficher." & vbLf & "     * Cliquez sur [NON] pour Quitter cette option.", vbYesNo, "INFORMATION")
                        If ReponseBtn = vbYes Then

                            ' The offer number is stored in the shared field before the display
                            ' form is shown.
                            numero_doc_offre = DataGridView1.Rows(e.RowIndex).Cells(0).Value
                            DOC_OUI_Affichage.Show()
                            Exit Sub
                        Else
                            Exit Sub
                        End If
                    End If
                Next j

                'Il faut la SAISIR--->
                My.Computer.Audio.Play("sons/679.wav")
                Dim ReponseBtn1 As Integer
                ReponseBtn1 = MsgBox("INFORMATION:" & vbLf & vbLf & "- Il n'y a pas encore de TEXTE de RÉPONSE [OUI] pour cette Offre." & vbLf & vbLf & "- Voulez-vous Ajouter un TEXTE de RÉPONSE [OUI] pour cette Offre ?", vbYesNo, "INFORMATION")
                If ReponseBtn1 = vbNo Then
                    Exit Sub
                Else
                    ' The same shared field is set before the entry form opens.
                    numero_doc_offre = DataGridView1.Rows(e.RowIndex).Cells(0).Value
                    DOC_OUI_Saisie.Show()
                End If

            Else
                ' Right-clicks on cells that are not light green, or that sit before column 6, do
                ' nothing.
                Exit Sub

            End If
        Else
            Exit Sub

        End If




    End Sub

    Private Sub DataGridView1_CellMouseEnter(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellMouseEnter
        ' Full-row selection is set again each time the pointer enters any cell, header row
        ' included.
        DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        If e.RowIndex = -1 Then
            Exit Sub
        End If


        ' Columns 13 and 14 get a tooltip pointing to more options.
        If e.ColumnIndex = 13 Or e.ColumnIndex = 14 Then
            Dim mabulle As DataGridViewCell = Me.DataGridView1.Rows(e.RowIndex).Cells(e.ColumnIndex)
            mabulle.ToolTipText = "Si Voyant Rouge ou Vert, Cliquez pour plus d'Options..."
        End If

        If e.ColumnIndex = 0 Then
            Dim mabulle As DataGridViewCell = Me.DataGridView1.Rows(e.RowIndex).Cells(e.ColumnIndex)
            mabulle.ToolTipText = "Faire un Clic-Gauche pour Copier les Informations de la Société..."
        End If



    End Sub


#End Region

    ''' <summary>
    ''' This handler is wired to CellContentClick but has no body, so content clicks take no action
    ''' here.
    ''' </summary>
    Private Sub DataGridView1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick

    End Sub
End Class
