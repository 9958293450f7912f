' Tries to fetch url and returns True once any response arrives. A failure inside GetResponse,
' such as no network or an HTTP error status, returns False, while a malformed url throws before
' the Try.
Imports System.Net

Module modCheckWebConnection
    Public Function HasInternetConnection(ByRef url As String) As Boolean
        Dim URL_Location As System.Uri = New System.Uri(url)
        Dim REQUEST As System.Net.WebRequest = WebRequest.Create(URL_Location)
        Dim RESPONSE As WebResponse

        Try
            'request the location 
            RESPONSE = REQUEST.GetResponse
            RESPONSE.Close()

            'destroy object 
            REQUEST = Nothing

            RESPONSE.Close()
            REQUEST = Nothing

            HasInternetConnection = True
        Catch ex As Exception
            HasInternetConnection = False
        End Try
    End Function
End Module
