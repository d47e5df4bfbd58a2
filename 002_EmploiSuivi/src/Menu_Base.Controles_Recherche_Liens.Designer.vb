Partial Class Menu_Base
    Inherits System.Windows.Forms.Form

    Friend WithEvents MenuStrip4 As System.Windows.Forms.MenuStrip
    Friend WithEvents ListerLesRelancesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ModifierLesRelancesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents TextBox29 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox30 As System.Windows.Forms.TextBox
    Friend WithEvents prenom_menu As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents nom_menu As System.Windows.Forms.TextBox
    Friend WithEvents Panel_Liens As System.Windows.Forms.Panel
    Friend WithEvents TextBox31 As System.Windows.Forms.TextBox
    Friend WithEvents bt_web_pole_emploi As System.Windows.Forms.Button
    Friend WithEvents bt_web_apec As System.Windows.Forms.Button
    Friend WithEvents bt_web_jobijoba As System.Windows.Forms.Button
    Friend WithEvents bt_web_indeed As System.Windows.Forms.Button
    Friend WithEvents bt_web_regionsjob As System.Windows.Forms.Button
    Friend WithEvents bt_web_joboolo As System.Windows.Forms.Button
    Friend WithEvents bt_web_meteojob As System.Windows.Forms.Button
    Friend WithEvents bt_web_lesjeudis As System.Windows.Forms.Button
    Friend WithEvents bt_web_monster As System.Windows.Forms.Button
    Friend WithEvents bt_web_keljob As System.Windows.Forms.Button
    Friend WithEvents bt_web_store As System.Windows.Forms.Button
    Friend WithEvents bt_web_imt As System.Windows.Forms.Button
    Friend WithEvents Panel_Offres As System.Windows.Forms.Panel
    Friend WithEvents bt_raz As System.Windows.Forms.Button
    Friend WithEvents Label75 As System.Windows.Forms.Label
    Friend WithEvents RecherDesOffressToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RechercherParNToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RechercherParOrigineToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RechercherParSociétéToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RechercherParDateToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents bt_statistiques As System.Windows.Forms.Button
    Friend WithEvents TextBox35 As System.Windows.Forms.TextBox
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents numero_offre_recherche As System.Windows.Forms.TextBox
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents origine_offre_recherche As System.Windows.Forms.TextBox
    Friend WithEvents Label78 As System.Windows.Forms.Label
    Friend WithEvents societe_offre_recherche As System.Windows.Forms.TextBox
    Friend WithEvents Label79 As System.Windows.Forms.Label
    Friend WithEvents date_offre_recherche As System.Windows.Forms.TextBox
    Friend WithEvents bt_valider_recherche As System.Windows.Forms.Button
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Panel_recherche As System.Windows.Forms.Panel
    Friend WithEvents TextBox36 As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents AideToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_Sauvegarde As System.Windows.Forms.MenuStrip
    Friend WithEvents AideToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuStrip5 As System.Windows.Forms.MenuStrip

End Class
