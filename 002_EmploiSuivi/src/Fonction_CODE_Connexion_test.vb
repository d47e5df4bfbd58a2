Module Fonction_CODE_Connexion_test

    ''' <summary>
    ''' True only if some response arrives; any exception, including an HTTP error status or a
    ''' timeout, gives False. The caller blocks meanwhile.
    ''' </summary>
    Public Function IsConnectionAvailable() As Boolean
        ' The URL for a Web page known to be up 24 hours a day!
        Dim objUrl As New System.Uri("http://www.google.fr")
        Dim objWebReq As System.Net.WebRequest
        objWebReq = System.Net.WebRequest.Create(objUrl)
        Dim objResp As System.Net.WebResponse
        Try
            ' Attempt to get response from Google 
            objResp = objWebReq.GetResponse
            ' Insure we clean up the connection object
            objResp.Close()
            objResp = Nothing
            Return True
        Catch ex As Exception
            ' Google could not be reached
            objResp = Nothing
            objWebReq = Nothing
            Return False
        End Try

    End Function
End Module
