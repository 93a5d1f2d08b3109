' Stand-in for Internet Explorer's COM class SHDocVw.InternetExplorer, a host program that is not
' here: it opens no browser; made visible, it writes the address it was sent to standard output.
Namespace SHDocVw
    Public Class InternetExplorer
        Private address As String
        Private shown As Boolean

        Public Sub Navigate(ByVal URL As String)
            address = URL
        End Sub

        Public Property Visible As Boolean
            Get
                Return shown
            End Get
            Set(ByVal value As Boolean)
                shown = value
                If value Then System.Console.WriteLine("Internet Explorer stand-in: " & address)
            End Set
        End Property
    End Class
End Namespace
