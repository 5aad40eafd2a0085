Imports System.Net

''' <summary>
''' Tells whether the address in the ConnectionCheckUrl setting answers.
''' </summary>
Public Class CheckInternetConnection

    Public Function IsConnected() As Boolean
        Try
            Dim request As HttpWebRequest = CType(WebRequest.Create(My.Settings.ConnectionCheckUrl), HttpWebRequest)
            request.Timeout = 3000
            request.Proxy = Nothing
            request.GetResponse().Close()
            Return True
        Catch ex As WebException
            ' An HTTP error page is still an answer.
            If ex.Response IsNot Nothing Then ex.Response.Close() : Return True
            Return False
        Catch ex As Exception
            Return False
        End Try
    End Function

End Class
