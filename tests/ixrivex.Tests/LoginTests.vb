Imports System.Reflection

Public Class LoginTests

    <Fact>
    Public Sub Login_NeedsPartnerKeyAndOmgevingscode()
        Using form As Form1 = NieuwForm("SOAP")
            form.txtPartnerKey.Text = ""
            ' An empty PartnerKey is rejected before the Omgevingscode is checked, and no session
            ' is filled in.
            Assert.Equal({"PartnerKey moet ingevuld zijn"}, Klik(form.btnLogin))
            form.txtPartnerKey.Text = "abcdefghijklmnopqrstuvwxyz"
            form.txtOmgevingsCode.Text = ""
            Assert.Equal({"Omgevingscode moet ingevuld zijn"}, Klik(form.btnLogin))
            Assert.Equal("", form.txtSessionId.Text)
        End Using
    End Sub

    <Fact>
    Public Sub Tabs_AreLockedUntilLoggedIn()
        Using form As Form1 = NieuwForm("API")
            form.TabControl1.SelectedIndex = 4
            Using meldingen As New Meldingen()
                ' The tab lock lives in the TabControl's click handling, and Klik only clicks
                ' buttons, so the protected Control.OnClick is invoked through reflection.
                GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(form.TabControl1, {EventArgs.Empty})
                Assert.Equal({"U moet eerst inloggen."}, meldingen.Teksten)
            End Using
            ' Besides showing the message, the form sends the selection back to the first tab.
            Assert.Equal(0, form.TabControl1.SelectedIndex)
        End Using
    End Sub
End Class
