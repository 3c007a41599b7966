' Stand-in for AxSHDocVw.AxWebBrowser, the Internet Explorer ActiveX control; there is no COM and no
' browser engine here. It renders nothing: it shows the address it was last sent.
Namespace AxSHDocVw

    Public Class AxWebBrowser
        Inherits System.Windows.Forms.Label
        Implements System.ComponentModel.ISupportInitialize

        Public Property OcxState As System.Windows.Forms.AxHost.State
        Public Property ContainingControl As System.Windows.Forms.ContainerControl

        Public Sub New()
            BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
            BackColor = System.Drawing.Color.White
        End Sub

        Public Sub Navigate(url As String)
            Text = url
        End Sub

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
