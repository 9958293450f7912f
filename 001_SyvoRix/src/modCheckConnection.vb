Imports System.Net

Module modCheckConnection
    ''' <summary>
    ''' True only if a request to the fixed address returns a response. Any exception, including an
    ''' HTTP error status, returns False.
    ''' </summary>
    Function IsConnectionAvailable() As Boolean
        Dim uriLocation As System.Uri = New System.Uri("http://www.microsoft.com/")
        Dim objRequest As System.Net.WebRequest = WebRequest.Create(uriLocation)
        Dim objStream As WebResponse

        Try
            ' Try to reach the above location 
            objStream = objRequest.GetResponse
            objStream.Close()

            'Kill the object on success
            objRequest = Nothing
            Return True
        Catch ex As Exception
            ' If there's an error, return false
            objStream = Nothing
            objRequest = Nothing
            Return False
        End Try
    End Function
End Module
