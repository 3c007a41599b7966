''' <summary>
''' About box shown as an MDI child. The menu sets its license label and buy button before showing
''' it. Its buttons close it or open the vendor's website.
''' </summary>
Public Class frmabout

    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.Click

    End Sub

    Private Sub cmdok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdok.Click
        Me.Close()
    End Sub

    Private Sub frmabout_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub btnBuy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuy.Click
        System.Diagnostics.Process.Start("http://www.vendor.example")
    End Sub

End Class
