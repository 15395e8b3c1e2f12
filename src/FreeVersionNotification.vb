''' <summary>
''' A form with three independent buttons: two open web pages in the default browser and one closes
''' the form, so no state passes between the handlers.
''' </summary>
Public Class FreeVersionNotification
    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        ' Passing a URL to Process.Start lets the shell open it in the default browser, and this
        ' form stays open.
        System.Diagnostics.Process.Start("http://www.vendor.example/BuyNow.aspx")
    End Sub

    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        Me.Close()
    End Sub

    Private Sub ButtonX3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX3.Click
        System.Diagnostics.Process.Start("http://www.trialpay.com/productpage/?c=YOUR_CAMPAIGN_ID&tid=YOUR_TRACKING_ID")
    End Sub
End Class
