
Public Class LoginTests

    <Fact>
    Public Sub Login_NeedsPartnerKeyAndOmgevingscode()
        Using form As Form1 = NieuwForm("SOAP")
            form.txtPartnerKey.Text = ""
            Assert.Equal({"PartnerKey moet ingevuld zijn"}, Klik(form.btnLogin))
            form.txtPartnerKey.Text = "abcdefghijklmnopqrstuvwxyz"
            form.txtOmgevingsCode.Text = ""
            Assert.Equal({"Omgevingscode moet ingevuld zijn"}, Klik(form.btnLogin))
            Assert.Equal("", form.txtSessionId.Text)
        End Using
    End Sub
End Class
