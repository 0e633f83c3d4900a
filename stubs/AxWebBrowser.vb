' Stand-in for the Internet Explorer ActiveX control (AxSHDocVw.AxWebBrowser) that shows
' MainForm's ad banner, which can't be had here: Navigate shows the address and fetches nothing.
Imports System.ComponentModel

Namespace Global.AxSHDocVw

    Public Class AxWebBrowser
        Inherits Label
        Implements ISupportInitialize

        Public Property OcxState As AxHost.State

        Public Sub Navigate(ByVal URL As String)
            Text = URL
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

    End Class

End Namespace
