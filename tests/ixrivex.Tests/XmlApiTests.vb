''' <summary>The buttons whose XML or API branch takes its own path, each against a fresh stand-in.</summary>
Public Class XmlApiTests
    Inherits StandIn

    ''' <summary>
    ''' Each InlineData runs the whole test once more, with that method chosen in combometh.
    ''' </summary>
    <Theory>
    <InlineData("XML")>
    <InlineData("API")>
    Public Sub Login_KeepSession_Logout(ByVal methode As String)
        Using form As Form1 = NieuwForm(methode)
            Assert.Empty(Inloggen(form))
            Assert.StartsWith("Laatste keepsession uitgevoerd: ", form.lblKeepSession.Text)
            form.lblKeepSession.Text = ""
            Assert.Empty(Klik(form.btnKeepSession))
            Assert.StartsWith("Laatste keepsession uitgevoerd: ", form.lblKeepSession.Text)
            Dim sessie As String = form.txtSessionId.Text
            Assert.Empty(Klik(form.btnLogout))
            Assert.Equal("", form.txtSessionId.Text)
            Dim fout As String = ""
            ' The server itself is asked, so the check proves that the logout reached it and did
            ' not just clear the form.
            Assert.False(New GarneBex.GarneBexService().KeepSession(PartnerKey, Omgevingscode, sessie, fout))
        End Using
    End Sub

    <Fact>
    Public Sub Api_ErrorTableIsShown()
        Using form As Form1 = NieuwForm("API")
            form.txtOmgevingsCode.Text = "99999"
            Assert.Equal({"Login mislukt: Onbekende partnerkey of omgevingscode."}, Klik(form.btnLogin))
            Assert.Equal("", form.txtSessionId.Text)
        End Using
    End Sub

    <Theory>
    <InlineData("XML")>
    <InlineData("API")>
    Public Sub Journaalpost_CreateChangeDelete(ByVal methode As String)
        Using form As Form1 = NieuwForm(methode)
            Inloggen(form)
            ' One posting gives key 1 and invoice 1 and enables the change and delete controls;
            ' only the API path also stores an attachment row in DIGDOS.
            Assert.Equal({"Journaalpost geboekt: 1 regel."}, Klik(form.btnJournaalpostJSON))
            Assert.Equal("1", form.txtPrimarykey.Text)
            Assert.Equal("1", form.txtFactNr.Text)
            Assert.True(form.btnPasJournaalpostAan.Enabled AndAlso form.btnDeleteJournaalpost.Enabled AndAlso form.txtOmschr.Enabled)
            Assert.Equal(If(methode = "API", 1, 0), Records("DIGDOS").Rows.Count)
            form.txtOmschr.Text = "Gewijzigd"
            Klik(form.btnPasJournaalpostAan)
            ' Changing the description reaches both ledger mutations of the posting.
            Assert.Equal({"Gewijzigd", "Gewijzigd"}, Records("GRBMUT").Rows.Cast(Of DataRow).Select(Function(r) CStr(r("BOE_OMSCHR"))))
            Assert.Equal({"Journaalpost verwijderd."}, Klik(form.btnDeleteJournaalpost))
            Assert.Empty(Records("BOE").Rows)
            ' The form still holds key 1, so a second delete names the posting that no longer
            ' exists.
            Assert.Equal({"Journaalpost verwijdering mislukt: Journaalpost 1 bestaat niet."}, Klik(form.btnDeleteJournaalpost))
        End Using
    End Sub

    <Fact>
    Public Sub Soap_ChangesAndDeletesTheJournaalpostThatApiMade()
        Using form As Form1 = NieuwForm("API")
            Inloggen(form)
            Klik(form.btnJournaalpostJSON)
            ' Switching the method keeps txtPrimarykey from the API posting, so the SOAP buttons
            ' act on that same record.
            form.combometh.SelectedItem = "SOAP"
            form.txtOmschr.Text = "Via SOAP"
            Assert.Equal({"Journaalpost correct aangepast."}, Klik(form.btnPasJournaalpostAan))
            Assert.Equal("Via SOAP", Records("BOE").Rows(0)("OMSCHR"))
            Assert.Equal({"Journaalpost verwijderen gelukt."}, Klik(form.btnDeleteJournaalpost))
            Assert.Empty(Records("GRBMUT").Rows)
        End Using
    End Sub

    <Theory>
    <InlineData("XML")>
    <InlineData("API")>
    Public Sub Factinfo(ByVal methode As String)
        Using form As Form1 = NieuwForm(methode)
            Inloggen(form)
            form.txtCreNrInfo.Text = "20001"
            form.txtFactNrInfo.Text = "7001"
            Assert.Empty(Klik(form.Button2))
            ' Creditor 20001, invoice 7001 gives one row with a balance of 89.95.
            Assert.Equal(89.95D, CDec(CType(form.DataGridView4.DataSource, DataTable).Rows.Cast(Of DataRow).Single()("SALDO")))
        End Using
    End Sub

    <Theory>
    <InlineData("XML")>
    <InlineData("API")>
    Public Sub Afbeeldingen(ByVal methode As String)
        Using form As Form1 = NieuwForm(methode)
            Inloggen(form)
            Assert.Empty(Klik(form.Button11))
            Assert.Equal(3, CType(form.DataGridViewArt.DataSource, DataTable).Rows.Count)
            Assert.Equal("Aantal afbeeldingen: 3", form.Label29.Text)
            Assert.Equal(16, form.PictureBox1.Image.Height)
        End Using
    End Sub

    ''' <summary>
    ''' The API path pages the result two at a time, so 3 records take 2 pages, while XML shows all
    ''' 3 on one page.
    ''' </summary>
    <Theory>
    <InlineData("XML", "Aantal records op pagina: 3. Totaal aantal records: 3, aantal pages: 1")>
    <InlineData("API", "Aantal records op pagina: 2. Totaal aantal records: 3, aantal pages: 2")>
    Public Sub ArtTaal(ByVal methode As String, ByVal label As String)
        Using form As Form1 = NieuwForm(methode)
            Inloggen(form)
            Assert.Empty(Klik(form.Button12))
            Assert.Equal(label, form.LabelArt.Text)
        End Using
    End Sub

    <Theory>
    <InlineData("XML")>
    <InlineData("API")>
    Public Sub Grootboekmutaties(ByVal methode As String)
        Using form As Form1 = NieuwForm(methode)
            Inloggen(form)
            Klik(form.btnJournaalpostJSON)
            Assert.Empty(Klik(form.Button19))
            ' A single posting of 1000 gives two mutations, 1000 and -1000.
            Assert.Equal({1000D, -1000D}, CType(form.DataGridView7.DataSource, DataTable).Rows.Cast(Of DataRow).Select(Function(r) CDec(r("BEDR"))))
            Assert.Equal("Aantal records op pagina: 2. Totaal aantal records: 2, aantal pages: 1", form.LabelArt.Text)
        End Using
    End Sub

    ''' <summary>
    ''' The XML and API paths word the creation message with different capitals; the number sequence
    ''' 10004, 10005 is the same for both.
    ''' </summary>
    <Theory>
    <InlineData("XML", "debiteur aangemaakt, deb.nr: ")>
    <InlineData("API", "Debiteur aangemaakt, deb.nr: ")>
    Public Sub Debiteur_CreateRenameDelete(ByVal methode As String, ByVal aangemaakt As String)
        Using form As Form1 = NieuwForm(methode)
            Inloggen(form)
            form.txtZKSLNieuw.Text = "NIEUW"
            Assert.Equal({aangemaakt & "10004"}, Klik(form.btnCreateNewDeb))
            form.txtZKSLNieuw.Text = "TWEEDE"
            Assert.Equal({aangemaakt & "10005"}, Klik(form.btnCreateNewDeb))
            Assert.Equal({"NIEUW", "TWEEDE"}, Records("DEB").Select("NR >= 10004", "NR").Select(Function(r) CStr(r("ZKSL"))))
            form.txtDebNr.Text = "10004"
            form.txtDebNaam.Text = "Hernoemd"
            Assert.Equal({"Record correct aangepast."}, Klik(form.btnUpdateStamTabelRecord))
            Assert.Equal("Hernoemd", Records("DEB").Select("NR = 10004").Single()("NAAM"))
            Assert.Equal({"Debiteur verwijderen gelukt."}, Klik(form.btnDeleteStamTabelRecord))
            Assert.Equal({"Debiteur verwijderen mislukt: Geen record gevonden in tabel DEB."}, Klik(form.btnDeleteStamTabelRecord))
        End Using
    End Sub

    <Theory>
    <InlineData("XML")>
    <InlineData("API")>
    Public Sub Artikel_CreatedOnce(ByVal methode As String)
        Using form As Form1 = NieuwForm(methode)
            Inloggen(form)
            Assert.Equal({"Artikel aangemaakt, nr: 123456"}, Klik(form.Button20))
            ' On creation the article number is also written into txtDebNr.
            Assert.Equal("123456", form.txtDebNr.Text)
            Assert.Equal({"Artikel aangemaakt mislukt: Record met NR 123456 bestaat al in tabel ART."}, Klik(form.Button20))
        End Using
    End Sub

    ''' <summary>
    ''' XML reports the mandate with the article wording, and API with its own.
    ''' </summary>
    <Theory>
    <InlineData("XML", "Artikel aangemaakt, nr: 1")>
    <InlineData("API", "Machtiging aangemaakt, nr: 1")>
    Public Sub IncassoMachtiging(ByVal methode As String, ByVal melding As String)
        Using form As Form1 = NieuwForm(methode)
            Inloggen(form)
            Assert.Equal({melding}, Klik(form.Button21))
            Assert.Single(Records("INCMANDAAT").Rows)
        End Using
    End Sub
End Class
