''' <summary>
''' Shared browser settings, flags, counters and addresses used across forms, including the Gecko
''' browser KI, plus a helper that runs an HTTP GET and returns the reply as text.
''' </summary>
Module persomod

    Public SurfAnonyme As String

    Public NS_ALLOWCOOKIES As Boolean
    Public NS_IMAGE As Boolean
    Public NS_JAVASCRIPT As Boolean
    Public NS_ALLOWPOPUPS As Boolean
    Public NS_USERAGENT As String
    Public KI As Skybound.Gecko.GeckoWebBrowser

    'PARTIE REDUIT / AGRANDI
    Public REDUIT As Boolean

    Public C1 As Integer
    Public C2 As Integer
    Public FinisH3 As Integer
    Public FINI1 As Boolean
    Public FINI2 As Boolean
    Public FINI3 As Boolean

    Public ADRESSECOURS As String
    Public URLGRATUIT As String
    Public URLSGRATUIT As String
    Public URLPREMIUM As String
    Public URLPREMIUMS As String
    Public TESTISONLINE As String
    Public ADRESSEALLOPASS As String
    Public PASSALLOPASS As String
    Public DESTINATION As String

    Public VERS As String
    Public NouvelleInstall As String
    Public RapportMessage As String

    Public Poubelle As String

    Public CAPTEUR1 As String
    Public CAPTEUR2 As String
    Public CAPTEUR3 As String

    Public CompteurBling As Integer
    Public Function Get_request(ByVal url As String, Optional ByVal proxy As String = Nothing, Optional ByVal proxyport As Integer = 0) As String ' execute HTTP GET request and return server text response 
        Get_request = Nothing 'initialization
        Try
            ' Comparing a String with Nothing also matches the empty string, so a proxy is used
            ' only when the host is non-empty and the port is non-zero.
            Dim UseProxy As Boolean = Not (proxy = Nothing) And Not (proxyport = 0)
            Dim objStreamReader As System.IO.StreamReader
            Dim objRequest As System.Net.WebRequest = System.Net.WebRequest.Create(url)
            If UseProxy Then objRequest.Proxy = New System.Net.WebProxy(proxy, proxyport)

            ' The Using block disposes the response after the whole body has been read into the
            ' return value.
            Using objResponse As System.Net.WebResponse = objRequest.GetResponse()
                objStreamReader = New System.IO.StreamReader(objResponse.GetResponseStream())
                Get_request = objStreamReader.ReadToEnd
            End Using
        Catch ex As Exception
            ' On any failure, such as an unreachable host or an HTTP error status, the exception
            ' message is returned in place of the body, so callers get text either way.
            Get_request = ex.Message

        End Try

    End Function
End Module
