' Stand-in for the garnebex web services: the in-memory administrations, one per omgevingscode,
' loaded at start from App_Data/<omgevingscode>.xml, with the sessions and every rule that the
' services share. All services call this class; every answer is computed from the store.
Imports System.Globalization
Imports System.IO

''' <summary>A refused call; its message is the Foutmelding the caller gets.</summary>
Public Class GarnebexFout
    Inherits Exception

    Public Sub New(ByVal melding As String)
        MyBase.New(melding)
    End Sub
End Class

Public Class Administratie

    Private Shared ReadOnly administraties As New Dictionary(Of String, Administratie)
    Private Shared ReadOnly sessies As New Dictionary(Of String, Administratie)
    Private Shared ReadOnly TAB As Char = ChrW(9)
    Private ReadOnly data As DataSet

    Private Sub New(ByVal data As DataSet)
        Me.data = data
    End Sub

    Public Shared Sub Laad(ByVal map As String)
        For Each bestand As String In Directory.GetFiles(map, "*.xml")
            Dim ds As New DataSet()
            ds.ReadXml(bestand)
            ds.Locale = CultureInfo.InvariantCulture
            administraties(Path.GetFileNameWithoutExtension(bestand)) = New Administratie(ds)
        Next
    End Sub

#Region "Sessies"

    ''' <summary>The administration of this omgevingscode, when the partner key is listed in it.</summary>
    Private Shared Function Zoek(ByVal partnerkey As String, ByVal omgevingscode As String) As Administratie
        Dim adm As Administratie = Nothing
        If omgevingscode Is Nothing OrElse Not administraties.TryGetValue(omgevingscode, adm) OrElse
           Not Rijen(adm.data.Tables("PARTNER")).Any(Function(r) Tekst(r("PARTNERKEY")) = partnerkey) Then
            Throw New GarnebexFout("Onbekende partnerkey of omgevingscode.")
        End If
        Return adm
    End Function

    Private Shared Function NieuweSessie(ByVal adm As Administratie) As String
        Dim id As String = Guid.NewGuid().ToString("N")
        SyncLock sessies
            sessies(id) = adm
        End SyncLock
        Return id
    End Function

    Public Shared Function Login(ByVal partnerkey As String, ByVal omgevingscode As String) As String
        Return NieuweSessie(Zoek(partnerkey, omgevingscode))
    End Function

    ''' <summary>Login with a user of the administration; ds_sessie gets the user's row.</summary>
    Public Shared Function Login2(ByVal partnerkey As String, ByVal omgevingscode As String, ByVal username As String, ByVal password As String, ByRef ds_sessie As DataSet) As String
        Dim adm As Administratie = Zoek(partnerkey, omgevingscode)
        Dim gebruikers As DataTable = adm.data.Tables("GEBRUIKER")
        Dim gebruiker As DataRow = Rijen(gebruikers).FirstOrDefault(Function(r) Tekst(r("USERNAME")) = username AndAlso Tekst(r("PASSWORD")) = password)
        If gebruiker Is Nothing Then Throw New GarnebexFout("Onbekende gebruiker of verkeerd wachtwoord.")
        ds_sessie = New DataSet()
        ds_sessie.Tables.Add(Kopie(gebruikers, {gebruiker}))
        Return NieuweSessie(adm)
    End Function

    ''' <summary>The administration of a running session; fails for an unknown or ended session.</summary>
    Public Shared Function Van(ByVal partnerkey As String, ByVal omgevingscode As String, ByVal sessionid As String) As Administratie
        Dim adm As Administratie = Zoek(partnerkey, omgevingscode)
        Dim sessie As Administratie = Nothing
        SyncLock sessies
            If sessionid Is Nothing OrElse Not sessies.TryGetValue(sessionid, sessie) OrElse sessie IsNot adm Then
                Throw New GarnebexFout("Sessie is onbekend of verlopen.")
            End If
        End SyncLock
        Return adm
    End Function

    Public Shared Sub Logout(ByVal partnerkey As String, ByVal omgevingscode As String, ByVal sessionid As String)
        Van(partnerkey, omgevingscode, sessionid)
        SyncLock sessies
            sessies.Remove(sessionid)
        End SyncLock
    End Sub

    ''' <summary>The addresses of the services as this stand-in serves them, below basis.</summary>
    Public Shared Function GetURL(ByVal partnerkey As String, ByVal omgevingscode As String, ByVal basis As String) As DataSet
        Zoek(partnerkey, omgevingscode)
        Dim ds As New DataSet()
        Dim url As DataTable = ds.Tables.Add("URL")
        Dim diensten() As String = {"ws1.asmx", "ws1_xml.asmx", "ws1_json.asmx", "garnebex.asmx", "ws1_api.aspx"}
        For Each dienst As String In diensten
            url.Columns.Add(Path.GetFileNameWithoutExtension(dienst).ToUpperInvariant())
        Next
        url.Rows.Add(diensten.Select(Function(d) basis & d).ToArray())
        Return ds
    End Function

#End Region

#Region "Hulpfuncties"

    ''' <summary>Runs a call of a service: its result into waarde and True, or a refusal into foutmelding and False.</summary>
    Public Shared Function Voer(Of T)(ByRef waarde As T, ByRef foutmelding As String, ByVal bereken As Func(Of T)) As Boolean
        Try
            waarde = bereken()
            Return True
        Catch ex As GarnebexFout
            foutmelding = ex.Message
            Return False
        End Try
    End Function

    Public Shared Function Voer(ByRef foutmelding As String, ByVal actie As Action) As Boolean
        Return Voer(True, foutmelding, Function()
                                           actie()
                                           Return True
                                       End Function)
    End Function

    Friend Shared Function Tekst(ByVal waarde As Object) As String
        Return Convert.ToString(waarde, CultureInfo.InvariantCulture)
    End Function

    Private Shared Function Getal(ByVal waarde As Object) As Decimal
        If IsDBNull(waarde) OrElse Tekst(waarde) = "" Then Return 0
        Return Convert.ToDecimal(waarde, CultureInfo.InvariantCulture)
    End Function

    ''' <summary>Numbers compare as numbers, dates as dates, other text ordinally.</summary>
    Private Shared Function Vergelijk(ByVal waarde As Object, ByVal met As Object) As Integer
        Dim a As String = Tekst(waarde), b As String = Tekst(met)
        Dim x, y As Decimal
        If Decimal.TryParse(a, NumberStyles.Float, CultureInfo.InvariantCulture, x) AndAlso Decimal.TryParse(b, NumberStyles.Float, CultureInfo.InvariantCulture, y) Then Return x.CompareTo(y)
        Dim datum As DateTime
        If TypeOf waarde Is DateTime AndAlso DateTime.TryParse(b, CultureInfo.InvariantCulture, DateTimeStyles.None, datum) Then Return CDate(waarde).CompareTo(datum)
        Return String.CompareOrdinal(a, b)
    End Function

    Private Shared Function Voldoet(ByVal waarde As Object, ByVal operatorteken As String, ByVal met As Object) As Boolean
        Dim c As Integer = Vergelijk(waarde, met)
        Select Case operatorteken
            Case "=" : Return c = 0
            Case "<>" : Return c <> 0
            Case "<" : Return c < 0
            Case ">" : Return c > 0
            Case "<=" : Return c <= 0
            Case ">=" : Return c >= 0
        End Select
        Throw New GarnebexFout("Onbekende operator " & operatorteken & ".")
    End Function

    Private Function TabelVan(ByVal naam As String) As DataTable
        If Not data.Tables.Contains(naam) Then Throw New GarnebexFout("Tabel " & naam & " bestaat niet.")
        Return data.Tables(naam)
    End Function

    Private Shared Function Veld(ByVal tabel As DataTable, ByVal naam As String) As String
        If Not tabel.Columns.Contains(naam) Then Throw New GarnebexFout("Veld " & naam & " bestaat niet in tabel " & tabel.TableName & ".")
        Return naam
    End Function

    Private Shared Function Rij(ByVal tabel As DataTable, ByVal veldnaam As String, ByVal waarde As Object) As DataRow
        Return Rijen(tabel).FirstOrDefault(Function(r) Vergelijk(r(veldnaam), waarde) = 0)
    End Function

    Private Shared Function Rijen(ByVal tabel As DataTable) As IEnumerable(Of DataRow)
        Return tabel.Rows.Cast(Of DataRow)()
    End Function

    ''' <summary>A table of the same shape holding copies of these rows.</summary>
    Private Shared Function Kopie(ByVal tabel As DataTable, ByVal rijen As IEnumerable(Of DataRow)) As DataTable
        Dim uit As DataTable = tabel.Clone()
        For Each r As DataRow In rijen
            uit.ImportRow(r)
        Next
        Return uit
    End Function

    Private Shared Function VolgendNummer(ByVal rijen As IEnumerable(Of DataRow), ByVal veldnaam As String) As Integer
        Dim hoogste As Decimal = 0, nummer As Decimal
        For Each r As DataRow In rijen
            If Decimal.TryParse(Tekst(r(veldnaam)), NumberStyles.Float, CultureInfo.InvariantCulture, nummer) Then hoogste = Math.Max(hoogste, nummer)
        Next
        Return CInt(hoogste) + 1
    End Function

    ''' <summary>Copies the fields of bron into doel, adding the columns that doel's table lacks.</summary>
    Private Shared Sub Kopieer(ByVal bron As DataRow, ByVal doel As DataRow)
        For Each kolom As DataColumn In bron.Table.Columns
            If Not doel.Table.Columns.Contains(kolom.ColumnName) Then doel.Table.Columns.Add(kolom.ColumnName, kolom.DataType)
            Dim soort As Type = doel.Table.Columns(kolom.ColumnName).DataType
            Dim waarde As Object = bron(kolom)
            If TypeOf waarde Is Byte() AndAlso soort Is GetType(String) Then waarde = Convert.ToBase64String(CType(waarde, Byte()))
            If Tekst(waarde) = "" AndAlso soort IsNot GetType(String) Then waarde = DBNull.Value
            Try
                doel(kolom.ColumnName) = waarde
            Catch ex As ArgumentException
                Throw New GarnebexFout("Ongeldige waarde " & Tekst(waarde) & " voor veld " & kolom.ColumnName & ".")
            End Try
        Next
    End Sub

    Private Shared Sub Voeg(ByVal bron As DataRow, ByVal doel As DataTable)
        Dim nieuw As DataRow = doel.NewRow()
        Kopieer(bron, nieuw)
        doel.Rows.Add(nieuw)
    End Sub

    ''' <summary>
    ''' The rows of tabel that meet the selection row: WHEREFIELDS, WHEREOPERATORS and WHEREVALUES
    ''' (tab-separated, matched by position, empty entries mean no condition), MUTDATE_VA (MUTDATE on
    ''' or after it) and columns T.F (the row's T record must have field F equal to the value).
    ''' </summary>
    Private Function Selecteer(ByVal tabel As DataTable, ByVal selectie As DataRow) As List(Of DataRow)
        Dim kolommen As DataColumnCollection = selectie.Table.Columns
        Dim Lijst = Function(naam As String) If(kolommen.Contains(naam), Tekst(selectie(naam)), "").Split(TAB)
        Dim velden() As String = Lijst("WHEREFIELDS"), operatoren() As String = Lijst("WHEREOPERATORS"), waarden() As String = Lijst("WHEREVALUES")
        Dim voorwaarden As New List(Of Func(Of DataRow, Boolean))
        For i As Integer = 0 To velden.Length - 1
            If velden(i) = "" Then Continue For
            Dim naam As String = Veld(tabel, velden(i))
            Dim teken As String = If(i < operatoren.Length AndAlso operatoren(i) <> "", operatoren(i), "=")
            Dim waarde As String = If(i < waarden.Length, waarden(i), "")
            voorwaarden.Add(Function(r) Voldoet(r(naam), teken, waarde))
        Next
        If kolommen.Contains("MUTDATE_VA") AndAlso Tekst(selectie("MUTDATE_VA")) <> "" Then
            Dim vanaf As Object = selectie("MUTDATE_VA")
            voorwaarden.Add(Function(r) tabel.Columns.Contains("MUTDATE") AndAlso Not IsDBNull(r("MUTDATE")) AndAlso Vergelijk(r("MUTDATE"), vanaf) >= 0)
        End If
        For Each kolom As DataColumn In kolommen
            Dim delen() As String = kolom.ColumnName.Split("."c)
            If delen.Length <> 2 Then Continue For
            Dim koppeling As DataTable = TabelVan(delen(0)), naam As String = Veld(tabel, delen(0)), koppelveld As String = Veld(koppeling, delen(1))
            Dim waarde As Object = selectie(kolom)
            voorwaarden.Add(Function(r)
                                Dim gekoppeld As DataRow = Rij(koppeling, "NR", r(naam))
                                Return gekoppeld IsNot Nothing AndAlso Vergelijk(gekoppeld(koppelveld), waarde) = 0
                            End Function)
        Next
        Return Rijen(tabel).Where(Function(r) voorwaarden.All(Function(v) v(r))).ToList()
    End Function

    ''' <summary>The rows that a SELECTION table names; no match fails.</summary>
    Private Function Gekozen(ByVal mutatie As DataSet, ByVal tabelnaam As String) As List(Of DataRow)
        Dim selectie As DataRow = mutatie.Tables("SELECTION").Rows(0)
        If tabelnaam Is Nothing Then tabelnaam = Tekst(selectie("TABLE"))
        Dim rijen As List(Of DataRow) = Selecteer(TabelVan(tabelnaam), selectie)
        If rijen.Count = 0 Then Throw New GarnebexFout("Geen record gevonden in tabel " & tabelnaam & ".")
        Return rijen
    End Function

#End Region

#Region "Stamtabellen"

    Public Function GetStamtabelRecords(ByVal selectie As DataTable) As DataSet
        SyncLock data
            Dim sel As DataRow = selectie.Rows(0)
            Dim bron As DataTable = TabelVan(Tekst(sel("TABLE")))
            Dim Waarde = Function(naam As String) If(selectie.Columns.Contains(naam), Tekst(sel(naam)), "")
            Dim velden As List(Of String) = Waarde("SELECTFIELDS").Split(TAB).Where(Function(v) v <> "").Select(Function(v) Veld(bron, v)).ToList()
            If velden.Count = 0 Then velden = bron.Columns.Cast(Of DataColumn)().Select(Function(k) k.ColumnName).ToList()

            Dim rijen As IEnumerable(Of DataRow) = Selecteer(bron, sel)
            For Each sorteerveld As String In Waarde("ORDERBY").Split(TAB).Where(Function(v) v <> "").Reverse()
                Dim naam As String = Veld(bron, sorteerveld)
                rijen = rijen.OrderBy(Function(r) r(naam), Comparer(Of Object).Create(AddressOf Vergelijk))
            Next
            Dim maximum As Integer = CInt(Getal(Waarde("MAXRESULT")))
            If maximum > 0 Then rijen = rijen.Take(maximum)
            Dim gevonden As List(Of DataRow) = rijen.ToList()
            Dim paginagrootte As Integer = CInt(Getal(Waarde("PAGESIZE")))
            Dim pagina As Integer = Math.Max(1, CInt(Getal(Waarde("SELECTPAGE"))))
            If paginagrootte > 0 Then gevonden = gevonden.Skip((pagina - 1) * paginagrootte).Take(paginagrootte).ToList()

            Dim uit As New DataSet()
            Dim tabel As DataTable = uit.Tables.Add("DATA")
            For Each naam As String In velden
                tabel.Columns.Add(naam, bron.Columns(naam).DataType)
            Next
            For Each r As DataRow In gevonden
                tabel.Rows.Add(velden.Select(Function(v) r(v)).ToArray())
            Next
            Dim aantal As Integer = rijen.Count()
            Dim meta As DataTable = uit.Tables.Add("METADATA")
            meta.Columns.Add("RECORDCOUNT", GetType(String))
            meta.Columns.Add("TOTALPAGES", GetType(String))
            meta.Rows.Add(aantal, If(paginagrootte > 0, CInt(Math.Ceiling(aantal / paginagrootte)), 1))
            Return uit
        End SyncLock
    End Function

    ''' <summary>METADATA.TABLE names the table, DATA holds the fields; returns the key of the new record.</summary>
    Public Function CreateStamTabelRecord(ByVal stamtabel As DataSet) As String
        SyncLock data
            Dim doel As DataTable = TabelVan(Tekst(stamtabel.Tables("METADATA").Rows(0)("TABLE")))
            Return Voegtoe(doel, stamtabel.Tables("DATA").Rows(0), "NR")
        End SyncLock
    End Function

    ''' <summary>Adds a record keyed by its sleutelveld: its own value, else the next number of the table.</summary>
    Private Function Voegtoe(ByVal doel As DataTable, ByVal bron As DataRow, ByVal sleutelveld As String) As String
        Dim nieuw As DataRow = doel.NewRow()
        Kopieer(bron, nieuw)
        Dim sleutel As String = Tekst(nieuw(sleutelveld))
        If sleutel = "" Then sleutel = VolgendNummer(Rijen(doel), sleutelveld).ToString()
        If Rij(doel, sleutelveld, sleutel) IsNot Nothing Then Throw New GarnebexFout("Record met " & sleutelveld & " " & sleutel & " bestaat al in tabel " & doel.TableName & ".")
        nieuw(sleutelveld) = sleutel
        doel.Rows.Add(nieuw)
        Return sleutel
    End Function

    ''' <summary>Changes the rows that SELECTION names to the fields of DATA.</summary>
    Public Sub UpdateStamtabelRecord(ByVal mutatie As DataSet, Optional ByVal tabelnaam As String = Nothing)
        SyncLock data
            For Each r As DataRow In Gekozen(mutatie, tabelnaam)
                Kopieer(mutatie.Tables("DATA").Rows(0), r)
            Next
        End SyncLock
    End Sub

    ''' <summary>Removes the rows that SELECTION names.</summary>
    Public Sub DeleteStamtabelRecord(ByVal mutatie As DataSet, Optional ByVal tabelnaam As String = Nothing)
        SyncLock data
            For Each r As DataRow In Gekozen(mutatie, tabelnaam)
                r.Table.Rows.Remove(r)
            Next
        End SyncLock
    End Sub

#End Region

#Region "Journaalposten"

    ''' <summary>
    ''' Stores the BOE rows with a new key each, RG numbered per post and FACT 0 replaced by the next
    ''' invoice number of that year and journal; books BEDRBOEK on REK and minus BEDRBOEK on TEGREK
    ''' in GRBMUT, and keeps a DIGDOS attachment with the post. Returns the post as stored, attachment included.
    ''' </summary>
    Public Function CreateJournaalpost(ByVal journaalpost As DataSet, ByRef primarykeys() As String) As DataSet
        SyncLock data
            If Not journaalpost.Tables.Contains("BOE") Then Throw New GarnebexFout("Journaalpost bevat geen tabel BOE.")
            Dim boe As DataTable = data.Tables("BOE")
            Dim sleutels As New List(Of String)
            For Each bron As DataRow In journaalpost.Tables("BOE").Rows
                Dim r As DataRow = boe.NewRow()
                Kopieer(bron, r)
                r("NR") = VolgendNummer(Rijen(boe), "NR")
                r("RG") = sleutels.Count + 1
                If Getal(r("FACT")) = 0 Then
                    r("FACT") = VolgendNummer(Rijen(boe).Where(Function(b) Vergelijk(b("JR"), r("JR")) = 0 AndAlso Vergelijk(b("DAGB"), r("DAGB")) = 0), "FACT")
                End If
                boe.Rows.Add(r)
                Boek(r, "REK", 1)
                Boek(r, "TEGREK", -1)
                sleutels.Add(Tekst(r("NR")))
            Next
            Dim uit As New DataSet()
            uit.Tables.Add(Kopie(boe, sleutels.Select(Function(sleutel) Rij(boe, "NR", sleutel))))
            If journaalpost.Tables.Contains("DIGDOS") AndAlso sleutels.Count > 0 Then
                Dim bijlagen As DataTable = data.Tables("DIGDOS")
                For Each bijlage As DataRow In journaalpost.Tables("DIGDOS").Rows
                    Dim r As DataRow = bijlagen.NewRow()
                    Kopieer(bijlage, r)
                    r("BOE") = sleutels(0)
                    bijlagen.Rows.Add(r)
                Next
                uit.Tables.Add(Kopie(bijlagen, Rijen(bijlagen).Where(Function(r) Vergelijk(r("BOE"), sleutels(0)) = 0)))
            End If
            primarykeys = sleutels.ToArray()
            Return uit
        End SyncLock
    End Function

    Private Sub Boek(ByVal boeking As DataRow, ByVal rekening As String, ByVal teken As Integer)
        Dim mutaties As DataTable = data.Tables("GRBMUT")
        mutaties.Rows.Add(VolgendNummer(Rijen(mutaties), "NR"), boeking("NR"), boeking("JR"), boeking("PN"), boeking("DAGB"), boeking("RG"), boeking(rekening), teken * Getal(boeking("BEDRBOEK")), boeking("OMSCHR"))
    End Sub

    Private Function Journaalpost(ByVal primarykey As String) As DataRow
        Dim r As DataRow = Rij(data.Tables("BOE"), "NR", primarykey)
        If r Is Nothing Then Throw New GarnebexFout("Journaalpost " & primarykey & " bestaat niet.")
        Return r
    End Function

    Private Function Mutaties(ByVal primarykey As String) As List(Of DataRow)
        Return Rijen(data.Tables("GRBMUT")).Where(Function(m) Vergelijk(m("BOE"), primarykey) = 0).ToList()
    End Function

    ''' <summary>Changes the given fields of the row with that key, and BOE_OMSCHR of its GRBMUT rows.</summary>
    Public Sub UpdateJournaalpost(ByVal primarykey As String, ByVal journaalpost As DataSet)
        SyncLock data
            Dim r As DataRow = Me.Journaalpost(primarykey)
            Kopieer(journaalpost.Tables(0).Rows(0), r)
            For Each m As DataRow In Mutaties(primarykey)
                m("BOE_OMSCHR") = r("OMSCHR")
            Next
        End SyncLock
    End Sub

    ''' <summary>Removes the row with that key and its GRBMUT rows.</summary>
    Public Sub DeleteJournaalpost(ByVal primarykey As String)
        SyncLock data
            data.Tables("BOE").Rows.Remove(Journaalpost(primarykey))
            For Each m As DataRow In Mutaties(primarykey)
                data.Tables("GRBMUT").Rows.Remove(m)
            Next
        End SyncLock
    End Sub

#End Region

#Region "Administratie-informatie en verkooporders"

    ''' <summary>
    ''' PERIODESALDI sums GRBMUT.BEDR per year and ledger account for period PN (INTM IN) or periods
    ''' 1 to PN (TM); TOTAALVRIJEVOORRAAD sums the free stock of ARTVRD per article; any other TABLE
    ''' returns that table's rows. The reply table is named after TABLE.
    ''' </summary>
    Public Function GetAdmInfo(ByVal selectie As DataTable) As DataSet
        SyncLock data
            Dim sel As DataRow = selectie.Rows(0)
            Dim naam As String = Tekst(sel("TABLE"))
            Dim uit As New DataSet()
            Select Case naam
                Case "PERIODESALDI"
                    Dim saldi As DataTable = uit.Tables.Add(naam)
                    saldi.Columns.Add("JR", GetType(Integer))
                    saldi.Columns.Add("GRB", GetType(Integer))
                    saldi.Columns.Add("SALDO", GetType(Decimal))
                    Dim tm As Boolean = Tekst(sel("INTM")) = "TM"
                    Dim pn As Decimal = Getal(sel("PN"))
                    Dim groepen = From m In Rijen(data.Tables("GRBMUT"))
                                  Where Getal(m("JR")) >= Getal(sel("JRVANAF")) AndAlso Getal(m("JR")) <= Getal(sel("JRTM")) AndAlso
                                        If(tm, Getal(m("PN")) >= 1 AndAlso Getal(m("PN")) <= pn, Getal(m("PN")) = pn)
                                  Group By JR = CInt(Getal(m("JR"))), GRB = CInt(Getal(m("GRB"))) Into Groep = Group
                                  Order By JR, GRB
                    For Each g In groepen
                        saldi.Rows.Add(g.JR, g.GRB, g.Groep.Sum(Function(m) Getal(m("BEDR"))))
                    Next
                Case "TOTAALVRIJEVOORRAAD"
                    Dim voorraad As DataTable = uit.Tables.Add(naam)
                    voorraad.Columns.Add("ART", GetType(String))
                    voorraad.Columns.Add("VRIJEVOORRAAD", GetType(Decimal))
                    For Each g In From v In Rijen(data.Tables("ARTVRD")) Group By ART = Tekst(v("ART")) Into Groep = Group Order By ART
                        voorraad.Rows.Add(g.ART, g.Groep.Sum(Function(v) Getal(v("VRIJEVOORRAAD"))))
                    Next
                Case Else
                    uit.Tables.Add(TabelVan(naam).Copy())
            End Select
            Return uit
        End SyncLock
    End Function

    ''' <summary>Stores every table of the order (VRKORD, VRKORDREG) with a new ORDNR on each row, and returns it.</summary>
    Public Function CreateVerkoopOrder(ByVal verkooporder As DataSet) As Integer
        Return CInt(VoegKopToe(verkooporder, "VRKORD", "ORDNR"))
    End Function

    ''' <summary>Stores every table of the contract (VRKCTR, VRKCTRREG) with a new ONDERHCTR on each row, and returns it.</summary>
    Public Function CreateVerkoopContract(ByVal contracten As DataSet) As String
        Return VoegKopToe(contracten, "VRKCTR", "ONDERHCTR")
    End Function

    Private Function VoegKopToe(ByVal tabellen As DataSet, ByVal koptabel As String, ByVal sleutelveld As String) As String
        SyncLock data
            Dim sleutel As Integer = VolgendNummer(Rijen(TabelVan(koptabel)), sleutelveld)
            For Each bron As DataTable In tabellen.Tables
                If Not bron.Columns.Contains(sleutelveld) Then bron.Columns.Add(sleutelveld, GetType(Integer))
                For Each r As DataRow In bron.Rows
                    r(sleutelveld) = sleutel
                    Voeg(r, TabelVan(bron.TableName))
                Next
            Next
            Return sleutel.ToString()
        End SyncLock
    End Function

    ''' <summary>Adds the rows of the first table as lines to tabelnaam; each must name an existing koptabel record.</summary>
    Public Sub VoegRegelsToe(ByVal regels As DataSet, ByVal tabelnaam As String, ByVal koptabel As String, ByVal sleutelveld As String)
        SyncLock data
            Dim bron As DataTable = regels.Tables(0)
            For Each r As DataRow In bron.Rows
                Dim sleutel As Object = If(bron.Columns.Contains(sleutelveld), r(sleutelveld), "")
                If Rij(TabelVan(koptabel), sleutelveld, sleutel) Is Nothing Then Throw New GarnebexFout("Record met " & sleutelveld & " " & Tekst(sleutel) & " bestaat niet in tabel " & koptabel & ".")
            Next
            For Each r As DataRow In bron.Rows
                Voeg(r, TabelVan(tabelnaam))
            Next
        End SyncLock
    End Sub

#End Region

End Class
