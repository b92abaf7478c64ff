' Stand-in for the WebKit browser control (WebKitBrowser.dll), a renderer that is not to be had
' here. It renders nothing: it shows the address it navigates to, or the text it is given.
Imports System.Windows.Forms

Namespace WebKit

    Public Class WebKitBrowser
        Inherits Label

        Private _url As Uri
        Private _documentText As String = ""

        Public Property AllowNewWindows As Boolean = True

        Public Property Url As Uri
            Get
                Return _url
            End Get
            Set(ByVal value As Uri)
                _url = value
                Text = If(value Is Nothing, "", value.ToString)
            End Set
        End Property

        Public Property DocumentText As String
            Get
                Return _documentText
            End Get
            Set(ByVal value As String)
                _documentText = value
                Text = value
            End Set
        End Property

        Public Sub Navigate(ByVal address As String)
            Url = New Uri(address)
        End Sub

    End Class

End Namespace
