Imports System.IO

''' <summary>The public calls of the three client libraries against the stand-in, on port 8096.</summary>
Partial Public Class StandIn

    ''' <summary>
    ''' StandIn builds Adres from this port and starts the garnebex process on it, so every proxy in
    ''' BibliotheekTests talks to that one process.
    ''' </summary>
    Friend Const Poort As Integer = 8096
End Class

''' <summary>
''' xUnit makes a new instance for each test, so the StandIn constructor starts a fresh garnebex
''' process with its own store per test, and Dispose kills it afterwards; that is why each test can
''' expect numbering to begin at 1.
''' </summary>
Public Class BibliotheekTests
    Inherits StandIn

    ''' <summary>
    ''' Setting Url replaces the proxy's built-in address with the process on Poort; the dorrivex
    ''' proxy below does the same for its own endpoint.
    ''' </summary>
    Private ReadOnly xml As New ixrivex.ws1_xml.ws1_xml With {.Url = Adres & "ws1_xml.asmx"}
    Private ReadOnly dorrivex As New ixrivex.ws_dorrivex.garnebex With {.Url = Adres & "garnebex.asmx"}
    ''' <summary>
    ''' Every service call writes its error text into this field by reference, and each Assert
    ''' passes it as the failure message, so a refused call reports the service's own reason.
    ''' </summary>
    Private fout As String = ""

    ''' <summary>
    ''' Logs in through the XML proxy only; the session it returns is then passed to the dorrivex
    ''' and json proxies as well, and the tests rely on it being accepted there.
    ''' </summary>
    Private Function Inloggen() As String
        Dim sessie As String = ""
        Assert.True(xml.Login(PartnerKey, Omgevingscode, sessie, fout), fout)
        Return sessie
    End Function

    ''' <summary>A DataSet with one table of one row holding these field values.</summary>
    Private Shared Function Tabel(ByVal naam As String, ByVal ParamArray velden() As String) As DataSet
        ' The ParamArray alternates name and value: even indexes become columns and odd indexes
        ' fill the single row, so Tabel("VRKORD", "DEB", "10001") gives one column DEB holding
        ' "10001"; all columns are strings.
        Dim ds As New DataSet
        Dim t As DataTable = ds.Tables.Add(naam)
        For i As Integer = 0 To velden.Length - 1 Step 2
            t.Columns.Add(velden(i))
        Next
        t.Rows.Add(velden.Where(Function(v, i) i Mod 2 = 1).ToArray())
        Return ds
    End Function

    ''' <summary>A SELECTION on veld = waarde, with an optional DATA table of new values.</summary>
    Private Shared Function Mutatie(ByVal veld As String, ByVal waarde As String, ByVal ParamArray data() As String) As DataSet
        ' Builds a filter of the form veld = waarde; Mutatie("ORDNR", "1", "AANTAL", "5") selects
        ' ORDNR = 1 and adds a DATA table that sets AANTAL to 5, while Mutatie("ORDNR", "1") alone
        ' carries only the filter, as the delete calls use it.
        Dim ds As DataSet = Tabel("SELECTION", "WHEREFIELDS", veld, "WHEREOPERATORS", "=", "WHEREVALUES", waarde)
        ' The DATA table is copied because a DataTable that already belongs to the DataSet built
        ' by Tabel cannot be added to a second DataSet.
        If data.Length > 0 Then ds.Tables.Add(Tabel("DATA", data).Tables(0).Copy())
        Return ds
    End Function

    ''' <summary>One field of every row of a table, read through dorrivex's GetStamtabelRecords.</summary>
    Private Function Kolom(ByVal sessie As String, ByVal tabelnaam As String, ByVal veld As String) As String()
        ' The selection names only TABLE and SELECTFIELDS and has no WHERE columns, so every row
        ' of the table comes back, and an empty table yields an empty array.
        Dim records As New DataSet
        Assert.True(dorrivex.GetStamtabelRecords(PartnerKey, Omgevingscode, sessie, Tabel("Table1", "TABLE", tabelnaam, "SELECTFIELDS", veld), records, fout), fout)
        Return records.Tables("DATA").Rows.Cast(Of DataRow).Select(Function(r) r(veld).ToString()).ToArray()
    End Function

    <Fact>
    Public Sub Json_CreateJournaalpost_AndReadItBack()
        Dim json As New ixrivex.ws1_json.ws1_json With {.Url = Adres & "ws1_json.asmx"}
        Dim sessie As String = Inloggen()
        ' FACT is sent as 0; after the call the service hands the post back through the same ByRef
        ' string with the invoice number filled in, which the check on FACT 1 below verifies.
        Dim post As String = "{""BOE"":[{""JR"":2026,""PN"":3,""DAGB"":20,""REK"":20000,""TEGREK"":4200,""FACT"":0,""BEDRBOEK"":250.5,""OMSCHR"":""Json""}]}"
        Dim sleutels() As String = Nothing
        Assert.True(json.CreateJournaalpost(PartnerKey, Omgevingscode, sessie, post, sleutels, fout), fout)
        Assert.Equal({"1"}, sleutels)
        Assert.Contains("""FACT"":1,", post)
        Dim records As String = ""
        ' Inside the JSON text \t is a tab, so SELECTFIELDS lists the three fields NR, BEDRBOEK
        ' and OMSCHR separated by tabs.
        Dim selectie As String = "{""Table1"":[{""TABLE"":""BOE"",""SELECTFIELDS"":""NR\tBEDRBOEK\tOMSCHR"",""WHEREFIELDS"":""NR"",""WHEREOPERATORS"":""="",""WHEREVALUES"":""1""}]}"
        Assert.True(json.GetStamtabelRecords(PartnerKey, Omgevingscode, sessie, selectie, records, fout), fout)
        ' The numbers come back as JSON numbers, while RECORDCOUNT and TOTALPAGES in METADATA come
        ' back as strings.
        Assert.Equal("{""DATA"":[{""NR"":1,""BEDRBOEK"":250.5,""OMSCHR"":""Json""}],""METADATA"":[{""RECORDCOUNT"":""1"",""TOTALPAGES"":""1""}]}", records)
    End Sub

    <Fact>
    Public Sub Dorrivex_VerkooporderEnRegels()
        Dim sessie As String = Inloggen()
        Dim ordnr As Integer
        Assert.True(dorrivex.CreateVerkooporder(PartnerKey, Omgevingscode, sessie, Tabel("VRKORD", "DEB", "10001"), ordnr, fout), fout)
        Assert.Equal(1, ordnr)
        Assert.True(dorrivex.CreateVerkooporderRegel(PartnerKey, Omgevingscode, sessie, Tabel("VRKORDREG", "ORDNR", "1", "ART", "00012-001", "AANTAL", "3"), fout), fout)
        ' A line that names an order number absent from VRKORD is refused, and fout names the
        ' missing key and table.
        Assert.False(dorrivex.CreateVerkooporderRegel(PartnerKey, Omgevingscode, sessie, Tabel("VRKORDREG", "ORDNR", "99", "ART", "W001"), fout))
        Assert.Equal("Record met ORDNR 99 bestaat niet in tabel VRKORD.", fout)
        ' The filter ORDNR = 1 matches the single line created above, so the column read
        ' afterwards holds just its new quantity.
        Assert.True(dorrivex.UpdateVerkooporderRegel(PartnerKey, Omgevingscode, sessie, Mutatie("ORDNR", "1", "AANTAL", "5"), fout), fout)
        Assert.Equal({"5"}, Kolom(sessie, "VRKORDREG", "AANTAL"))
        Assert.True(dorrivex.DeleteVerkooporderRegel(PartnerKey, Omgevingscode, sessie, Mutatie("ORDNR", "1"), fout), fout)
        Assert.Empty(Kolom(sessie, "VRKORDREG", "ORDNR"))
        ' Once the order has been deleted, the same filter matches nothing, so the second delete
        ' fails with the no-record message.
        Assert.True(dorrivex.DeleteVerkooporder(PartnerKey, Omgevingscode, sessie, Mutatie("ORDNR", "1"), fout), fout)
        Assert.False(dorrivex.DeleteVerkooporder(PartnerKey, Omgevingscode, sessie, Mutatie("ORDNR", "1"), fout))
        Assert.Equal("Geen record gevonden in tabel VRKORD.", fout)
    End Sub

    <Fact>
    Public Sub Dorrivex_ContractEnRegels()
        Dim sessie As String = Inloggen()
        Dim onderhctr As String = ""
        ' Unlike CreateVerkooporder, this call returns the new contract key as a string.
        Assert.True(dorrivex.CreateVerkoopContract(PartnerKey, Omgevingscode, sessie, Tabel("VRKCTR", "DEB", "10002", "OMSCHR", "Onderhoud"), onderhctr, fout), fout)
        Assert.Equal("1", onderhctr)
        Assert.True(dorrivex.CreateVerkoopContractRegel(PartnerKey, Omgevingscode, sessie, Tabel("VRKCTRREG", "ONDERHCTR", "1", "ART", "W001"), fout), fout)
        ' Contract 7 does not exist, so the line is refused; only the failure is checked here, not
        ' the text.
        Assert.False(dorrivex.CreateVerkoopContractRegel(PartnerKey, Omgevingscode, sessie, Tabel("VRKCTRREG", "ONDERHCTR", "7", "ART", "W001"), fout))
        Assert.True(dorrivex.UpdateVerkoopContractRegel(PartnerKey, Omgevingscode, sessie, Mutatie("ONDERHCTR", "1", "ART", "W002"), fout), fout)
        Assert.Equal({"W002"}, Kolom(sessie, "VRKCTRREG", "ART"))
        Assert.True(dorrivex.DeleteVerkoopContractRegel(PartnerKey, Omgevingscode, sessie, Mutatie("ONDERHCTR", "1"), fout), fout)
        Assert.True(dorrivex.DeleteVerkoopContract(PartnerKey, Omgevingscode, sessie, Mutatie("ONDERHCTR", "1"), fout), fout)
        Assert.Empty(Kolom(sessie, "VRKCTR", "ONDERHCTR"))
    End Sub

    <Fact>
    Public Sub Dorrivex_RunActie()
        Dim uit As New DataSet
        ' RunActie takes its arguments as columns of an INVOER table; for LOGIN the session comes
        ' back in the SESSION table's SESSIONID column.
        Assert.True(dorrivex.RunActie("LOGIN", Tabel("INVOER", "partnerkey", PartnerKey, "omgevingscode", Omgevingscode), uit, fout), fout)
        Dim sessie As String = uit.Tables("SESSION").Rows(0)("SESSIONID").ToString()
        Dim selectie As New StringWriter
        ' For GETSTAMTABELRECORDS the selection travels as the XML text of a DataSet, stored in
        ' the SELECTIE column, and it filters BETCOND on DAGEN > 0.
        Tabel("Table1", "TABLE", "BETCOND", "SELECTFIELDS", "OMSCHR", "WHEREFIELDS", "DAGEN", "WHEREOPERATORS", ">", "WHEREVALUES", "0").WriteXml(selectie)
        Dim invoer As DataSet = Tabel("INVOER", "partnerkey", PartnerKey, "omgevingscode", Omgevingscode, "SESSIONID", sessie, "SELECTIE", selectie.ToString())
        Assert.True(dorrivex.RunActie("GETSTAMTABELRECORDS", invoer, uit, fout), fout)
        Assert.Equal({"14 dagen netto", "30 dagen netto"}, uit.Tables("DATA").Rows.Cast(Of DataRow).Select(Function(r) r("OMSCHR").ToString()))
        ' The uit DataSet is reused, and an action name the service does not know fails with a
        ' message naming it.
        Assert.False(dorrivex.RunActie("ONBEKEND", invoer, uit, fout))
        Assert.Equal("Onbekende ACTIE ONBEKEND.", fout)
    End Sub

    <Fact>
    Public Sub Dorrivex_StamtabelEnJournaalpost()
        Dim sessie As String = Inloggen()
        Dim sleutel As String = ""
        ' The METADATA table names the target table DEB, and the DATA table copied in next holds
        ' the field values for the new record.
        Dim debiteur As DataSet = Tabel("METADATA", "TABLE", "DEB")
        debiteur.Tables.Add(Tabel("DATA", "ZKSL", "DORRIVEX").Tables(0).Copy())
        Assert.True(dorrivex.CreateStamTabelRecord(PartnerKey, Omgevingscode, sessie, debiteur, sleutel, fout), fout)
        ' 10004 is the next debtor number the fresh store hands out.
        Assert.Equal("10004", sleutel)
        Dim post As DataSet = Tabel("BOE", "JR", "2026", "PN", "5", "DAGB", "70", "REK", "83090", "TEGREK", "28990", "BEDRBOEK", "12.5")
        Dim sleutels() As String = Nothing
        Assert.True(dorrivex.CreateJournaalPost(PartnerKey, Omgevingscode, sessie, post, sleutels, fout), fout)
        Assert.Equal({"1"}, sleutels)
        ' The service writes the assigned invoice number back into the post DataSet that was
        ' passed in.
        Assert.Equal(1, CInt(post.Tables("BOE").Rows(0)("FACT")))
        ' One booking yields two ledger mutations of opposite sign; each amount is parsed with
        ' CDec and printed in the invariant culture, so trailing zeros or the culture's separator
        ' do not affect the comparison.
        Assert.Equal({"12.5", "-12.5"}, Kolom(sessie, "GRBMUT", "BEDR").Select(Function(b) CDec(b).ToString(Globalization.CultureInfo.InvariantCulture)))
    End Sub

    <Fact>
    Public Sub Xml_Login_AndGetStamtabelRecords()
        Dim sessie As String = Inloggen()
        Dim selectie As New StringWriter
        ' ORDERBY NR together with MAXRESULT 2 returns the first two creditors by number, and
        ' RECORDCOUNT reports those 2.
        Tabel("Table1", "TABLE", "CRE", "SELECTFIELDS", "NAAM", "ORDERBY", "NR", "MAXRESULT", "2").WriteXml(selectie)
        Dim records As String = ""
        Assert.True(xml.GetStamtabelRecords(PartnerKey, Omgevingscode, sessie, selectie.ToString(), records, fout), fout)
        Dim ds As New DataSet
        ds.ReadXml(New StringReader(records))
        Assert.Equal({"Kantoorgroothandel Noord", "Energiebedrijf Midden"}, ds.Tables("DATA").Rows.Cast(Of DataRow).Select(Function(r) r("NAAM").ToString()))
        Assert.Equal("2", ds.Tables("METADATA").Rows(0)("RECORDCOUNT"))
        Assert.True(xml.Logout(PartnerKey, Omgevingscode, sessie, fout), fout)
        ' After Logout, KeepSession on the same session id is refused.
        Assert.False(xml.KeepSession(PartnerKey, Omgevingscode, sessie, fout))
    End Sub
End Class
