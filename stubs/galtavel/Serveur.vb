' Stand-in for the vendor web server www.galtavel.example, which can't be had here. It listens on
' 127.0.0.1 only (port given as the first argument, 8080 by default) and serves the plain files of
' the www folder beside it by request path, whatever the host: Ghostz reaches it as its HTTP proxy
' (http_proxy=http://127.0.0.1:PORT), so request lines carry the absolute address. Unknown path: 404.
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text

Module Serveur

    Sub Main(ByVal args As String())
        Dim port As Integer = If(args.Length > 0, CInt(args(0)), 8080)
        Dim racine As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "www")
        Dim ecoute As New TcpListener(IPAddress.Loopback, port)
        ecoute.Start()
        Console.WriteLine("galtavel stand-in on 127.0.0.1:" & port)
        Do
            Using client As TcpClient = ecoute.AcceptTcpClient()
                Try
                    Repondre(client.GetStream(), racine)
                Catch ex As Exception
                End Try
            End Using
        Loop
    End Sub

    Private Sub Repondre(ByVal flux As NetworkStream, ByVal racine As String)
        Dim lecteur As New StreamReader(flux, Encoding.ASCII)
        Dim demande As String = lecteur.ReadLine()
        Do While Not String.IsNullOrEmpty(lecteur.ReadLine())
        Loop
        If demande Is Nothing Then Exit Sub
        ' "GET http://host/chemin?x HTTP/1.1" or "GET /chemin HTTP/1.1": only the path counts.
        Dim chemin As String = New Uri(New Uri("http://localhost/"), demande.Split(" "c)(1)).AbsolutePath
        Dim fichier As String = Path.Combine(racine, Uri.UnescapeDataString(chemin).TrimStart("/"c))
        Dim statut As String = "200 OK"
        Dim corps As Byte()
        If File.Exists(fichier) Then
            corps = File.ReadAllBytes(fichier)
        Else
            statut = "404 Not Found"
            corps = Encoding.ASCII.GetBytes("Not found")
        End If
        Dim entete As Byte() = Encoding.ASCII.GetBytes("HTTP/1.1 " & statut & vbCrLf & "Content-Type: text/plain" & vbCrLf &
            "Content-Length: " & corps.Length & vbCrLf & "Connection: close" & vbCrLf & vbCrLf)
        flux.Write(entete, 0, entete.Length)
        flux.Write(corps, 0, corps.Length)
    End Sub
End Module
