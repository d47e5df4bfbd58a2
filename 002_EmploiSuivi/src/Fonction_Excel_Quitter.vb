Module Fonction_Excel_Quitter
    ''' <summary>
    ''' Called from an export's Catch: quits the Excel instance the export started, unless it was
    ''' already shown to the user, without asking to save the unfinished workbook.
    ''' </summary>
    Public Sub quitter_excel_cache(app As Object)
        If app IsNot Nothing AndAlso Not app.Visible Then
            app.DisplayAlerts = False
            app.Quit()
        End If
    End Sub
End Module
