' Runs the About dialog. The link label opens a mailto URI in the default mail handler, and the
' picture box opens a web page in the default browser. The OK button closes the form.
Option Explicit On 

Public Class FrmAbout

    Private Sub lklAddress_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lklAddress.LinkClicked
        'lklAddress_LinkClicked Event
        System.Diagnostics.Process.Start("mailto:contact@eznif.example?subject=""EZ Nif Converter Question""")
    End Sub

    Private Sub cmdOkay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOkay.Click
        Me.Close()
    End Sub

    Private Sub pbxPayPal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbxPayPal.Click
        System.Diagnostics.Process.Start("http://www.eznif.example/index.html")

    End Sub
End Class
