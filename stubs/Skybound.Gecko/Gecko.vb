' Stand-in for the Skybound.Gecko engine control, which no package registry serves: it renders
' nothing. It holds only the members that Ghostz calls; GeckoWebBrowser shows the address that it
' was sent to, and GeckoPreferences keeps the preferences that are written to it.
Imports System.Collections.Generic
Imports System.Windows.Forms

Namespace Skybound.Gecko

    Public Class Xpcom
        ' The real engine loads its runtime from this folder; the stand-in has none to load.
        Public Shared Sub Initialize(ByVal binDirectory As String)
        End Sub
    End Class

    Public Class GeckoPreferences
        Private Shared ReadOnly _user As New GeckoPreferences
        Private ReadOnly valeurs As New Dictionary(Of String, Object)

        Public Shared ReadOnly Property User() As GeckoPreferences
            Get
                Return _user
            End Get
        End Property

        Default Public Property Item(ByVal name As String) As Object
            Get
                Dim valeur As Object = Nothing
                valeurs.TryGetValue(name, valeur)
                Return valeur
            End Get
            Set(ByVal value As Object)
                valeurs(name) = value
            End Set
        End Property
    End Class

    Public Class GeckoWebBrowser
        Inherits Label

        Public Sub Navigate(ByVal url As String)
            Text = url
        End Sub
    End Class

End Namespace
