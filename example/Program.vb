' Example: the three client libraries (ws1_json, ws_dorrivex, ws1_xml) against the
' garnebex services; App.config points them at the stand-in on this machine.
Module Program

    Const PartnerKey As String = "abcdefghijklmnopqrstuvwxyz"
    Const Omgevingscode As String = "00000"

    ''' <summary>
    ''' Returns quietly on success. On failure it prints the action and the error, then ends the
    ''' process with exit code 1, so no later step runs after a failed one.
    ''' </summary>
    Private Sub Controleer(ByVal gelukt As Boolean, ByVal actie As String, ByVal foutmelding As String)
        If gelukt Then Return
        Console.WriteLine(actie & " mislukt: " & foutmelding)
        Environment.Exit(1)
    End Sub

    Sub Main()
        Dim fout As String = ""
        Dim xml As New ixrivex.ws1_xml.ws1_xml
        Dim sessie As String = ""
        ' Login fills sessie by reference. The same session is then passed to all three clients
        ' and ended by Logout at the end.
        Controleer(xml.Login(PartnerKey, Omgevingscode, sessie, fout), "Login", fout)
        Console.WriteLine("Ingelogd via ws1_xml, sessie " & sessie)

        Dim json As New ixrivex.ws1_json.ws1_json
        ' JR and PN are filled with the current year and month as plain numbers.
        Dim journaalpost As String = "{""BOE"":[{""JR"":" & Now.Year & ",""PN"":" & Now.Month & ",""DAGB"":20,""REK"":20000,""TEGREK"":4200,""FACT"":0,""BEDRBOEK"":250.0,""OMSCHR"":""Voorbeeld""}]}"
        Dim sleutels() As String = Nothing
        Controleer(json.CreateJournaalpost(PartnerKey, Omgevingscode, sessie, journaalpost, sleutels, fout), "Journaalpost", fout)
        Dim records As String = ""
        ' The first key returned by CreateJournaalpost goes into WHEREVALUES to select that entry
        ' on NR. The \t escapes in the JSON separate the four field names.
        Dim selectie As String = "{""Table1"":[{""TABLE"":""BOE"",""SELECTFIELDS"":""NR\tFACT\tBEDRBOEK\tOMSCHR"",""WHEREFIELDS"":""NR"",""WHEREOPERATORS"":""="",""WHEREVALUES"":""" & sleutels(0) & """}]}"
        Controleer(json.GetStamtabelRecords(PartnerKey, Omgevingscode, sessie, selectie, records, fout), "Teruglezen", fout)
        Console.WriteLine("Journaalpost " & sleutels(0) & " geboekt via ws1_json, teruggelezen: " & records)

        Dim dorrivex As New ixrivex.ws_dorrivex.garnebex
        Dim order As New DataSet
        order.Tables.Add("VRKORD").Columns.Add("DEB", GetType(Integer))
        order.Tables("VRKORD").Rows.Add(10001)
        Dim ordnr As Integer
        ' The order number comes back through ordnr and becomes the ORDNR of the order line below.
        Controleer(dorrivex.CreateVerkooporder(PartnerKey, Omgevingscode, sessie, order, ordnr, fout), "Verkooporder", fout)
        Dim regel As New DataSet
        With regel.Tables.Add("VRKORDREG")
            .Columns.Add("ORDNR", GetType(Integer))
            .Columns.Add("ART", GetType(String))
            .Columns.Add("AANTAL", GetType(Integer))
            .Rows.Add(ordnr, "00012-001", 3)
        End With
        Controleer(dorrivex.CreateVerkooporderRegel(PartnerKey, Omgevingscode, sessie, regel, fout), "Orderregel", fout)
        Dim contract As New DataSet
        With contract.Tables.Add("VRKCTR")
            .Columns.Add("DEB", GetType(Integer))
            .Columns.Add("OMSCHR", GetType(String))
            .Rows.Add(10001, "Onderhoud bureaustoelen")
        End With
        Dim onderhctr As String = ""
        Controleer(dorrivex.CreateVerkoopContract(PartnerKey, Omgevingscode, sessie, contract, onderhctr, fout), "Contract", fout)
        Console.WriteLine("Verkooporder " & ordnr & " met een regel en contract " & onderhctr & " aangemaakt via garnebex")

        ' Logout is reached only if every earlier Controleer passed, because any failure exits
        ' first.
        Controleer(xml.Logout(PartnerKey, Omgevingscode, sessie, fout), "Logout", fout)
        Console.WriteLine("Uitgelogd")
    End Sub
End Module
