' Queries master tables from a remote service for the article tab and shows the results in
' DataGridViewArt, LabelArt, Label29 and PictureBox1. Each query is described by a one-row
' criteria table whose column DefaultValues carry the table name, TAB-separated field lists, where
' conditions, ordering and paging, and that table is either passed as a DataSet or serialized to
' XML. Button11_Click and Button12_Click build and send these criteria themselves over the
' transport chosen in combometh (SOAP, XML or a form POST). The other query buttons, except
' btn_TotvrijeVoorraad, go through HaalArtikelData, most of them via ToonArtikelData. Results come
' back as a DATA table with the rows and a METADATA table whose first row is read for RECORDCOUNT
' and TOTALPAGES, while CheckBox1 and DateTimePicker1 decide whether a MUTDATE_VA criterion is
' added.
Imports System.Data.OleDb
Imports System.IO
Imports System.Net
Imports System.Xml
Imports System.Xml.Serialization

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Loads ARTAFB rows with ART &gt; 0 over the transport picked in combometh, binds them to the
    ''' grid and then shows the first returned image; when combometh holds none of the three texts,
    ''' ds stays empty and only the cleared grid and hidden picture remain.
    ''' </summary>
    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click

        ' Clearing the columns and hiding the picture first means no columns or image from an
        ' earlier click stay visible if this call fails.
        DataGridViewArt.Columns.Clear()
        PictureBox1.Visible = False

        Dim SQLSELECTFIELDS As String
        ' A single condition, ART > 0, given as three parallel strings; more conditions would be
        ' appended to each with TAB, as Button12_Click does.
        Dim WHEREFIELDS As String = "ART"
        Dim WHEREOPERATORS As String = ">"
        Dim WHEREVALUES As String = "0"
        Dim ORDERBY As String
        Dim TABLE As String = "ARTAFB"

        Dim MUTDATE_VA As String

        ' Joined with TAB into four field names: ART, STD, ZKSL and the AFBEELDING shown below.
        SQLSELECTFIELDS = "ART" + TAB + "STD" + TAB + "ZKSL" + TAB + "AFBEELDING"
        ORDERBY = "ART"

        MUTDATE_VA = ""

        ' MUTDATE_VA stays empty when the box is unchecked. The empty string is what stops the
        ' MUTDATE_VA column from being added below.
        If CheckBox1.Checked Then
            ' The picker's Date is converted implicitly to a string here, and the DataColumn
            ' converts it back when it is assigned as the DefaultValue of the DateTime MUTDATE_VA
            ' column.
            MUTDATE_VA = DateTimePicker1.Value
        End If

        ' ds is filled only by a successful branch; the block after Select Case uses its table
        ' count to decide whether there is anything to show.
        Dim ds As New DataSet

        ' SelectedItem is compared as text against SOAP, XML and API; nothing is sent for any
        ' other item or for no selection.
        Select Case combometh.SelectedItem
            Case "SOAP"
                ' =========================================================================
                ' SOAP
                ' ========================================================================
                If String.IsNullOrEmpty(txtSessionId.Text) Then
                    ' Without a session id no call is made; the SOAP and XML branches both stop
                    ' here, while the API branch has no such check.
                    MsgBox("SessionId is leeg.")
                    Exit Sub
                End If

                ' The SOAP proxy takes the criteria as a DataSet; after a successful call the
                ' result tables are read from ds and on failure FOUTMELDING is shown.
                Dim WS1 As New GarneBex.GarneBexService

                Dim FOUTMELDING As String = ""
                Dim DS_CRITERIA As DataSet
                Dim criteriaTable As DataTable
                Dim criteriaRow As DataRow

                ' =============================================================================
                ' MAAK DATASET MET CRITERIA
                ' =============================================================================
                DS_CRITERIA = New DataSet()
                ' Tables.Add() with no argument creates and attaches an unnamed table, so this
                ' DataSet carries exactly one criteria table.
                criteriaTable = DS_CRITERIA.Tables.Add()

                ' Every criterion is stored as a column DefaultValue rather than written into a
                ' row, so the single row made by NewRow below starts with all of them filled in.
                criteriaTable.Columns.Add("TABLE", GetType(String)).DefaultValue = TABLE
                criteriaTable.Columns.Add("SELECTFIELDS", GetType(String)).DefaultValue = SQLSELECTFIELDS
                criteriaTable.Columns.Add("WHEREFIELDS", GetType(String)).DefaultValue = WHEREFIELDS
                criteriaTable.Columns.Add("WHEREOPERATORS", GetType(String)).DefaultValue = WHEREOPERATORS
                criteriaTable.Columns.Add("WHEREVALUES", GetType(String)).DefaultValue = WHEREVALUES
                criteriaTable.Columns.Add("ORDERBY", GetType(String)).DefaultValue = ORDERBY
                ' Paging values for this branch: MAXRESULT 0, PAGESIZE 0 and SELECTPAGE 1; the XML
                ' branch sends SELECTPAGE 0 instead.
                criteriaTable.Columns.Add("MAXRESULT", GetType(Int32)).DefaultValue = 0
                criteriaTable.Columns.Add("PAGESIZE", GetType(Int32)).DefaultValue = 0
                criteriaTable.Columns.Add("SELECTPAGE", GetType(Int32)).DefaultValue = 1

                ' The MUTDATE_VA column exists in the criteria only when a date was chosen, so
                ' with the box unchecked the service gets no MUTDATE_VA column at all rather than
                ' an empty one.
                If Not String.IsNullOrEmpty(MUTDATE_VA) Then criteriaTable.Columns.Add("MUTDATE_VA", GetType(DateTime)).DefaultValue = MUTDATE_VA
                ' ART.BLOKWEBSHOP is sent with value N as its own criteria column, apart from the
                ' three where lists.
                criteriaTable.Columns.Add("ART.BLOKWEBSHOP", GetType(String)).DefaultValue = "N"

                ' NewRow fills each column from its DefaultValue; the row only becomes part of the
                ' criteria once Rows.Add runs.
                criteriaRow = criteriaTable.NewRow()

                criteriaTable.Rows.Add(criteriaRow)

                ' ==================================================================================
                ' Selecteer pagina
                ' ==================================================================================
                If Not WS1.GetStamtabelRecords(txtPartnerKey.Text, txtOmgevingsCode.Text, txtSessionId.Text, DS_CRITERIA, ds, FOUTMELDING) Then
                    MsgBox("GetStamtabelRecords mislukt: " & FOUTMELDING)
                Else

                    ' On success DATA holds the rows of the returned page and the first METADATA
                    ' row holds RECORDCOUNT and TOTALPAGES; the label below reads both tables
                    ' without checking that they exist.
                    DataGridViewArt.Columns.Clear()
                    DataGridViewArt.DataSource = ds.Tables("DATA")
                    ' Example: 25 rows in DATA, RECORDCOUNT 120 and TOTALPAGES 5 give "Aantal
                    ' records op pagina: 25. Totaal aantal records: 120, aantal pages: 5".
                    LabelArt.Text = "Aantal records op pagina: " + ds.Tables("DATA").Rows.Count.ToString + ". Totaal aantal records: " + ds.Tables("METADATA").Rows(0).Item("RECORDCOUNT").ToString + ", aantal pages: " + ds.Tables("METADATA").Rows(0).Item("TOTALPAGES").ToString

                End If
                ' =========================================================================
                ' XML
                ' ========================================================================
            Case "XML"
                ' The XML variant takes the criteria as an XML string; after a successful call its
                ' result text is read from XML_RESULTAAT.
                Dim ws1_xml As New ws1_xml.ws1_xml

                ' ===============================================================
                ' Maak selectiedataset
                ' ===============================================================
                Dim XML_RESULTAAT As String = ""

                If String.IsNullOrEmpty(txtSessionId.Text) Then
                    MsgBox("SessionId is leeg.")
                    Exit Sub
                End If

                Dim FOUTMELDING As String = ""
                Dim DS_CRITERIA As DataSet
                Dim DT_CRITERIA As DataTable
                Dim DR_CRITERIA As DataRow
                Dim XML_CRITERIA As String

                ' =============================================================================
                ' MAAK DATASET MET CRITERIA
                ' =============================================================================
                DT_CRITERIA = New DataTable()

                ' Same criteria as the SOAP branch, but built on a standalone DataTable because it
                ' is copied into a DataSet and serialized further down.
                DT_CRITERIA.Columns.Add("TABLE", GetType(String)).DefaultValue = TABLE
                DT_CRITERIA.Columns.Add("SELECTFIELDS", GetType(String)).DefaultValue = SQLSELECTFIELDS
                DT_CRITERIA.Columns.Add("WHEREFIELDS", GetType(String)).DefaultValue = WHEREFIELDS
                DT_CRITERIA.Columns.Add("WHEREOPERATORS", GetType(String)).DefaultValue = WHEREOPERATORS
                DT_CRITERIA.Columns.Add("WHEREVALUES", GetType(String)).DefaultValue = WHEREVALUES
                DT_CRITERIA.Columns.Add("ORDERBY", GetType(String)).DefaultValue = ORDERBY
                DT_CRITERIA.Columns.Add("MAXRESULT", GetType(Int32)).DefaultValue = 0
                DT_CRITERIA.Columns.Add("PAGESIZE", GetType(Int32)).DefaultValue = 0
                ' SELECTPAGE is 0 here, against 1 in the SOAP and API branches of this method.
                DT_CRITERIA.Columns.Add("SELECTPAGE", GetType(Int32)).DefaultValue = 0

                If Not String.IsNullOrEmpty(MUTDATE_VA) Then DT_CRITERIA.Columns.Add("MUTDATE_VA", GetType(DateTime)).DefaultValue = MUTDATE_VA
                DT_CRITERIA.Columns.Add("ART.BLOKWEBSHOP", GetType(String)).DefaultValue = "N"

                DR_CRITERIA = DT_CRITERIA.NewRow()
                DT_CRITERIA.Rows.Add(DR_CRITERIA)

                DS_CRITERIA = New DataSet
                ' Copy puts a duplicate of the table, with its one row, into the new DataSet;
                ' WriteXml then writes that row's values as elements named after the columns.
                DS_CRITERIA.Tables.Add(DT_CRITERIA.Copy)
                Dim writer As New System.IO.StringWriter
                DS_CRITERIA.WriteXml(writer)
                ' The call below passes the partnerkey and omgevingscode_demoadministratie
                ' members, not the txtPartnerKey and txtOmgevingsCode values the SOAP and API
                ' branches use.
                XML_CRITERIA = writer.ToString

                ' ===========================================================
                ' Verkrijg de stamtabelrecords
                ' ===========================================================
                If Not ws1_xml.GetStamtabelRecords(partnerkey, omgevingscode_demoadministratie, txtSessionId.Text, XML_CRITERIA, XML_RESULTAAT, FOUTMELDING) Then
                    MsgBox("XML-GetStamTabelRecords mislukt: " & FOUTMELDING)
                Else
                    ' ReadXml infers the DATA and METADATA tables from the returned text, so
                    ' without a schema in that text their columns come back as strings.
                    ds.ReadXml(New XmlTextReader(New System.IO.StringReader(XML_RESULTAAT)))
                    DataGridViewArt.Columns.Clear()
                    DataGridViewArt.DataSource = ds.Tables("DATA")
                    LabelArt.Text = "Aantal records op pagina: " + ds.Tables("DATA").Rows.Count.ToString + ". Totaal aantal records: " + ds.Tables("METADATA").Rows(0).Item("RECORDCOUNT").ToString + ", aantal pages: " + ds.Tables("METADATA").Rows(0).Item("TOTALPAGES").ToString

                End If
                ' =========================================================================
                ' api
                ' ========================================================================
            Case "API"
                ' ==============================================================================
                ' API
                ' ==============================================================================

                Dim nvc As New System.Collections.Specialized.NameValueCollection
                ' The POST form carries the partner key, environment code, the action name
                ' GETSTAMTABELRECORDS, the session id and, further down, the criteria XML under
                ' SELECTIE.
                nvc.Add("partnerkey", txtPartnerKey.Text)
                nvc.Add("omgevingscode", txtOmgevingsCode.Text)
                nvc.Add("ACTIE", "GETSTAMTABELRECORDS")
                nvc.Add("SESSIONID", txtSessionId.Text)
                Dim criteriaTable As DataTable
                Dim criteriaRow As DataRow

                Dim DS_CRITERIA As DataSet

                ' =============================================================================
                ' MAAK DATASET MET CRITERIA
                ' =============================================================================
                criteriaTable = New DataTable()
                ' The same criteria as in the SOAP branch, with SELECTPAGE 1, built on a
                ' standalone table so it can be copied and serialized.
                criteriaTable.Columns.Add("TABLE", GetType(String)).DefaultValue = TABLE
                criteriaTable.Columns.Add("SELECTFIELDS", GetType(String)).DefaultValue = SQLSELECTFIELDS
                criteriaTable.Columns.Add("WHEREFIELDS", GetType(String)).DefaultValue = WHEREFIELDS
                criteriaTable.Columns.Add("WHEREOPERATORS", GetType(String)).DefaultValue = WHEREOPERATORS
                criteriaTable.Columns.Add("WHEREVALUES", GetType(String)).DefaultValue = WHEREVALUES
                criteriaTable.Columns.Add("ORDERBY", GetType(String)).DefaultValue = ORDERBY
                criteriaTable.Columns.Add("MAXRESULT", GetType(Int32)).DefaultValue = 0
                criteriaTable.Columns.Add("PAGESIZE", GetType(Int32)).DefaultValue = 0 ' Aantal records voor opvragen record
                criteriaTable.Columns.Add("SELECTPAGE", GetType(Int32)).DefaultValue = 1 ' Te selecteren pagina

                If Not String.IsNullOrEmpty(MUTDATE_VA) Then criteriaTable.Columns.Add("MUTDATE_VA", GetType(DateTime)).DefaultValue = MUTDATE_VA
                criteriaTable.Columns.Add("ART.BLOKWEBSHOP", GetType(String)).DefaultValue = "N"

                criteriaRow = criteriaTable.NewRow()
                criteriaTable.Rows.Add(criteriaRow)

                DS_CRITERIA = New DataSet
                ' Serialized the same way as in the XML branch, but sent as a form field instead
                ' of a method argument.
                DS_CRITERIA.Tables.Add(criteriaTable.Copy)
                Dim writer As New System.IO.StringWriter
                DS_CRITERIA.WriteXml(writer)
                Dim XML_CRITERIA As String
                XML_CRITERIA = writer.ToString

                nvc.Add("SELECTIE", XML_CRITERIA)

                ' The outer Try reports failures of the request itself, such as an unreachable
                ' address; the inner Try reports responses that cannot be read as XML.
                Try
                    Using client As New WebClient
                        Dim byteResult() As Byte
                        Dim result As String
                        ' UploadValues sends the collection URL-encoded in a POST to the address
                        ' in My.Settings.ixrivex_ws1_api and returns the raw response body, which
                        ' the next line decodes as UTF-8.
                        byteResult = client.UploadValues(My.Settings.ixrivex_ws1_api, "post", nvc)
                        result = System.Text.Encoding.UTF8.GetString(byteResult)

                        Dim ds_api As New DataSet
                        Try
                            ' The response is parsed first into a separate DataSet only to see
                            ' whether it holds an ERROR table, whose first row's MESSAGE is shown;
                            ' only otherwise is it parsed a second time into ds.
                            ds_api.ReadXml(New XmlTextReader(New StringReader(result)))
                            If ds_api.Tables.Contains("ERROR") Then
                                MsgBox("Keepsession mislukt: " + ds_api.Tables("ERROR").Rows(0).Item("MESSAGE"))
                            Else
                                ' Because ds is filled only on this path, an error response leaves
                                ' ds without tables and the image block after Select Case is
                                ' skipped.
                                ds.ReadXml(New XmlTextReader(New StringReader(result)))

                                DataGridViewArt.Columns.Clear()
                                DataGridViewArt.DataSource = ds.Tables("DATA")
                            End If
                        Catch ex As Exception
                            MsgBox("return waarde is geen geldige XML: " + ex.ToString)
                        End Try
                    End Using
                Catch ex As Exception
                    MsgBox(ex.ToString)
                End Try
        End Select

        ' A table count above zero means a branch stored a result; METADATA and DATA are then read
        ' without further checks.
        If ds.Tables.Count > 0 Then
            Label29.Text = "Aantal afbeeldingen: " + ds.Tables("METADATA").Rows(0).Item("RECORDCOUNT")

            ' CLng turns a text count such as "3" into 3; with a count of 0 the picture stays
            ' hidden as set at the start.
            If CLng(ds.Tables("METADATA").Rows(0).Item("RECORDCOUNT")) > 0 Then

                ' Only the first DATA row's image is shown, even when the page holds several rows.
                If ds.Tables("DATA").Rows.Count > 0 Then
                    PictureBox1.Visible = True
                    Dim bytes As Byte()
                    ' AFBEELDING holds the picture as Base64 text; FromBase64String turns it into
                    ' the bytes that Image.FromStream reads.
                    bytes = Convert.FromBase64String(ds.Tables("DATA").Rows(0).Item("AFBEELDING").ToString)
                    ' The MemoryStream is left open because an Image created with FromStream needs
                    ' its stream for as long as the image is in use.
                    Dim stream As New MemoryStream(bytes)
                    PictureBox1.Image = System.Drawing.Image.FromStream(stream)
                End If

            End If
        End If
    End Sub

    ''' <summary>
    ''' Loads ARTTAAL rows whose ART falls in a fixed range over the transport chosen in combometh,
    ''' and shows them with their counts in LabelArt.
    ''' </summary>
    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click

        DataGridViewArt.Columns.Clear()

        Dim SQLSELECTFIELDS As String
        Dim ORDERBY As String
        Dim MAXRESULT As Int32
        Dim TABLE As String = "ARTTAAL"

        Dim MUTDATE_VA As String

        ' Two select fields, ART and OMSCHR, separated by TAB.
        SQLSELECTFIELDS = "ART" + TAB + "OMSCHR"
        MAXRESULT = 0
        ORDERBY = "ART"

        Dim WHEREFIELDS As String = ""
        Dim WHEREOPERATORS As String = ""
        Dim WHEREVALUES As String = ""

        ' The where strings are built as parallel TAB-separated lists, so entry i of each forms
        ' one condition. Traced: WHEREFIELDS ends as ART TAB ART, WHEREOPERATORS as >= TAB <= and
        ' WHEREVALUES as 00011-009 TAB 00014-017, giving the pairs (ART, >=, 00011-009) and (ART,
        ' <=, 00014-017).
        WHEREFIELDS += "ART"
        WHEREOPERATORS += ">="
        WHEREVALUES += "00011-009"
        ' The separator is appended to all three strings together; leaving it out of one would
        ' misalign every condition after it.
        WHEREFIELDS += TAB
        WHEREOPERATORS += TAB
        WHEREVALUES += TAB
        WHEREFIELDS += "ART"
        WHEREOPERATORS += "<="
        WHEREVALUES += "00014-017"

        ' An empty value keeps the MUTDATE_VA column out of the criteria, as in Button11_Click.
        MUTDATE_VA = ""

        If CheckBox1.Checked Then
            MUTDATE_VA = DateTimePicker1.Value
        End If

        Dim ds As New DataSet

        Select Case combometh.SelectedItem
            Case "SOAP"
                ' =========================================================================
                ' SOAP
                ' ========================================================================

                If String.IsNullOrEmpty(txtSessionId.Text) Then
                    MsgBox("SessionId is leeg.")
                    Exit Sub
                End If

                Dim WS1 As New GarneBex.GarneBexService

                Dim FOUTMELDING As String = ""
                Dim DS_CRITERIA As DataSet
                Dim criteriaTable As DataTable
                Dim criteriaRow As DataRow

                ' =============================================================================
                ' MAAK DATASET MET CRITERIA
                ' =============================================================================
                DS_CRITERIA = New DataSet()
                criteriaTable = DS_CRITERIA.Tables.Add()

                criteriaTable.Columns.Add("TABLE", GetType(String)).DefaultValue = TABLE
                criteriaTable.Columns.Add("SELECTFIELDS", GetType(String)).DefaultValue = SQLSELECTFIELDS
                criteriaTable.Columns.Add("WHEREFIELDS", GetType(String)).DefaultValue = WHEREFIELDS
                criteriaTable.Columns.Add("WHEREOPERATORS", GetType(String)).DefaultValue = WHEREOPERATORS
                criteriaTable.Columns.Add("WHEREVALUES", GetType(String)).DefaultValue = WHEREVALUES
                criteriaTable.Columns.Add("ORDERBY", GetType(String)).DefaultValue = ORDERBY
                ' MAXRESULT comes from the local variable, still 0; unlike Button11_Click, this
                ' method adds no ART.BLOKWEBSHOP column.
                criteriaTable.Columns.Add("MAXRESULT", GetType(Int32)).DefaultValue = MAXRESULT
                criteriaTable.Columns.Add("PAGESIZE", GetType(Int32)).DefaultValue = 0
                criteriaTable.Columns.Add("SELECTPAGE", GetType(Int32)).DefaultValue = 0

                If Not String.IsNullOrEmpty(MUTDATE_VA) Then criteriaTable.Columns.Add("MUTDATE_VA", GetType(DateTime)).DefaultValue = MUTDATE_VA

                criteriaRow = criteriaTable.NewRow()

                criteriaTable.Rows.Add(criteriaRow)


                ' ==================================================================================
                ' Selecteer records
                ' ==================================================================================
                If Not WS1.GetStamtabelRecords(txtPartnerKey.Text, txtOmgevingsCode.Text, txtSessionId.Text, DS_CRITERIA, ds, FOUTMELDING) Then
                    MsgBox("GetStamtabelRecords mislukt: " & FOUTMELDING)
                Else

                    DataGridViewArt.Columns.Clear()
                    ' The SOAP and XML branches only bind the grid; LabelArt is set for all
                    ' branches after Select Case.
                    DataGridViewArt.DataSource = ds.Tables("DATA")

                End If
                ' =========================================================================
                ' XML
                ' ========================================================================
            Case "XML"
                Dim ws1_xml As New ws1_xml.ws1_xml

                ' ===============================================================
                ' Maak selectiedataset
                ' ===============================================================
                Dim XML_RESULTAAT As String = ""

                If String.IsNullOrEmpty(txtSessionId.Text) Then
                    MsgBox("SessionId is leeg.")
                    Exit Sub
                End If

                Dim FOUTMELDING As String = ""
                Dim DS_CRITERIA As DataSet
                Dim DT_CRITERIA As DataTable
                Dim DR_CRITERIA As DataRow
                Dim XML_CRITERIA As String

                ' =============================================================================
                ' MAAK DATASET MET CRITERIA
                ' =============================================================================
                DT_CRITERIA = New DataTable()

                DT_CRITERIA.Columns.Add("TABLE", GetType(String)).DefaultValue = TABLE
                DT_CRITERIA.Columns.Add("SELECTFIELDS", GetType(String)).DefaultValue = SQLSELECTFIELDS
                DT_CRITERIA.Columns.Add("WHEREFIELDS", GetType(String)).DefaultValue = WHEREFIELDS
                DT_CRITERIA.Columns.Add("WHEREOPERATORS", GetType(String)).DefaultValue = WHEREOPERATORS
                DT_CRITERIA.Columns.Add("WHEREVALUES", GetType(String)).DefaultValue = WHEREVALUES
                DT_CRITERIA.Columns.Add("ORDERBY", GetType(String)).DefaultValue = ORDERBY
                DT_CRITERIA.Columns.Add("MAXRESULT", GetType(Int32)).DefaultValue = MAXRESULT
                DT_CRITERIA.Columns.Add("PAGESIZE", GetType(Int32)).DefaultValue = 0
                DT_CRITERIA.Columns.Add("SELECTPAGE", GetType(Int32)).DefaultValue = 0

                If Not String.IsNullOrEmpty(MUTDATE_VA) Then DT_CRITERIA.Columns.Add("MUTDATE_VA", GetType(DateTime)).DefaultValue = MUTDATE_VA

                DR_CRITERIA = DT_CRITERIA.NewRow()
                DT_CRITERIA.Rows.Add(DR_CRITERIA)

                DS_CRITERIA = New DataSet
                ' Copied and serialized exactly as in the XML branch of Button11_Click.
                DS_CRITERIA.Tables.Add(DT_CRITERIA.Copy)
                Dim writer As New System.IO.StringWriter
                DS_CRITERIA.WriteXml(writer)
                XML_CRITERIA = writer.ToString

                ' ===========================================================
                ' Verkrijg de stamtabelrecords
                ' ===========================================================
                If Not ws1_xml.GetStamtabelRecords(partnerkey, omgevingscode_demoadministratie, txtSessionId.Text, XML_CRITERIA, XML_RESULTAAT, FOUTMELDING) Then
                    MsgBox("XML-GetStamTabelRecords mislukt: " & FOUTMELDING)
                Else
                    ds.ReadXml(New XmlTextReader(New System.IO.StringReader(XML_RESULTAAT)))
                    DataGridViewArt.Columns.Clear()
                    DataGridViewArt.DataSource = ds.Tables("DATA")
                End If
                ' =========================================================================
                ' api
                ' ========================================================================
            Case "API"
                ' ==============================================================================
                ' API
                ' ==============================================================================

                Dim nvc As New System.Collections.Specialized.NameValueCollection
                nvc.Add("partnerkey", txtPartnerKey.Text)
                nvc.Add("omgevingscode", txtOmgevingsCode.Text)
                nvc.Add("ACTIE", "GETSTAMTABELRECORDS")
                nvc.Add("SESSIONID", txtSessionId.Text)
                Dim criteriaTable As DataTable
                Dim criteriaRow As DataRow

                Dim DS_CRITERIA As DataSet

                ' =============================================================================
                ' MAAK DATASET MET CRITERIA
                ' =============================================================================
                criteriaTable = New DataTable()
                criteriaTable.Columns.Add("TABLE", GetType(String)).DefaultValue = TABLE
                criteriaTable.Columns.Add("SELECTFIELDS", GetType(String)).DefaultValue = SQLSELECTFIELDS
                criteriaTable.Columns.Add("WHEREFIELDS", GetType(String)).DefaultValue = WHEREFIELDS
                criteriaTable.Columns.Add("WHEREOPERATORS", GetType(String)).DefaultValue = WHEREOPERATORS
                criteriaTable.Columns.Add("WHEREVALUES", GetType(String)).DefaultValue = WHEREVALUES
                criteriaTable.Columns.Add("ORDERBY", GetType(String)).DefaultValue = ORDERBY
                criteriaTable.Columns.Add("MAXRESULT", GetType(Int32)).DefaultValue = MAXRESULT
                ' This API branch asks for pages of 2 rows, starting at page 1, where the SOAP and
                ' XML branches of this method send 0 for both.
                criteriaTable.Columns.Add("PAGESIZE", GetType(Int32)).DefaultValue = 2
                criteriaTable.Columns.Add("SELECTPAGE", GetType(Int32)).DefaultValue = 1

                If Not String.IsNullOrEmpty(MUTDATE_VA) Then criteriaTable.Columns.Add("MUTDATE_VA", GetType(DateTime)).DefaultValue = MUTDATE_VA

                criteriaRow = criteriaTable.NewRow()
                criteriaTable.Rows.Add(criteriaRow)

                DS_CRITERIA = New DataSet
                DS_CRITERIA.Tables.Add(criteriaTable.Copy)
                Dim writer As New System.IO.StringWriter
                DS_CRITERIA.WriteXml(writer)
                Dim XML_CRITERIA As String
                XML_CRITERIA = writer.ToString

                nvc.Add("SELECTIE", XML_CRITERIA)

                Try
                    Using client As New WebClient
                        Dim byteResult() As Byte
                        Dim result As String
                        byteResult = client.UploadValues(My.Settings.ixrivex_ws1_api, "post", nvc)
                        result = System.Text.Encoding.UTF8.GetString(byteResult)

                        Dim ds_api As New DataSet
                        Try
                            ds_api.ReadXml(New XmlTextReader(New StringReader(result)))
                            If ds_api.Tables.Contains("ERROR") Then
                                MsgBox("GetStamtabelrecords mislukt: " + ds_api.Tables("ERROR").Rows(0).Item("MESSAGE"))
                            Else
                                ds.ReadXml(New XmlTextReader(New StringReader(result)))
                                DataGridViewArt.Columns.Clear()
                                DataGridViewArt.DataSource = ds.Tables("DATA")
                                ' The comparison is late-bound, so a string "0" read from the XML
                                ' compares equal to 0; with a zero total, TOTALPAGES is not read.
                                If ds.Tables("METADATA").Rows(0).Item("RECORDCOUNT") = 0 Then
                                    LabelArt.Text = "Totaal aantal records: " + ds.Tables("METADATA").Rows(0).Item("RECORDCOUNT").ToString
                                Else
                                    LabelArt.Text = "Aantal records op pagina: " + ds.Tables("DATA").Rows.Count.ToString + ". Totaal aantal records: " + ds.Tables("METADATA").Rows(0).Item("RECORDCOUNT").ToString + ", aantal pages: " + ds.Tables("METADATA").Rows(0).Item("TOTALPAGES").ToString
                                End If
                            End If
                        Catch ex As Exception
                            MsgBox("return waarde is geen geldige XML: " + ex.ToString)
                        End Try
                    End Using
                Catch ex As Exception
                    MsgBox(ex.ToString)
                End Try
        End Select

        ' Runs for each branch that produced tables, so on the API path the label set above is
        ' written again with the same values.
        If ds.Tables.Count > 0 Then
            ' Example: RECORDCOUNT 0 gives "Totaal aantal records: 0"; RECORDCOUNT 7 with 2 DATA
            ' rows and TOTALPAGES 4 gives "Aantal records op pagina: 2. Totaal aantal records: 7,
            ' aantal pages: 4".
            If ds.Tables("METADATA").Rows(0).Item("RECORDCOUNT") = 0 Then
                LabelArt.Text = "Totaal aantal records: " + ds.Tables("METADATA").Rows(0).Item("RECORDCOUNT").ToString
            Else
                LabelArt.Text = "Aantal records op pagina: " + ds.Tables("DATA").Rows.Count.ToString + ". Totaal aantal records: " + ds.Tables("METADATA").Rows(0).Item("RECORDCOUNT").ToString + ", aantal pages: " + ds.Tables("METADATA").Rows(0).Item("TOTALPAGES").ToString
            End If
        End If

    End Sub

    ''' <summary>
    ''' Fetches a table for the Artikelen tab through HaalStamtabelRecords, with MUTDATE_VA from
    ''' CheckBox1 and DateTimePicker1 as Button11_Click sends it.
    ''' </summary>
    Private Function HaalArtikelData(ByVal tabel As String, ByVal selectfields As String, ByVal wherefields As String, ByVal whereoperators As String, ByVal wherevalues As String, ByVal orderby As String) As DataSet
        ' Stays empty when the box is unchecked; otherwise the picker's Date is converted
        ' implicitly to a string.
        Dim MUTDATE_VA As String = ""
        If CheckBox1.Checked Then
            MUTDATE_VA = DateTimePicker1.Value
        End If
        ' The DataSet from HaalStamtabelRecords is passed through unchanged; the callers in this
        ' file treat Nothing as a failed query and stop.
        Return HaalStamtabelRecords(tabel, selectfields, wherefields, whereoperators, wherevalues, orderby, MUTDATE_VA)
    End Function

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' Keeps the picker usable only while the box is checked, the same test the queries make
        ' before reading DateTimePicker1.
        DateTimePicker1.Enabled = CheckBox1.Checked
    End Sub

    ''' <summary>
    ''' Shows all fields of the selected rows of a table in DataGridViewArt, with the counts in
    ''' LabelArt as Button12_Click sets them.
    ''' </summary>
    Private Sub ToonArtikelData(ByVal tabel As String, ByVal wherefields As String, ByVal whereoperators As String, ByVal wherevalues As String, ByVal orderby As String)
        ' Passes an empty select list; when the result is Nothing the method leaves before
        ' clearing, so the grid keeps what it showed before.
        Dim ds As DataSet = HaalArtikelData(tabel, "", wherefields, whereoperators, wherevalues, orderby)
        If ds Is Nothing Then Exit Sub
        DataGridViewArt.Columns.Clear()
        DataGridViewArt.DataSource = ds.Tables("DATA")
        ' A zero total skips TOTALPAGES, so an empty result shows only the short text.
        If ds.Tables("METADATA").Rows(0).Item("RECORDCOUNT") = 0 Then
            LabelArt.Text = "Totaal aantal records: " + ds.Tables("METADATA").Rows(0).Item("RECORDCOUNT").ToString
        Else
            LabelArt.Text = "Aantal records op pagina: " + ds.Tables("DATA").Rows.Count.ToString + ". Totaal aantal records: " + ds.Tables("METADATA").Rows(0).Item("RECORDCOUNT").ToString + ", aantal pages: " + ds.Tables("METADATA").Rows(0).Item("TOTALPAGES").ToString
        End If
    End Sub

    ''' <summary>
    ''' Articles (CATEGORIE A), werksoorten (CATEGORIE W) or both, as ComboBoxArtCategorie says.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        ' SelectedItem is compared as text; no selection or any other item falls to Case Else,
        ' which sends empty where strings and so no CATEGORIE condition.
        Select Case ComboBoxArtCategorie.SelectedItem
            Case "Artikelen"
                ToonArtikelData("ART", "CATEGORIE", "=", "A", "NR")
            Case "Werksoorten"
                ToonArtikelData("ART", "CATEGORIE", "=", "W", "NR")
            Case Else
                ToonArtikelData("ART", "", "", "", "NR")
        End Select
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        ' Like the single-table buttons below, this sends no where condition; only the table name
        ' and sort field differ between them.
        ToonArtikelData("ARTGRP", "", "", "", "NR")
    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        ' ARTVRD, PRIJS, ARTLINK and ARTMAG sort on ART, while ARTGRP, PRIJSLST and CNT sort on
        ' NR.
        ToonArtikelData("ARTVRD", "", "", "", "ART")
    End Sub

    Private Sub btnPrijs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrijs.Click
        ToonArtikelData("PRIJS", "", "", "", "ART")
    End Sub

    Private Sub btnPrijslst_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrijslst.Click
        ToonArtikelData("PRIJSLST", "", "", "", "NR")
    End Sub

    Private Sub btnCnt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCnt.Click
        ToonArtikelData("CNT", "", "", "", "NR")
    End Sub

    Private Sub Button18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button18.Click
        ' INKORDKOP sorts on ORDNR alone, while INKORDREG in Button15_Click adds RG as a second
        ' sort field.
        ToonArtikelData("INKORDKOP", "", "", "", "ORDNR")
    End Sub

    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button15.Click
        ' Two sort fields, ORDNR and RG, joined with TAB in the same way as the field lists.
        ToonArtikelData("INKORDREG", "", "", "", "ORDNR" + TAB + "RG")
    End Sub

    Private Sub Button16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button16.Click
        ToonArtikelData("ARTLINK", "", "", "", "ART")
    End Sub

    Private Sub Button17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button17.Click
        ToonArtikelData("ARTMAG", "", "", "", "ART")
    End Sub

    ''' <summary>
    ''' Shows the first image of the article selected in DataGridViewArt (after Ophalen artikelen)
    ''' in PictureBox1, and their number in Label29, as Button11_Click shows them.
    ''' </summary>
    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        ' The NR column is there only when the grid holds a result that has it, such as the ART
        ' list from Button6; without it there is no article number to look up.
        If DataGridViewArt.CurrentRow Is Nothing OrElse Not DataGridViewArt.Columns.Contains("NR") Then
            MsgBox("Selecteer eerst een artikel.")
            Exit Sub
        End If
        PictureBox1.Visible = False
        ' The selected row's NR value becomes the value of one ART = condition on ARTAFB, with the
        ' same four fields Button11_Click asks for; a DBNull cell turns into an empty string here.
        Dim ds As DataSet = HaalArtikelData("ARTAFB", "ART" + TAB + "STD" + TAB + "ZKSL" + TAB + "AFBEELDING", "ART", "=", DataGridViewArt.CurrentRow.Cells("NR").Value.ToString, "ART")
        If ds Is Nothing Then Exit Sub
        ' Unlike Button11_Click, the count is not checked with CLng; the picture is shown whenever
        ' DATA has at least one row.
        Label29.Text = "Aantal afbeeldingen: " + ds.Tables("METADATA").Rows(0).Item("RECORDCOUNT")
        If ds.Tables("DATA").Rows.Count > 0 Then
            PictureBox1.Visible = True
            ' The stream stays open for the same reason as in Button11_Click: the Image needs it
            ' while it is in use.
            Dim stream As New MemoryStream(Convert.FromBase64String(ds.Tables("DATA").Rows(0).Item("AFBEELDING").ToString))
            PictureBox1.Image = System.Drawing.Image.FromStream(stream)
        End If
    End Sub

    ''' <summary>
    ''' The free stock per article, through GetAdmInfo over SOAP.
    ''' </summary>
    Private Sub btn_TotvrijeVoorraad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_TotvrijeVoorraad.Click
        ' A Nothing result leaves the grid as it was; otherwise the result table named like the
        ' requested info, TOTAALVRIJEVOORRAAD, is bound.
        Dim ds As DataSet = HaalAdmInfo("TOTAALVRIJEVOORRAAD")
        If ds Is Nothing Then Exit Sub
        DataGridViewArt.Columns.Clear()
        DataGridViewArt.DataSource = ds.Tables("TOTAALVRIJEVOORRAAD")
    End Sub
End Class
