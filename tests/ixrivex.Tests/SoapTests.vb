Imports System.IO

''' <summary>Every button of the program over SOAP, each against a fresh stand-in.</summary>
Public Class SoapTests
    Inherits StandIn

    <Fact>
    Public Sub Login_ShowsSessionAndKeepsIt()
        Using form As Form1 = NieuwForm("SOAP")
            ' Logging in already performs a keepsession, which sets the label.
            Assert.Empty(Inloggen(form))
            Assert.StartsWith("Laatste keepsession uitgevoerd: ", form.lblKeepSession.Text)
            ' The label is cleared first so that the second check proves the button itself set it
            ' again.
            form.lblKeepSession.Text = ""
            Assert.Empty(Klik(form.btnKeepSession))
            Assert.StartsWith("Laatste keepsession uitgevoerd: ", form.lblKeepSession.Text)
        End Using
    End Sub

    <Fact>
    Public Sub KeepSession_RunsOnTheTimer()
        Using form As Form1 = NieuwForm("SOAP")
            Inloggen(form)
            form.lblKeepSession.Text = ""
            ' A WinForms timer ticks only while messages are pumped; the short interval and the
            ' DoEvents loop let Timer1 fire, and the loop gives up after 10 seconds.
            form.Timer1.Interval = 50
            Dim tot As Date = Now.AddSeconds(10)
            Do While form.lblKeepSession.Text = "" AndAlso Now < tot
                Application.DoEvents()
            Loop
            Assert.StartsWith("Laatste keepsession uitgevoerd: ", form.lblKeepSession.Text)
        End Using
    End Sub

    <Fact>
    Public Sub Logout_EndsTheSession()
        Using form As Form1 = NieuwForm("SOAP")
            Inloggen(form)
            ' The id is saved before logout, because logging out empties the text box.
            Dim sessie As String = form.txtSessionId.Text
            Assert.Empty(Klik(form.btnLogout))
            Assert.Equal("", form.txtSessionId.Text)
            Assert.False(SessieLeeft(sessie))
            ' Once the box is empty, the form refuses a second logout itself and reports that the
            ' SessionId is empty.
            Assert.Equal({"SessionId is leeg."}, Klik(form.btnLogout))
        End Using
    End Sub

    <Fact>
    Public Sub ClosingTheForm_LogsOut()
        ' There is no Using block here, because closing the form is the step under test.
        Dim form As Form1 = NieuwForm("SOAP")
        Inloggen(form)
        Dim sessie As String = form.txtSessionId.Text
        form.Close()
        Assert.False(SessieLeeft(sessie))
    End Sub

    ''' <summary>
    ''' Asks the server directly, through a separate proxy, whether the session still answers
    ''' KeepSession; an ended session gives False.
    ''' </summary>
    Private Shared Function SessieLeeft(ByVal sessie As String) As Boolean
        Dim fout As String = ""
        Return New GarneBex.GarneBexService().KeepSession(PartnerKey, Omgevingscode, sessie, fout)
    End Function

    <Fact>
    Public Sub Login_WrongOmgevingscode_IsRefused()
        Using form As Form1 = NieuwForm("SOAP")
            form.txtOmgevingsCode.Text = "99999"
            Assert.Equal({"Login mislukt: Onbekende partnerkey of omgevingscode."}, Klik(form.btnLogin))
            Assert.Equal("", form.txtSessionId.Text)
        End Using
    End Sub

    <Fact>
    Public Sub CallOnAnEndedSession_IsRefused()
        Using form As Form1 = NieuwForm("SOAP")
            Inloggen(form)
            Dim fout As String = ""
            ' The session is ended behind the form's back, so txtSessionId still holds it and both
            ' buttons get the server's refusal.
            Assert.True(New GarneBex.GarneBexService().Logout(PartnerKey, Omgevingscode, form.txtSessionId.Text, fout))
            Assert.Equal({"KeepSession mislukt: Sessie is onbekend of verlopen."}, Klik(form.btnKeepSession))
            Assert.Equal({"GetStamtabelRecords mislukt: Sessie is onbekend of verlopen."}, Klik(form.Button19))
        End Using
    End Sub

    <Fact>
    Public Sub MaakJournaalpost_Books101TimesWithTheAttachment()
        Using form As Form1 = NieuwForm("SOAP")
            Inloggen(form)
            Dim map As String = Environment.CurrentDirectory
            Assert.True(form.chkdigdos.Checked)
            ' The single message must be a number; the working directory is then checked to be
            ' unchanged after the click.
            Dim meldingen As List(Of String) = Klik(form.btnMaakJournaalpost)
            Assert.Single(meldingen)
            Assert.True(Integer.TryParse(meldingen(0), Nothing), meldingen(0))
            Assert.Equal(map, Environment.CurrentDirectory)
            Dim boekingen As DataTable = Records("BOE")
            Assert.Equal(101, boekingen.Rows.Count)
            Assert.Equal(1000.0, CDbl(boekingen.Rows(0)("BEDRBOEK")))
            Dim bijlage As String = Convert.ToBase64String(File.ReadAllBytes(Path.Combine(Wortel, "src", "ixrivex", "voorbeeldbijlage.pdf")))
            ' Every one of the 101 DIGDOS rows must carry the same Base64 text as
            ' voorbeeldbijlage.pdf.
            Assert.Equal(Enumerable.Repeat(bijlage, 101), Records("DIGDOS").Rows.Cast(Of DataRow).Select(Function(r) CStr(r("FILE"))))
        End Using
    End Sub

    <Fact>
    Public Sub MeerdereJournaalposten_BooksTwoRows_AndButton3FetchesThem()
        Using form As Form1 = NieuwForm("SOAP")
            Inloggen(form)
            Assert.Equal({"Journaalposten geboekt: 2 regels."}, Klik(form.btnMeerdereJournaalposten))
            ' Button3 looks up by year, journal 70 and invoice 44556678; one row comes back, with
            ' RG 2 and BEDRBOEK -8.6.
            form.txtOphJr.Text = Now.Year.ToString()
            form.txtOphDagb.Text = "70"
            form.txtOphFactNr.Text = "44556678"
            Assert.Empty(Klik(form.Button3))
            Dim rij As DataRow = CType(form.DataGridView6.DataSource, DataTable).Rows.Cast(Of DataRow).Single()
            Assert.Equal({"DAGB", "JR", "PN", "RG", "BEDRBOEK"}, rij.Table.Columns.Cast(Of DataColumn).Select(Function(k) k.ColumnName))
            Assert.Equal(2, CInt(rij("RG")))
            Assert.Equal(-8.6, CDbl(rij("BEDRBOEK")))
        End Using
    End Sub

    <Fact>
    Public Sub Button3_NeedsYearJournalAndInvoice()
        Using form As Form1 = NieuwForm("SOAP")
            Inloggen(form)
            ' The fields are checked in order year, journal and invoice, and only the first empty
            ' one is reported.
            Assert.Equal({"Jaar is leeg."}, Klik(form.Button3))
            form.txtOphJr.Text = "2026"
            Assert.Equal({"Dagboek is leeg."}, Klik(form.Button3))
            form.txtOphDagb.Text = "70"
            Assert.Equal({"Intern factuurnummer is leeg."}, Klik(form.Button3))
        End Using
    End Sub

    <Fact>
    Public Sub Factinfo_ShowsTheCrediteurInvoice()
        Using form As Form1 = NieuwForm("SOAP")
            Inloggen(form)
            form.txtCreNrInfo.Text = "20000"
            form.txtFactNrInfo.Text = "5002"
            Assert.Empty(Klik(form.Button2))
            Dim rij As DataRow = CType(form.DataGridView4.DataSource, DataTable).Rows.Cast(Of DataRow).Single()
            ' Creditor 20000, invoice 5002 gives one row with a balance of 312.4.
            Assert.Equal(312.4D, CDec(rij("SALDO")))
        End Using
    End Sub

    <Fact>
    Public Sub PeriodeSaldi_SumsTheBookingsInAndUpToThePeriod()
        Using form As Form1 = NieuwForm("SOAP")
            Inloggen(form)
            Klik(form.btnMeerdereJournaalposten)
            form.txtJrVanaf.Value = Now.Year
            form.txtJrTm.Value = Now.Year
            ' Asking only for the next period finds nothing, since the bookings just made fall
            ' outside it; checking checktm widens the query to everything up to that period.
            form.txtPn.Value = Now.Month + 1
            Assert.Empty(Klik(form.Button5))
            Assert.Equal(0, CType(form.datagrid_proefsaldi.DataSource, DataTable).Rows.Count)
            form.checktm.Checked = True
            Assert.Empty(Klik(form.Button5))
            Dim saldi As DataTable = CType(form.datagrid_proefsaldi.DataSource, DataTable)
            ' The three ledger balances cancel out: -1.8901 - 8.6 + 10.4901 = 0.
            Assert.Equal({"28990:-1.8901", "83090:-8.6", "102611:10.4901"}, saldi.Rows.Cast(Of DataRow).Select(Function(r) r("GRB").ToString() & ":" & CDec(r("SALDO")).ToString(Globalization.CultureInfo.InvariantCulture)))
        End Using
    End Sub

    <Fact>
    Public Sub Grootboekmutaties_ShowsTheBookings()
        Using form As Form1 = NieuwForm("SOAP")
            Inloggen(form)
            Klik(form.btnMeerdereJournaalposten)
            Assert.Empty(Klik(form.Button19))
            Dim mutaties As DataTable = CType(form.DataGridView7.DataSource, DataTable)
            Assert.Equal({"JR", "PN", "DAGB", "RG", "BEDR", "BOE_OMSCHR"}, mutaties.Columns.Cast(Of DataColumn).Select(Function(k) k.ColumnName))
            ' The two bookings each give a pair of opposite mutations, 10.4901 and 8.6, so the
            ' four amounts sum to 0 and the label reports 4 records on 1 page.
            Assert.Equal({10.4901D, -10.4901D, -8.6D, 8.6D}, mutaties.Rows.Cast(Of DataRow).Select(Function(r) CDec(r("BEDR"))))
            Assert.Equal("Aantal records op pagina: 4. Totaal aantal records: 4, aantal pages: 1", form.LabelArt.Text)
        End Using
    End Sub

    <Fact>
    Public Sub Afbeeldingen_ShowsGridCountsAndPicture()
        Using form As Form1 = NieuwForm("SOAP")
            Inloggen(form)
            Assert.Empty(Klik(form.Button11))
            Dim afbeeldingen As DataTable = CType(form.DataGridViewArt.DataSource, DataTable)
            ' Article 00011-009 has two pictures and 00012-001 has one, which gives the count of
            ' 3; the picture shown is 16 pixels wide.
            Assert.Equal({"00011-009", "00011-009", "00012-001"}, afbeeldingen.Rows.Cast(Of DataRow).Select(Function(r) CStr(r("ART"))))
            Assert.Equal("Aantal afbeeldingen: 3", form.Label29.Text)
            Assert.Equal("Aantal records op pagina: 3. Totaal aantal records: 3, aantal pages: 1", form.LabelArt.Text)
            Assert.True(form.PictureBox1.Visible)
            Assert.Equal(16, form.PictureBox1.Image.Width)
        End Using
    End Sub

    <Fact>
    Public Sub ArtTaal_ShowsOnlyTheArticlesInRange()
        Using form As Form1 = NieuwForm("SOAP")
            Inloggen(form)
            Assert.Empty(Klik(form.Button12))
            Dim talen As DataTable = CType(form.DataGridViewArt.DataSource, DataTable)
            ' Only the three articles inside the range appear, all on one page.
            Assert.Equal({"00011-009", "00012-001", "00014-017"}, talen.Rows.Cast(Of DataRow).Select(Function(r) CStr(r("ART"))))
            Assert.Equal("Aantal records op pagina: 3. Totaal aantal records: 3, aantal pages: 1", form.LabelArt.Text)
        End Using
    End Sub

    <Fact>
    Public Sub Debiteur_CreateRenameDelete()
        Using form As Form1 = NieuwForm("SOAP")
            Inloggen(form)
            form.txtZKSLNieuw.Text = "NIEUW"
            ' Debtor numbers are handed out in sequence: 10004 and then 10005. DataTable.Select
            ' below filters on NR >= 10004 and sorts by NR.
            Assert.Equal({"debiteur aangemaakt, deb.nr: 10004"}, Klik(form.btnCreateNewDeb))
            form.txtZKSLNieuw.Text = "TWEEDE"
            Assert.Equal({"debiteur aangemaakt, deb.nr: 10005"}, Klik(form.btnCreateNewDeb))
            Assert.Equal({"NIEUW", "TWEEDE"}, Records("DEB").Select("NR >= 10004", "NR").Select(Function(r) CStr(r("ZKSL"))))
            form.txtDebNr.Text = "10004"
            form.txtDebNaam.Text = "Nieuwe naam BV"
            Assert.Equal({"Record correct aangepast."}, Klik(form.btnUpdateStamTabelRecord))
            Assert.Equal("Nieuwe naam BV", Records("DEB").Select("NR = 10004").Single()("NAAM"))
            ' Update and delete both act on the number in txtDebNr, so the second delete finds no
            ' record and reports the failure.
            Assert.Equal({"Debiteur verwijderen gelukt."}, Klik(form.btnDeleteStamTabelRecord))
            Assert.Empty(Records("DEB").Select("NR = 10004"))
            Assert.Equal({"Debiteur verwijderen mislukt: Geen record gevonden in tabel DEB."}, Klik(form.btnDeleteStamTabelRecord))
        End Using
    End Sub

    <Fact>
    Public Sub Artikel_CreatedOnce_SecondTimeRefused()
        Using form As Form1 = NieuwForm("SOAP")
            Inloggen(form)
            Assert.Equal({"Artikel aangemaakt, nr: 123456"}, Klik(form.Button20))
            Assert.Equal("W", Records("ART").Select("NR = '123456'").Single()("CATEGORIE"))
            ' Button20 always creates article 123456 with category W, so the second click hits the
            ' duplicate key.
            Assert.Equal({"Artikel aangemaakt mislukt: Record met NR 123456 bestaat al in tabel ART."}, Klik(form.Button20))
        End Using
    End Sub

    <Fact>
    Public Sub IncassoMachtiging_IsCreated()
        Using form As Form1 = NieuwForm("SOAP")
            Inloggen(form)
            ' A debtor is created first with whatever ZKSL the form holds; over SOAP the mandate
            ' button reports "Artikel aangemaakt".
            Klik(form.btnCreateNewDeb)
            Assert.Equal({"Artikel aangemaakt, nr: 1"}, Klik(form.Button21))
            Assert.Single(Records("INCMANDAAT").Rows)
        End Using
    End Sub
End Class
