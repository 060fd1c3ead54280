''' <summary>
''' Holds program-wide public fields shared as module members, and a helper that converts a DateTime
''' into seconds since 1 January 1970.
''' </summary>
Module Module2

    Public TMP1 As String
    Public ErrEmail As String

    Public OUESTIL As String
    Public ErrMessage As String
    Public IPGALTAVEL As String
    Public PORTGALTAVEL As Integer
    Public PARFOIS As Boolean
    Public UNEFOISERREUR As Boolean

    Public NONOK As String

    Public STATUSGALTAVELBARRE As String

    Public TitreSFav As String
    Public AdresseSFav As String

    Public AFFICHEOU As Boolean
    '#############################################################################################################################
    '##################################################### FONCTIONS GALTAVEL #####################################################
    '#############################################################################################################################

    Public Sub Emailer(ByVal MessAge As String)

    End Sub
    ''' <summary>
    ''' Subtracts the 1970-01-01 midnight epoch and rounds the Double TotalSeconds into a Long, so 2
    ''' January 1970 00:00 gives 86400. The Kind of dt is not checked, so no time-zone shift is
    ''' applied.
    ''' </summary>
    Public Function date_en_temp_unix(ByVal dt As DateTime) As Long
        Dim datInit As New DateTime(1970, 1, 1)

        'renvoie le paramètre reçu en secondes sous forme de Long 
        date_en_temp_unix = (dt - datInit).TotalSeconds

    End Function
End Module
