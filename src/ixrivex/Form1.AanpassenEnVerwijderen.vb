Imports System.Collections.Specialized
Imports System.IO
Imports System.Net
Imports System.Xml

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "AANPASSINGEN"

#Region "JOURNAALPOSTEN"

    ''' <summary>
    ''' The session id is checked before the primary key, so only the first empty field is reported.
    ''' The chosen method decides whether SOAP, the XML service or the HTTP API is called.
    ''' </summary>
    Private Sub btnPasJournaalpostAan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPasJournaalpostAan.Click

        If String.IsNullOrEmpty(Me.txtSessionId.Text) Then

            MsgBox("SessionId is leeg.")

        ElseIf String.IsNullOrEmpty(Me.txtPrimarykey.Text) Then

            MsgBox("Primarykey is leeg.")

        Else

            ' The branch follows the text of the selected item. With nothing selected, or any
            ' other text, no case matches and the click does nothing.
            Select Case Me.combometh.SelectedItem

                Case "SOAP"

                    ' voorbeeld updatejournaalpost SOAP
                    ' we passen in dit voorbeeld alleen omschrijving aan van een specifiek journaalpost
                    Dim garnebex_ws1 As New ixrivex.GarneBex.GarneBexService
                    Dim errormsg As String = ""

                    ' de nieuw in te voeren gegevens
                    Dim journaalpost As DataSet = New DataSet
                    Dim table1 As DataTable = journaalpost.Tables.Add
                    ' The new row gets its values from the column DefaultValue, so the single row
                    ' carries only OMSCHR with the text from txtOmschr. No other columns exist in
                    ' this DataSet.
                    table1.Columns.Add("OMSCHR", GetType(String)).DefaultValue = Me.txtOmschr.Text

                    Dim row1 As DataRow = table1.NewRow
                    table1.Rows.Add(row1)

                    If Not garnebex_ws1.UpdateJournaalpost(Me.txtPartnerKey.Text, Me.txtOmgevingsCode.Text, Me.txtSessionId.Text, Me.txtPrimarykey.Text, journaalpost, errormsg) Then
                        MsgBox("Journaalpost aanpassen mislukt: " & errormsg)
                    Else
                        MsgBox("Journaalpost correct aangepast.")
                    End If

                Case "XML"

                    Dim garnebex_xml_ws1_xml As New ixrivex.ws1_xml.ws1_xml
                    Dim errormsg As String = ""

                    ' voorbeeld updatejournaalpost xml webservice

                    ' we passen in dit voorbeeld alleen omschrijving aan van een specifiek journaalpost
                    Dim dset1 As DataSet = New DataSet
                    Dim table1 As DataTable = dset1.Tables.Add
                    ' WriteXml uses the table name as the element name. For "Nieuw" this gives
                    ' <NewDataSet><BOE><OMSCHR>Nieuw</OMSCHR></BOE></NewDataSet>.
                    table1.TableName = "BOE"
                    table1.Columns.Add("OMSCHR", GetType(String)).DefaultValue = Me.txtOmschr.Text

                    Dim row1 As DataRow = table1.NewRow
                    table1.Rows.Add(row1)

                    ' de nieuw in te voeren gegevens
                    Dim sw = New StringWriter
                    ' The XML service takes the DataSet as a string, so it is serialized here. The
                    ' SOAP branch passes the DataSet object instead and leaves the table name at
                    ' its default.
                    dset1.WriteXml(sw)
                    Dim journaalpostxml_ As String = sw.ToString

                    If Not garnebex_xml_ws1_xml.UpdateJournaalpost(Me.txtPartnerKey.Text, Me.txtOmgevingsCode.Text, Me.txtSessionId.Text, Me.txtPrimarykey.Text, journaalpostxml_, errormsg) Then
                        MsgBox("Journaalpost aanpassing mislukt: " & errormsg)
                    Else
                        MsgBox("Journaalpost aangepast.")
                    End If

                Case "API"

                    ' voorbeeld updatejournaalpost API
                    ' zie test pagina documentatie: https://garnebex.imuisonline.com/seclogintestapi.aspx

                    ' Let op: we passen een specifieke journaalpost aan, die in de demo omgeving staat. (zie aanmaken journaalpost API test)
                    ' en die journaalpost mutatie(delta) hebben we opgegeven (zie journaalpostxml_)

                    Dim data As New NameValueCollection

                    ' The field names and the ACTIE value must match what the API expects. They
                    ' are sent as form fields in a POST.
                    data.Add("partnerkey", Me.txtPartnerKey.Text)  ' de partnerkey
                    data.Add("omgevingscode", Me.txtOmgevingsCode.Text)  ' de omgevingscode van de te benaderen administratie. bv:"demo1" 
                    data.Add("ACTIE", "UPDATEJOURNAALPOST") ' de actie naam van de test pagina https://garnebex.imuisonline.com/seclogintestapi.aspx 
                    data.Add("SESSIONID", Me.txtSessionId.Text) ' de sessieid die als return waarde is teruggegeven na een succesvolle login
                    data.Add("PRIMARYKEY", Me.txtPrimarykey.Text) ' de primarykey van de aan te passen journaalpost

                    ' de nieuw in te voeren gegevens
                    ' we passen in dit voorbeeld alleen omschrijving aan van een specifieke journaalpost
                    Dim dset1 As DataSet = New DataSet
                    Dim table1 As DataTable = dset1.Tables.Add
                    table1.TableName = "BOE"
                    table1.Columns.Add("OMSCHR", GetType(String)).DefaultValue = Me.txtOmschr.Text

                    Dim row1 As DataRow = table1.NewRow
                    table1.Rows.Add(row1)

                    Dim sw = New StringWriter
                    dset1.WriteXml(sw)
                    Dim journaalpostxml_ As String = sw.ToString

                    ' The serialized DataSet is sent as an ordinary form field. UploadValues
                    ' URL-encodes it, so the XML characters survive the form post.
                    data.Add("JOURNAALPOST", journaalpostxml_) ' de delta dataset

                    Try
                        Using wb As New WebClient
                            ' api call uitvoeren
                            Dim response As Byte() = wb.UploadValues(My.Settings.ixrivex_ws1_api, "post", data)

                            ' return waarde op het scherm tonen
                            Dim result_xmlstring As String = System.Text.Encoding.UTF8.GetString(response)

                            ' beschikbaar voor uitvoer
                            Dim ds_return As New DataSet
                            Try
                                ' The reader is built on a StringReader over the already decoded
                                ' text, so the DataSet reads exactly the string produced above and
                                ' does not use any encoding declared in the response.
                                Dim xml_reader As New XmlTextReader(New StringReader(result_xmlstring))
                                ' With no resolver, DTDs or external entities referenced in the
                                ' response are not fetched while the DataSet reads it.
                                xml_reader.XmlResolver = Nothing
                                ds_return.ReadXml(xml_reader)
                                ' The API reports failure through an ERROR table in its reply, not
                                ' through the HTTP status; the first row's MESSAGE is shown. An
                                ' ERROR table with no rows throws on Rows(0) and ends up in the
                                ' catch below.
                                If ds_return.Tables.Contains("ERROR") Then
                                    MsgBox("Journaalpost aanpassing mislukt: " + ds_return.Tables("ERROR").Rows(0).Item("MESSAGE"))
                                Else
                                    MsgBox("Journaalpost aangepast.")
                                End If

                            Catch ex As Exception
                                MsgBox("return waarde is geen geldige XML: " & ex.ToString)
                            End Try

                        End Using
                    Catch ex As Exception
                        MsgBox(ex.ToString)

                    End Try


            End Select

        End If


    End Sub


#End Region

#End Region


    ''' <summary>
    ''' Logging out is only attempted when a session id is present. Without a login there is nothing
    ''' to end.
    ''' </summary>
    Private Sub Form1_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' zorg dat we de sessie uitschieten (uitloggen) bij het sluiten van de test applicatie,
        If Not String.IsNullOrEmpty(Me.txtSessionId.Text) Then
            Logout(Me.txtSessionId.Text)
        End If

    End Sub

#Region "VOORDAT JE EEN AANROEP UITVOERT"
    ''' <summary>
    ''' The timer is started before the text fields are filled. partnerkey and
    ''' omgevingscode_demoadministratie must be set before Load, since ToString on Nothing throws.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Timer1.Start()  ' voor het onderhouden van de sessie
        Me.lblKeepSession.Text = ""

        ' instellen partnerkey en omgevingscode_demoadministratie
        ' meestal in je sessie (queries) object zetten
        ' en in je database tables op te vragen bij inloggen gebruiker

        ' garnebex
        Me.txtPartnerKey.Text = partnerkey.ToString

        ' meestal in je database tables, op te vragen bij inloggen gebruiker
        ' meestal in je web.config zetten
        Me.txtOmgevingsCode.Text = omgevingscode_demoadministratie.ToString
    End Sub


    ''' <summary>
    ''' Each tick refreshes the session in the same way as the manual button, so an idle session
    ''' stays valid while the form is open.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' onderhouden van sessie
        KeepSession()
    End Sub

    ''' <summary>
    ''' Refreshes the session on demand, in the same way as a timer tick.
    ''' </summary>
    Private Sub btnKeepSession_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKeepSession.Click
        KeepSession()
    End Sub

#End Region

#Region "AANMAKEN EN AANPASSEN STAMTABEL RECORD"

    ''' <summary>
    ''' Renames one debtor. The selection identifies the record by NR, and the DATA table holds the
    ''' fields to change.
    ''' </summary>
    Private Sub btnUpdateStamTabelRecord_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdateStamTabelRecord.Click

        If String.IsNullOrEmpty(Me.txtSessionId.Text) Then
            MsgBox("SessionId is leeg.")

        ElseIf String.IsNullOrEmpty(Me.txtDebNr.Text) Then

            MsgBox("NR is leeg.")

        Else

            Select Case Me.combometh.SelectedItem

                Case "SOAP"
                    ' voorbeeld updatestamtabelrecord SOAP

                    Dim garnebex_ws1 As New ixrivex.GarneBex.GarneBexService
                    Dim errormsg As String = ""

                    ' we maken een selectie op het debiteurenbestand
                    Dim dset_mutatie As DataSet = New DataSet
                    Dim table1 As DataTable = dset_mutatie.Tables.Add
                    ' The single SELECTION row reads as a where clause. For NR 1001 it is
                    ' TABLE=DEB, WHEREFIELDS=NR, WHEREOPERATORS="=", WHEREVALUES=1001.
                    table1.TableName = "SELECTION"
                    table1.Columns.Add("TABLE", GetType(String)).DefaultValue = "DEB"
                    table1.Columns.Add("WHEREFIELDS", GetType(String)).DefaultValue = "NR"
                    table1.Columns.Add("WHEREOPERATORS", GetType(String)).DefaultValue = "="
                    table1.Columns.Add("WHEREVALUES", GetType(String)).DefaultValue = Me.txtDebNr.Text

                    Dim row1 As DataRow = table1.NewRow
                    table1.Rows.Add(row1)

                    ' en zetten de nieuwe naam
                    Dim table2 As DataTable = dset_mutatie.Tables.Add
                    ' DATA is added after SELECTION, so it comes second in the DataSet and in the
                    ' serialized XML.
                    table2.TableName = "DATA"
                    table2.Columns.Add("NAAM", GetType(String)).DefaultValue = Me.txtDebNaam.Text

                    Dim rowdata1 As DataRow = table2.NewRow
                    table2.Rows.Add(rowdata1)

                    ' Only the DataSet is passed here. The record to change is identified through
                    ' its SELECTION table, with no separate key argument.
                    If Not garnebex_ws1.UpdateStamtabelRecord(Me.txtPartnerKey.Text, Me.txtOmgevingsCode.Text, Me.txtSessionId.Text, dset_mutatie, errormsg) Then
                        MsgBox("Record aanpassen mislukt: " & errormsg)
                    Else
                        MsgBox("Record correct aangepast.")
                    End If

                Case "XML"

                    If String.IsNullOrEmpty(Me.txtSessionId.Text) Then
                        MsgBox("SessionId is leeg.")
                        Exit Sub
                    End If
                    If String.IsNullOrEmpty(Me.txtDebNr.Text) Then
                        MsgBox("NR is leeg.")
                        Exit Sub
                    End If

                    ' voorbeeld updatestamtabelrecord XML
                    Dim garnebex_xml_ws1_xml As New ixrivex.ws1_xml.ws1_xml
                    Dim errormsg As String = ""

                    ' we maken een selectie op het debiteurenbestand
                    Dim dset_mutatie As DataSet = New DataSet
                    Dim table1 As DataTable = dset_mutatie.Tables.Add
                    table1.TableName = "SELECTION"
                    table1.Columns.Add("TABLE", GetType(String)).DefaultValue = "DEB"
                    table1.Columns.Add("WHEREFIELDS", GetType(String)).DefaultValue = "NR"
                    table1.Columns.Add("WHEREOPERATORS", GetType(String)).DefaultValue = "="
                    table1.Columns.Add("WHEREVALUES", GetType(String)).DefaultValue = Me.txtDebNr.Text

                    Dim row1 As DataRow = table1.NewRow
                    table1.Rows.Add(row1)

                    ' en zetten de nieuwe naam en btwnr
                    Dim table2 As DataTable = dset_mutatie.Tables.Add
                    table2.TableName = "DATA"
                    table2.Columns.Add("NAAM", GetType(String)).DefaultValue = Me.txtDebNaam.Text
                    ' Unlike the SOAP and API branches, this one also sends BTWNR as an empty
                    ' string and BTWPL as "B", alongside NAAM.
                    table2.Columns.Add("BTWNR", GetType(String)).DefaultValue = ""
                    table2.Columns.Add("BTWPL", GetType(String)).DefaultValue = "B"

                    Dim rowdata1 As DataRow = table2.NewRow
                    table2.Rows.Add(rowdata1)

                    ' de nieuw in te voeren gegevens
                    Dim sw = New StringWriter
                    ' The mutation goes to the XML service as one string holding both the
                    ' SELECTION and DATA tables.
                    dset_mutatie.WriteXml(sw)
                    Dim keysstruc_in_xml As String = sw.ToString()

                    If Not garnebex_xml_ws1_xml.UpdateStamtabelRecord(Me.txtPartnerKey.Text, Me.txtOmgevingsCode.Text, Me.txtSessionId.Text, keysstruc_in_xml, errormsg) Then
                        MsgBox("Record aanpassen mislukt: " & errormsg)
                    Else
                        MsgBox("Record correct aangepast.")
                    End If

                Case "API"

                    ' voorbeeld updatestamtabelrecord API
                    ' zie test pagina documentatie: https://garnebex.imuisonline.com/seclogintestapi.aspx

                    Dim data As New NameValueCollection

                    data.Add("partnerkey", Me.txtPartnerKey.Text)  ' de partnerkey
                    data.Add("omgevingscode", Me.txtOmgevingsCode.Text)  ' de omgevingscode van de te benaderen administratie. bv:"demo1" 
                    data.Add("ACTIE", "UPDATESTAMTABELRECORD") ' de actie naam van de test pagina https://garnebex.imuisonline.com/seclogintestapi.aspx 
                    data.Add("SESSIONID", Me.txtSessionId.Text) ' de sessieid die als return waarde is teruggegeven na een succesvolle login

                    Dim dset_mutatie As DataSet = New DataSet
                    Dim table1 As DataTable = dset_mutatie.Tables.Add
                    table1.TableName = "SELECTION"
                    table1.Columns.Add("TABLE", GetType(String)).DefaultValue = "DEB"
                    table1.Columns.Add("WHEREFIELDS", GetType(String)).DefaultValue = "NR"
                    table1.Columns.Add("WHEREOPERATORS", GetType(String)).DefaultValue = "="
                    table1.Columns.Add("WHEREVALUES", GetType(String)).DefaultValue = Me.txtDebNr.Text
                    Dim rowSelection1 As DataRow = table1.NewRow
                    table1.Rows.Add(rowSelection1)

                    ' en zetten de nieuwe naam
                    Dim table2 As DataTable = dset_mutatie.Tables.Add
                    table2.TableName = "DATA"
                    table2.Columns.Add("NAAM", GetType(String)).DefaultValue = Me.txtDebNaam.Text
                    Dim rowData1 As DataRow = table2.NewRow
                    table2.Rows.Add(rowData1)

                    Dim sw = New StringWriter
                    dset_mutatie.WriteXml(sw)
                    Dim keysstruc_in_xml As String = sw.ToString()

                    ' The API takes the mutation under the field name MUTATIE, while the journal
                    ' entry update uses JOURNAALPOST.
                    data.Add("MUTATIE", keysstruc_in_xml)  ' de mutatie dataset

                    Try
                        Using wb As New WebClient
                            ' api call uitvoeren
                            ' het adres van de API staat in de instelling ixrivex_ws1_api (App.config)
                            Dim response As Byte() = wb.UploadValues(My.Settings.ixrivex_ws1_api, "post", data)

                            ' return waarde op het scherm tonen
                            Dim result_xmlstring As String = System.Text.Encoding.UTF8.GetString(response)

                            ' indien xml valid dan lezen naar dataset
                            ' beschikbaar voor uitvoer
                            Dim ds_return As New DataSet
                            Try
                                Dim xml_reader As New XmlTextReader(New StringReader(result_xmlstring))
                                xml_reader.XmlResolver = Nothing
                                ds_return.ReadXml(xml_reader)

                                If ds_return.Tables.Contains("ERROR") Then
                                    MsgBox("Record aanpassen mislukt: " + ds_return.Tables("ERROR").Rows(0).Item("MESSAGE"))
                                Else
                                    MsgBox("Record correct aangepast.")
                                End If
                            Catch ex As Exception
                                MsgBox("return waarde is geen geldige XML: " & ex.ToString)
                            End Try

                        End Using
                    Catch ex As Exception
                        MsgBox(ex.ToString)

                    End Try

            End Select

        End If

    End Sub


#End Region

#Region "TABBLADEN"

    ''' <summary>
    ''' Click is raised after the selection has changed. Resetting SelectedIndex therefore sends the
    ''' user back to the login tab.
    ''' </summary>
    Private Sub TabControl1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabControl1.Click

        ' Without a session id, only index 0 can stay selected. Every higher tab requires a login.
        If Me.TabControl1.SelectedIndex > 0 Then ' alleen de eerste tab is niet geblokkeerd

            If String.IsNullOrEmpty(Me.txtSessionId.Text) Then
                MsgBox("U moet eerst inloggen.")
                Me.TabControl1.SelectedIndex = 0
            End If

        End If

    End Sub

#End Region

#Region "VERWIJDEREN"

#Region "DELETE JOURNAALPOST"

    ''' <summary>
    ''' Deletes by primary key. The session id and primary key are checked in that order before any
    ''' call is made.
    ''' </summary>
    Private Sub btnDeleteJournaalpost_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteJournaalpost.Click

        If String.IsNullOrEmpty(Me.txtSessionId.Text) Then

            MsgBox("SessionId is leeg.")

        ElseIf String.IsNullOrEmpty(Me.txtPrimarykey.Text) Then

            MsgBox("Primarykey is leeg.")

        Else

            ' Shared by the SOAP and XML branches. The API branch reads its error from the reply
            ' XML instead.
            Dim errormsg As String = ""

            Select Case Me.combometh.SelectedItem

                Case "SOAP"

                    ' voorbeeld deletejournaalpost SOAP

                    Dim garnebex_ws1 As New ixrivex.GarneBex.GarneBexService
                    If Not garnebex_ws1.DeleteJournaalpost(Me.txtPartnerKey.Text, Me.txtOmgevingsCode.Text, Me.txtSessionId.Text, Me.txtPrimarykey.Text, errormsg) Then
                        MsgBox("Journaalpost verwijderen mislukt: " & errormsg)
                    Else
                        MsgBox("Journaalpost verwijderen gelukt.")
                    End If

                Case "XML"


                    ' voorbeeld deletejournaalpost XML

                    Dim garnebex_xml_ws1_xml As New ixrivex.ws1_xml.ws1_xml

                    If Not garnebex_xml_ws1_xml.DeleteJournaalpost(Me.txtPartnerKey.Text, Me.txtOmgevingsCode.Text, Me.txtSessionId.Text, Me.txtPrimarykey.Text, errormsg) Then
                        MsgBox("Journaalpost verwijdering mislukt: " & errormsg)
                    Else
                        MsgBox("Journaalpost verwijderd.")
                    End If

                Case "API"

                    ' voorbeeld deletejournaalpost API
                    ' zie test pagina documentatie: https://garnebex.imuisonline.com/seclogintestapi.aspx

                    ' Let op: we verwijderen in dit voorbeeld de journaalpost met de opgegeven primarykey

                    Dim data As New NameValueCollection

                    data.Add("partnerkey", Me.txtPartnerKey.Text)  ' de partnerkey
                    data.Add("omgevingscode", Me.txtOmgevingsCode.Text)  ' de omgevingscode van de te benaderen administratie. bv:"demo1" 
                    data.Add("ACTIE", "DELETEJOURNAALPOST") ' de actie naam van de test pagina https://garnebex.imuisonline.com/seclogintestapi.aspx 
                    data.Add("SESSIONID", Me.txtSessionId.Text) ' de sessieid die als return waarde is teruggegeven na een succesvolle login
                    ' Only the key identifies the entry to delete, so no dataset is sent in this
                    ' call.
                    data.Add("PRIMARYKEY", Me.txtPrimarykey.Text) ' de primarykey van de te verwijderen journaalpost

                    Try
                        Using wb As New WebClient
                            ' api call uitvoeren
                            Dim response As Byte() = wb.UploadValues(My.Settings.ixrivex_ws1_api, "post", data)

                            ' return waarde op het scherm tonen
                            Dim result_xmlstring As String = System.Text.Encoding.UTF8.GetString(response)

                            ' indien xml valid dan lezen naar dataset
                            ' beschikbaar voor uitvoer
                            Dim ds_return As New DataSet
                            Try
                                Dim xml_reader As New XmlTextReader(New StringReader(result_xmlstring))
                                xml_reader.XmlResolver = Nothing
                                ds_return.ReadXml(xml_reader)
                                If ds_return.Tables.Contains("ERROR") Then
                                    MsgBox("Journaalpost verwijdering mislukt: " + ds_return.Tables("ERROR").Rows(0).Item("MESSAGE"))
                                Else
                                    MsgBox("Journaalpost verwijderd.")
                                End If

                            Catch ex As Exception
                                MsgBox("return waarde is geen geldige XML: " & ex.ToString)
                            End Try

                        End Using
                    Catch ex As Exception
                        MsgBox(ex.ToString)

                    End Try

            End Select

        End If

    End Sub

#End Region

#End Region


End Class
