' Stand-in for the outside encoder library _8JZ, which is not to be had here: JZ encodes the
' search term for a query string, handing on to the framework's URL encoding.
Namespace Global._8JZ
    Public Class Class1
        Public Function JZ(ByVal text As String) As String
            Return System.Net.WebUtility.UrlEncode(text)
        End Function
    End Class
End Namespace
