' Drives a test form against a bookkeeping web service that can be reached three ways, chosen by
' the text of the combometh selection: a SOAP proxy, an XML-string proxy, or form posts to an API
' URL taken from the settings. Login stores the returned session id in txtSessionId. Every later
' call reads the partner key, the environment code and that session id straight from the text
' boxes, so those fields hold the shared session state. Journal entries are built as a DataSet
' with a BOE table and an optional DIGDOS attachment. They are either handed to the SOAP proxy as
' a DataSet or serialised to XML and sent through BoekJournaalpostXmlApi. API replies are XML
' parsed into a DataSet, where an ERROR table marks failure.
Imports System.Net
Imports System.Xml
Imports System.IO

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Checks the two required fields and ends any session still shown in txtSessionId. It then
    ''' logs in through the selected method and, on success, stores the new session id and calls
    ''' KeepSession straight away.
    ''' </summary>
    Private Sub btnLogin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLogin.Click


        '################################################
        'Testscript
        '
        '################################################

        'controles op basis waarvan niet verder kan 
        '---Geen partnercode ingevuld
        If String.IsNullOrEmpty(txtPartnerKey.Text) Then
            ' Both fields are sent with every service call, so an empty one stops here before any
            ' existing session is touched.
            MsgBox("PartnerKey moet ingevuld zijn")
            Exit Sub
        End If

        '---Geen omgevingscode ingevuld
        If String.IsNullOrEmpty(txtOmgevingsCode.Text) Then
            MsgBox("Omgevingscode moet ingevuld zijn")
            Exit Sub
        End If

        'Bij nodig nogmaals inloggen, eerst uitloggen van vorige sessie.
        If String.IsNullOrEmpty(Me.txtSessionId.Text) = False Then
            ' The Boolean result of Logout is not checked, and the session field is cleared on the
            ' next line in any case, so a failed logout still lets the new login go ahead.
            Logout(Me.txtSessionId.Text)
        End If

        Me.txtSessionId.Text = ""
        ' txtPrimarykey is filled by BoekJournaalpostXmlApi after a booking; emptying it here
        ' keeps no key from the old session on screen.
        Me.txtPrimarykey.Text = ""


        ' The method is picked by comparing the selected item with fixed strings. With no
        ' selection no branch runs and no login is attempted.
        Select Case combometh.SelectedItem
            Case "SOAP"
                Dim prov As New GarneBex.GarneBexService 'Web services 
                Dim sessionid As String = ""
                Dim errorstring As String = ""
                ' The code reads sessionid and errorstring after the call, so the proxy hands them
                ' back through these arguments; a False return means errorstring holds the reason.
                If prov.Login(txtPartnerKey.Text, txtOmgevingsCode.Text, sessionid, errorstring) = False Then
                    MsgBox("Login mislukt: " & errorstring)
                    Exit Sub
                Else
                    Me.txtSessionId.Text = sessionid
                    KeepSession()
                End If
            Case "XML"
                ' Same flow as the SOAP case, through the XML proxy class.
                Dim prov As New ws1_xml.ws1_xml 'Web services 
                Dim sessionid As String = ""
                Dim errorstring As String = ""
                If prov.Login(txtPartnerKey.Text, txtOmgevingsCode.Text, sessionid, errorstring) = False Then
                    MsgBox("Login mislukt: " & errorstring)
                    Exit Sub
                Else
                    Me.txtSessionId.Text = sessionid
                    KeepSession()
                End If
            Case "API"
                ' The API is a plain form POST of name/value pairs. ACTIE names the operation:
                ' LOGIN here, and KEEPSESSION, LOGOUT and CREATEJOURNAALPOST elsewhere in this
                ' file.
                Dim data As New System.Collections.Specialized.NameValueCollection

                'login informatie op basis van partnercode
                data.Add("partnerkey", txtPartnerKey.Text)

                'de gebruikte omgeving
                data.Add("omgevingscode", txtOmgevingsCode.Text)

                'de actie
                data.Add("ACTIE", "LOGIN")


                Try
                    ' UploadValues posts the collection to the URL in the settings and returns the
                    ' raw response bytes, which are decoded below as UTF-8. Leaving the Using
                    ' block through Exit Sub still disposes the client.
                    Using client As New WebClient()
                        'data ophalen
                        Dim resp As Byte() = client.UploadValues(My.Settings.ixrivex_ws1_api, "post", data)

                        'array bytes omzetten naar string
                        Dim responsebody As String = System.Text.Encoding.UTF8.GetString(resp)

                        'return waarde verwerken als XML
                        Dim result As New DataSet
                        ' This inner Try catches more than bad XML. A reply with neither an ERROR
                        ' nor a SESSION table also throws here, as does an empty SESSION table,
                        ' and both are reported with the same invalid-XML message.
                        Try

                            ' With XmlResolver set to Nothing, the reader does not resolve
                            ' external resources referenced from the reply.
                            result.ReadXml(New XmlTextReader(New StringReader(responsebody)) With {.XmlResolver = Nothing})

                            ' An ERROR table in the parsed reply marks a failed call; only the
                            ' first row's MESSAGE is shown.
                            If result.Tables.Contains("ERROR") Then
                                MsgBox("Login mislukt: " + result.Tables("ERROR").Rows(0)("MESSAGE"))
                                Exit Sub
                            Else
                                ' A success reply must hold a SESSION table whose first row
                                ' carries SESSIONID; the value is converted to String on
                                ' assignment.
                                Me.txtSessionId.Text = result.Tables("SESSION").Rows(0)("SESSIONID")
                                KeepSession()
                            End If

                        Catch ex As Exception
                            MsgBox("return waarde is geen geldige XML: " + ex.ToString())
                            Exit Sub
                        End Try


                    End Using
                Catch ex As Exception
                    ' Errors from the HTTP post itself, such as an unreachable URL or an error
                    ' status, end up here and are shown in full.
                    MsgBox(ex.ToString)

                End Try

        End Select

    End Sub

    ''' <summary>
    ''' Keeps the session alive for the id in txtSessionId through the selected method. It does
    ''' nothing unless the session id, partner key and environment code are all filled in. On
    ''' success it writes the current time to lblKeepSession.
    ''' </summary>
    Public Function KeepSession() As Boolean

        If String.IsNullOrEmpty(Me.txtSessionId.Text) = False And String.IsNullOrEmpty(Me.txtPartnerKey.Text) = False And String.IsNullOrEmpty(Me.txtOmgevingsCode.Text) = False Then

            Select Case combometh.SelectedItem
                Case "SOAP"
                    Dim ws1 As New GarneBex.GarneBexService
                    ' Copied into a local so it can be passed as the proxy's session argument; the
                    ' text box is not updated from it.
                    Dim sessionid As String = Me.txtSessionId.Text
                    Dim errorstring As String = ""
                    If ws1.KeepSession(txtPartnerKey.Text, txtOmgevingsCode.Text, sessionid, errorstring) = False Then
                        MsgBox("KeepSession mislukt: " & errorstring)
                        Exit Function
                    Else
                        Me.lblKeepSession.Text = "Laatste keepsession uitgevoerd: " & Now.ToString
                    End If
                Case "XML"
                    Dim ws1 As New ws1_xml.ws1_xml
                    Dim sessionid As String = Me.txtSessionId.Text
                    Dim errorstring As String = ""
                    If ws1.KeepSession(txtPartnerKey.Text, txtOmgevingsCode.Text, sessionid, errorstring) = False Then
                        MsgBox("KeepSession mislukt: " & errorstring)
                        Exit Function
                    Else
                        Me.lblKeepSession.Text = "Laatste keepsession uitgevoerd: " & Now.ToString
                    End If
                ' Same POST pattern as the API login, with the SESSIONID field added.
                Case "API"

                    Dim data As New System.Collections.Specialized.NameValueCollection

                    data.Add("partnerkey", Me.txtPartnerKey.Text)

                    data.Add("omgevingscode", Me.txtOmgevingsCode.Text)

                    '----De te voeren actie
                    data.Add("ACTIE", "KEEPSESSION")

                    '----Sessieid
                    data.Add("SESSIONID", Me.txtSessionId.Text)

                    Try
                        Using client As New WebClient()
                            Dim resp As Byte() = client.UploadValues(My.Settings.ixrivex_ws1_api, "post", data)

                            'array bytes omzetten naar string
                            Dim responsebody As String = System.Text.Encoding.UTF8.GetString(resp)

                            '----return waarde verwerken als XML
                            Dim result As New DataSet
                            ' Any failure while reading the reply is reported as invalid XML,
                            ' including an ERROR table with no rows.
                            Try

                                result.ReadXml(New XmlTextReader(New StringReader(responsebody)) With {.XmlResolver = Nothing})

                                If result.Tables.Contains("ERROR") Then
                                    MsgBox("Keepsession mislukt: " + result.Tables("ERROR").Rows(0)("MESSAGE"))
                                    Exit Function
                                Else
                                    ' A reply without an ERROR table counts as success; nothing
                                    ' else in it is inspected.
                                    Me.lblKeepSession.Text = "Laatste keepsession uitgevoerd: " & Now.ToString
                                End If

                            Catch ex As Exception
                                MsgBox("return waarde is geen geldige XML: " + ex.ToString())
                                Exit Function
                            End Try


                        End Using
                    Catch ex As Exception
                        MsgBox(ex.ToString)

                    End Try

            End Select

        End If
    End Function

    ''' <summary>
    ''' Ends the session through the selected method. On success it clears txtSessionId and
    ''' lblKeepSession and returns True. Failures show a message and return False, the default for a
    ''' Boolean function when nothing is assigned. With no method selected, no branch runs and False
    ''' is returned.
    ''' </summary>
    Public Function Logout(ByVal sessionid As String) As Boolean

        Select Case combometh.SelectedItem
            Case "SOAP"
                Dim ws1 As New GarneBex.GarneBexService
                Dim errorstring As String = ""
                ' The SOAP and XML proxies receive the sessionid parameter, not the text box.
                If ws1.Logout(txtPartnerKey.Text, txtOmgevingsCode.Text, sessionid, errorstring) = False Then
                    MsgBox("Logout mislukt: " & errorstring)
                    Logout = False
                    Exit Function
                Else
                    Me.txtSessionId.Text = ""
                    Me.lblKeepSession.Text = ""
                    Logout = True
                End If
            Case "XML"
                Dim ws1 As New ws1_xml.ws1_xml
                Dim errorstring As String = ""
                If ws1.Logout(txtPartnerKey.Text, txtOmgevingsCode.Text, sessionid, errorstring) = False Then
                    MsgBox("Logout mislukt: " & errorstring)
                    Logout = False
                    Exit Function
                Else
                    Me.txtSessionId.Text = ""
                    Me.lblKeepSession.Text = ""
                    Logout = True
                End If
            ' The API case posts SESSIONID from txtSessionId rather than from the parameter; both
            ' callers in this file pass that same text, so the two agree.
            Case "API"

                Dim data As New System.Collections.Specialized.NameValueCollection

                data.Add("partnerkey", Me.txtPartnerKey.Text)

                data.Add("omgevingscode", Me.txtOmgevingsCode.Text)

                '----De te voeren actie
                data.Add("ACTIE", "LOGOUT")

                '----Sessieid
                data.Add("SESSIONID", Me.txtSessionId.Text)

                Try
                    Using client As New WebClient()
                        Dim resp As Byte() = client.UploadValues(My.Settings.ixrivex_ws1_api, "post", data)

                        'array bytes omzetten naar string
                        Dim responsebody As String = System.Text.Encoding.UTF8.GetString(resp)

                        '----return waarde verwerken als XML
                        Dim result As New DataSet
                        Try

                            result.ReadXml(New XmlTextReader(New StringReader(responsebody)) With {.XmlResolver = Nothing})

                            If result.Tables.Contains("ERROR") Then
                                MsgBox("Logout mislukt: " + result.Tables("ERROR").Rows(0)("MESSAGE"))
                                Exit Function
                            Else
                                Me.txtSessionId.Text = ""
                                Me.lblKeepSession.Text = ""
                                Logout = True
                                ' Exit Function right after the assignment returns True at once.
                                Exit Function
                            End If

                        Catch ex As Exception
                            MsgBox("return waarde is geen geldige XML: " + ex.ToString())
                            Exit Function
                        End Try


                    End Using
                Catch ex As Exception
                    MsgBox(ex.ToString)

                End Try

        End Select

    End Function


    Private Sub btnLogout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLogout.Click

        ' The grid columns are cleared first, so the grid is reset even when no session exists and
        ' the logout is refused.
        DataGridView1.Columns.Clear()

        '---Geen sessieid voorhanden
        If String.IsNullOrEmpty(Me.txtSessionId.Text) Then
            MsgBox("SessionId is leeg.")
            Exit Sub
        Else
            Logout(Me.txtSessionId.Text)
        End If

    End Sub

    ''' <summary>
    ''' Handles two buttons with one body, and sender is not examined, so both build the same
    ''' single-row entry. SOAP posts it 101 times and reports the time taken; XML and API pass it to
    ''' BoekJournaalpostXmlApi.
    ''' </summary>
    Private Sub btnMaakJournaalpost_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMaakJournaalpost.Click, btnJournaalpostJSON.Click

        '---Geen sessieid voorhanden
        If String.IsNullOrEmpty(Me.txtSessionId.Text) Then
            MsgBox("SessionId is leeg.")
            Exit Sub
        End If

        'basisrubriek creeren
        Dim journaalpost As New DataSet
        ' Tables.Add without a name creates an unnamed table. The BOE name given next is the name
        ' BoekJournaalpostXmlApi looks up after reparsing.
        Dim journaalposttable As DataTable = journaalpost.Tables.Add
        journaalposttable.TableName = "BOE" 'BOE: basis boeking
        ' Each column gets a DefaultValue, and NewRow copies these defaults into a new row. JR and
        ' PN follow the clock, so a run in month 5 of year Y gives JR = Y and PN = 5.
        journaalposttable.Columns.Add("JR", GetType(Integer)).DefaultValue = Now.Year '[jaar]
        journaalposttable.Columns.Add("PN", GetType(Integer)).DefaultValue = Now.Month '[periode]
        journaalposttable.Columns.Add("DAGB", GetType(Integer)).DefaultValue = 20 '[Dag]
        journaalposttable.Columns.Add("REK", GetType(Integer)).DefaultValue = 20000 '[rekening]
        journaalposttable.Columns.Add("FACT", GetType(Integer)).DefaultValue = 0 '[factuurnummer]
        journaalposttable.Columns.Add("TEGREK", GetType(Integer)).DefaultValue = 4200 '[tegenrekening]
        journaalposttable.Columns.Add("BTW", GetType(Integer)).DefaultValue = 4 'over te boeken btwbedrag
        journaalposttable.Columns.Add("BEDRBOEK", GetType(Double)).DefaultValue = 1000.0 '[bedrag boeking]
        journaalposttable.Columns.Add("BEDRBTW", GetType(Double)).DefaultValue = 21 'het te boeken bedraf
        ' DAT is built as text, not as a Date; for year Y it becomes the string "01-02-Y".
        journaalposttable.Columns.Add("DAT", GetType(String)).DefaultValue = "01-02-" & Now.Year.ToString '[datum boeking]
        journaalposttable.Columns.Add("OPM", GetType(String)).DefaultValue = "Opmerking"
        journaalposttable.Columns.Add("OMSCHR", GetType(String)).DefaultValue = "Omschrijving"

        'Boekstuk
        journaalposttable.Columns.Add("BOEKSTUK", GetType(String)).DefaultValue = "1000"


        journaalposttable.Columns.Add("KPL", GetType(Integer)).DefaultValue = 0 'kostenplaats verplicht in te vullen kolom
        journaalposttable.Columns.Add("KDR", GetType(Integer)).DefaultValue = 0 'kostendrager verplicht in te vullen kolom

        '#########################################

        'lege regel toevoegen
        Dim journaalpostrow As DataRow
        ' The row is added without setting any field, so every value comes from the column
        ' defaults.
        journaalpostrow = journaalposttable.NewRow()
        journaalposttable.Rows.Add(journaalpostrow)


        Select Case combometh.SelectedItem
            Case "SOAP"
                Dim ws1 As New GarneBex.GarneBexService
                Dim errorstring As String = ""
                ' With the attachment box checked, a second table, DIGDOS, with one byte-array
                ' FILE column carries the PDF inside the same DataSet.
                If chkdigdos.Checked = True Then

                    Dim digdostable As DataTable = journaalpost.Tables.Add
                    digdostable.TableName = "DIGDOS"
                    digdostable.Columns.Add("FILE", GetType(Byte()))

                    Dim digdosrow As DataRow
                    digdosrow = digdostable.NewRow()
                    'bestand
                    Dim currdir As String = Environment.CurrentDirectory
                    ' Walk two directory levels up from the current directory to find
                    ' voorbeeldbijlage.pdf. For example, a path like C:\app\bin\Debug becomes
                    ' C:\app. This requires at least two directory separators in the current
                    ' path, otherwise Substring gets -1 and throws.
                    Try
                        ChDir(System.Environment.CurrentDirectory.Substring(0, System.Environment.CurrentDirectory.LastIndexOf(System.IO.Path.DirectorySeparatorChar)))
                        ChDir(System.Environment.CurrentDirectory.Substring(0, System.Environment.CurrentDirectory.LastIndexOf(System.IO.Path.DirectorySeparatorChar)))
                        ' The file path is built from the directory reached after the climb, so
                        ' the PDF must sit two levels above the start directory.
                        digdosrow("FILE") = File.ReadAllBytes(System.IO.Path.Combine(Environment.CurrentDirectory, "voorbeeldbijlage.pdf"))
                    Finally
                        ' Finally restores the original working directory even when reading the
                        ' file throws, so later relative paths are unaffected.
                        ChDir(currdir)
                    End Try

                    digdostable.Rows.Add(digdosrow)
                End If

                Dim primarykeys() As String = Nothing 'in te vullen parameter, primary keys van aangemaakte records, allemaal

                Dim datstart As Date = Now

                Dim teller As Integer = 0
                ' The same DataSet is posted 101 times, for teller 0 through 100. The first
                ' failure shows errorstring and leaves the handler, skipping the timing message.
                For teller = 0 To 100

                    If ws1.CreateJournaalpost(txtPartnerKey.Text, txtOmgevingsCode.Text, txtSessionId.Text, journaalpost, primarykeys, errorstring) = False Then
                        MsgBox(errorstring)
                        Exit Sub
                    End If

                Next

                Dim datstop As Date = Now

                ' Shows the time between start and stop in seconds, as computed by DateDiff.
                MsgBox(DateDiff(DateInterval.Second, datstart, datstop))
            Case "XML", "API"
                ' Only the SOAP branch adds the DIGDOS table; BoekJournaalpostXmlApi handles the
                ' attachment itself.
                BoekJournaalpostXmlApi(journaalpost)

        End Select

    End Sub

    ''' <summary>
    ''' Books the two-row entry from TweeJournaalposten through the SOAP proxy, whatever method
    ''' combometh shows. The edit controls are disabled first, and this handler does not enable them
    ''' again.
    ''' </summary>
    Private Sub btnMeerdereJournaalposten_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMeerdereJournaalposten.Click

        '---Geen sessieid voorhanden
        If String.IsNullOrEmpty(Me.txtSessionId.Text) Then
            MsgBox("SessionId is leeg.")
            Exit Sub
        End If

        Me.txtPrimarykey.Text = ""
        Me.txtOmschr.Enabled = False
        Me.btnPasJournaalpostAan.Enabled = False
        Me.btnDeleteJournaalpost.Enabled = False

        Dim ws1 As New GarneBex.GarneBexService
        Dim errorstring As String = ""

        ' OMSCHR takes its default from txtOmschr's text at this moment.
        Dim journaalpost As DataSet = TweeJournaalposten()

        Dim primarykeys() As String
        '#################################################################################################################

        If chkdigdos.Checked = True Then
            ' Same DIGDOS attachment table as in btnMaakJournaalpost_Click, with the same
            ' two-level directory climb.
            Dim digdostable As DataTable = journaalpost.Tables.Add
            digdostable.TableName = "DIGDOS"
            digdostable.Columns.Add("FILE", GetType(Byte()))

            Dim digdosrow As DataRow
            digdosrow = digdostable.NewRow()

            'bestand
            Dim currdir As String = Environment.CurrentDirectory
            Try
                ChDir(System.Environment.CurrentDirectory.Substring(0, System.Environment.CurrentDirectory.LastIndexOf(System.IO.Path.DirectorySeparatorChar)))
                ChDir(System.Environment.CurrentDirectory.Substring(0, System.Environment.CurrentDirectory.LastIndexOf(System.IO.Path.DirectorySeparatorChar)))
                digdosrow("FILE") = File.ReadAllBytes(System.IO.Path.Combine(Environment.CurrentDirectory, "voorbeeldbijlage.pdf"))
            Finally
                ChDir(currdir)
            End Try

            digdostable.Rows.Add(digdosrow)
        End If

        If ws1.CreateJournaalpost(txtPartnerKey.Text, txtOmgevingsCode.Text, txtSessionId.Text, journaalpost, primarykeys, errorstring) = False Then
            MsgBox("Journaalposten boeken mislukt: " & errorstring)
            Exit Sub
        Else
            ' The count is the length of the primarykeys array filled in by the proxy.
            MsgBox("Journaalposten geboekt: " & primarykeys.Length.ToString & " regels.")
        End If

    End Sub

    ''' <summary>
    ''' Books the entry through the XML service or the API, as combometh says, and shows the key and
    ''' FACT of what was stored.
    ''' </summary>
    Private Sub BoekJournaalpostXmlApi(ByVal journaalpost As DataSet)

        ' With SOAP or no method selected, neither branch runs and the call does nothing.
        Select Case combometh.SelectedItem
            Case "XML"

                Dim ws1 As New ws1_xml.ws1_xml
                Dim errorstring As String = ""
                Dim primarykeys() As String = Nothing 'deze lijst wordt door de webservice gebruikt en zal bij de return de primary keys van de nieuw toegevoegde boekingen bevatten
                Dim journaalpostxmlstring As New StringWriter 'hiermee wordt de dataset journaalpost omgezet in een string
                ' WriteXml serialises the whole DataSet, BOE and any other tables, into one XML
                ' string that is sent in place of the DataSet.
                journaalpost.WriteXml(journaalpostxmlstring)
                Dim journaalpostxml As String = journaalpostxmlstring.ToString

                If ws1.CreateJournaalpost(txtPartnerKey.Text, txtOmgevingsCode.Text, txtSessionId.Text, journaalpostxml, primarykeys, errorstring) = False Then
                    MsgBox("Journaalpost mislukt: " & errorstring)
                    Exit Sub
                Else
                    MsgBox("Journaalpost geboekt: " & primarykeys.Length.ToString & " regel.")
                    ' Only the first key is kept, and this line needs at least one key in the
                    ' array.
                    Me.txtPrimarykey.Text = primarykeys(0).ToString

                    'XML terug lezen in een dataset voor verwerking van waarden
                    '--------------------------------------------------------
                    journaalpost = New DataSet
                    ' The XML string is parsed back into a fresh DataSet so single column values
                    ' can be read from it.
                    journaalpost.ReadXml(New XmlTextReader(New StringReader(journaalpostxml)) With {.XmlResolver = Nothing})


                    Dim BOE As DataTable = journaalpost.Tables("BOE")

                    ' FACT is read from the first BOE row of that parsed string and converted to
                    ' text on assignment.
                    Me.txtFactNr.Text = BOE.Rows(0)("FACT")


                    'knoppen  activeren
                    Me.txtOmschr.Enabled = True
                    ' Editing and deleting are enabled together with the key now shown in
                    ' txtPrimarykey.
                    Me.btnPasJournaalpostAan.Enabled = True
                    Me.btnDeleteJournaalpost.Enabled = True

                    'eventuele warning uitlezen
                    If BOE.Columns.Contains("BOE_WARNING") Then
                        ' BOE_WARNING is an optional column; when present, the first row's value
                        ' is shown.
                        MsgBox("Warning uit administratie: " + BOE.Rows(0)("BOE_WARNING"))
                    End If


                End If


            Case "API"

                ' Same POST shape as the session calls. The entry travels as an XML string in
                ' JOURNAALPOST and, when chosen, the PDF travels as Base64 text in FILE.
                Dim data As New System.Collections.Specialized.NameValueCollection

                data.Add("partnerkey", Me.txtPartnerKey.Text)

                data.Add("omgevingscode", Me.txtOmgevingsCode.Text)

                '----De te voeren actie
                data.Add("ACTIE", "CREATEJOURNAALPOST")

                '----Sessieid
                data.Add("SESSIONID", Me.txtSessionId.Text)

                ' Starts as Nothing and is rebuilt from the reply's PRIMARYKEYS table below.
                Dim primarykeys() As String = Nothing 'deze lijst wordt door de webservice gebruikt en zal bij de return de primary keys van de nieuw toegevoegde boekingen bevatten
                Dim journaalpostxmlstring As New StringWriter 'hiermee wordt de dataset journaalpost omgezet in een string
                journaalpost.WriteXml(journaalpostxmlstring)
                Dim journaalpostxml As String = journaalpostxmlstring.ToString

                'toevoegen journaalpost

                data.Add("JOURNAALPOST", journaalpostxml)

                'bijlage mee opsturen?
                If chkdigdos.Checked = True Then
                    'bestand
                    Dim currdir As String = Environment.CurrentDirectory
                    ' Same two-level climb as for the SOAP attachment, and it has the same
                    ' requirement of at least two directory separators in the current directory.
                    Try
                        ' Here the attachment goes as a Base64 form field, not as a DataSet table
                        ' as on the SOAP path.
                        ChDir(System.Environment.CurrentDirectory.Substring(0, System.Environment.CurrentDirectory.LastIndexOf(System.IO.Path.DirectorySeparatorChar)))
                        ChDir(System.Environment.CurrentDirectory.Substring(0, System.Environment.CurrentDirectory.LastIndexOf(System.IO.Path.DirectorySeparatorChar)))

                        'toevoegen bijlage
                        data.Add("FILE", System.Convert.ToBase64String(File.ReadAllBytes(System.IO.Path.Combine(Environment.CurrentDirectory, "voorbeeldbijlage.pdf"))))
                    Finally
                        ChDir(currdir)
                    End Try
                End If


                Try
                    Using client As New WebClient()
                        Dim resp As Byte() = client.UploadValues(My.Settings.ixrivex_ws1_api, "post", data)

                        'array bytes omzetten naar string
                        Dim responsebody As String = System.Text.Encoding.UTF8.GetString(resp)

                        '----return waarde verwerken als XML
                        Dim result As New DataSet
                        Try

                            result.ReadXml(New XmlTextReader(New StringReader(responsebody)) With {.XmlResolver = Nothing})

                            If result.Tables.Contains("ERROR") Then
                                MsgBox("Journaalpost mislukt: " + result.Tables("ERROR").Rows(0)("MESSAGE"))
                                Exit Sub
                            Else

                                ' ReDim to -1 makes an empty array. For each row, ReDim Preserve
                                ' to the current length n raises the upper bound to n, giving
                                ' length n+1, and the new last slot gets the key. Two rows take
                                ' the length from 0 to 1 to 2.
                                ReDim primarykeys(-1)
                                ' Without a PRIMARYKEYS table, Tables(...) returns Nothing and
                                ' this loop throws into the inner Catch.
                                For Each row As DataRow In result.Tables("PRIMARYKEYS").Rows
                                    ReDim Preserve primarykeys(primarykeys.Length)
                                    primarykeys(primarykeys.Length - 1) = row("PRIMARYKEY")
                                Next

                                MsgBox("Journaalpost geboekt: " & primarykeys.Length.ToString & " regel.")
                                ' With zero PRIMARYKEYS rows the array stays empty and this index
                                ' throws, which also lands in the inner Catch.
                                Me.txtPrimarykey.Text = primarykeys(0).ToString

                                'XML terug lezen in een dataset voor verwerking van waarden
                                '--------------------------------------------------------
                                journaalpost = New DataSet
                                journaalpost.ReadXml(New XmlTextReader(New StringReader(journaalpostxml)))


                                ' Unlike the XML branch, FACT and any warning come from the BOE
                                ' table in the server's reply, not from the XML that was sent.
                                Dim BOE As DataTable = result.Tables("BOE")

                                Me.txtFactNr.Text = BOE.Rows(0)("FACT")


                                'knoppen  activeren
                                Me.txtOmschr.Enabled = True
                                Me.btnPasJournaalpostAan.Enabled = True
                                Me.btnDeleteJournaalpost.Enabled = True

                                'eventuele warning uitlezen
                                If BOE.Columns.Contains("BOE_WARNING") Then
                                    MsgBox("Warning uit administratie: " + BOE.Rows(0)("BOE_WARNING"))
                                End If

                            End If

                        Catch ex As Exception
                            ' Reached for parse errors and for any missing table or row in the
                            ' reply.
                            MsgBox("return waarde is geen geldige XML: " + ex.ToString())
                            Exit Sub
                        End Try


                    End Using
                Catch ex As Exception
                    MsgBox(ex.ToString)

                End Try

        End Select

    End Sub

    ''' <summary>
    ''' The two-row entry (uitsplitsing) that both "2 journaalposten" buttons book.
    ''' </summary>
    Private Function TweeJournaalposten() As DataSet

        ' Same BOE layout as the single entry, minus KPL and KDR and plus FORCE_DATBOEKSTUK,
        ' filled with two rows.
        Dim journaalpost As New DataSet

        'basisrubriek creeren
        Dim journaalposttable As DataTable = journaalpost.Tables.Add
        journaalposttable.TableName = "BOE" 'BOE: basis boeking
        journaalposttable.Columns.Add("JR", GetType(Integer)).DefaultValue = Now.Year '[jaar]
        journaalposttable.Columns.Add("PN", GetType(Integer)).DefaultValue = Now.Month '[periode]
        journaalposttable.Columns.Add("DAGB", GetType(Integer)).DefaultValue = 70 '[Dag]
        journaalposttable.Columns.Add("REK", GetType(Integer)).DefaultValue = 102611 '[rekening]
        journaalposttable.Columns.Add("FACT", GetType(Integer)).DefaultValue = 44556677 'factuurgegevens
        journaalposttable.Columns.Add("TEGREK", GetType(Integer)).DefaultValue = 28990 '[tegenrekening]
        journaalposttable.Columns.Add("BTW", GetType(Integer)).DefaultValue = 0 '[btwcode]
        journaalposttable.Columns.Add("BEDRBOEK", GetType(Double)).DefaultValue = 10.4901 '[bedrag boeking]
        journaalposttable.Columns.Add("BEDRBTW", GetType(Double)).DefaultValue = 0 'het te boeken bedraf
        journaalposttable.Columns.Add("DAT", GetType(String)).DefaultValue = "28-11-2011" '[datum boeking]
        journaalposttable.Columns.Add("OPM", GetType(String)).DefaultValue = "Opmerking"
        ' The default is read from txtOmschr when this function runs, so both rows get the text
        ' shown at that moment.
        journaalposttable.Columns.Add("OMSCHR", GetType(String)).DefaultValue = Me.txtOmschr.Text
        journaalposttable.Columns.Add("BOEKSTUK", GetType(String)).DefaultValue = "1000" 'Nextnummer
        journaalposttable.Columns.Add("FORCE_DATBOEKSTUK", GetType(String)).DefaultValue = "J" 'Voor velden 1 tem 4

        'lege regel toevoegen
        Dim journaalpostrow As DataRow
        journaalpostrow = journaalposttable.NewRow()
        ' First row: all column defaults.
        journaalposttable.Rows.Add(journaalpostrow)

        ' Only the fields set here differ from the defaults. JR, PN, DAGB, OPM, OMSCHR, BOEKSTUK
        ' and FORCE_DATBOEKSTUK are shared with the first row, and TEGREK is set to its default
        ' value anyway.
        journaalpostrow = journaalposttable.NewRow()
        journaalpostrow("BEDRBOEK") = -8.6 'btw
        journaalpostrow("REK") = 83090
        journaalpostrow("TEGREK") = 28990
        journaalpostrow("BEDRBTW") = -1.81 'het te boeken bedraf
        journaalpostrow("BTW") = 12
        journaalpostrow("DAT") = "29-11-2011" 'de as datum, tabel datum
        journaalpostrow("FACT") = 0
        journaalposttable.Rows.Add(journaalpostrow)

        Return journaalpost

    End Function

    Private Sub btnMeerdereJournaalpostenAPI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMeerdereJournaalpostenAPI.Click

        '---Geen sessieid voorhanden
        If String.IsNullOrEmpty(Me.txtSessionId.Text) Then
            MsgBox("SessionId is leeg.")
            Exit Sub
        End If

        ' BoekJournaalpostXmlApi acts only for XML or API, so with SOAP selected this button does
        ' nothing after the session check.
        BoekJournaalpostXmlApi(TweeJournaalposten())

    End Sub


End Class
