' Drives the debtor and financial tabs of the form. Each button handler builds a small DataSet of
' request parameters from text-box values and sends it to one back end over the transport picked
' in combometh: a SOAP proxy that takes the DataSet, an XML proxy that takes it serialized with
' WriteXml, or a form POST to the URL in My.Settings.ixrivex_ws1_api. Replies come back as
' DataSets, read from XML where needed, and their DATA table or a table named like the request is
' bound to a grid. Every call carries the partner key, environment code and session id from the
' text boxes, and most handlers refuse to run while the session id is empty. HaalStamtabelRecords
' and HaalAdmInfo hold the shared query path for the later handlers.
Imports System.IO
Imports System.Xml
Imports System.Collections.Specialized

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Separator for the multi-value request fields (SELECTFIELDS, WHEREFIELDS, WHEREOPERATORS,
    ''' WHEREVALUES), which pack several entries into one string joined by tabs.
    ''' </summary>
    Dim TAB As String = vbTab
    ''' <summary>
    ''' The constructor copies this default into txtPartnerKey. Every request reads the text box
    ''' rather than this field, so an edit in the box overrides it.
    ''' </summary>
    Private partnerkey As String = "abcdefghijklmnopqrstuvwxyz"
    ''' <summary>
    ''' The constructor copies this default into txtOmgevingsCode. As with the partner key, requests
    ''' read the text box, so a value typed there wins.
    ''' </summary>
    Private omgevingscode_demoadministratie As String = "00000"

    ''' <summary>
    ''' After InitializeComponent has created the controls, this selects the API transport and the
    ''' first article category and fills the two credential boxes. The form can then send requests
    ''' once a session id is entered.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        ' The handlers switch on this item by its text, so it must match one of the Case strings
        ' SOAP, XML or API; any other value makes their Select Case run no branch.
        combometh.SelectedItem = "API"
        ComboBoxArtCategorie.SelectedIndex = 0
        txtPartnerKey.Text = partnerkey
        txtOmgevingsCode.Text = omgevingscode_demoadministratie
    End Sub

    ''' <summary>
    ''' Deletes the debtor whose number is in txtDebNr through the selected transport. The request
    ''' is one SELECTION row naming table DEB and the single filter NR = number; all three branches
    ''' build the same table and differ only in how it travels and how the outcome comes back.
    ''' </summary>
    Private Sub btnDeleteStamTabelRecord_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDeleteStamTabelRecord.Click
        'ROW toevoegen in Select table
        '. partnerkey
        '. omgevingscode
        '. sessionid
        '. stamtabel instructie xml
        If String.IsNullOrEmpty(txtSessionId.Text) Then
            MsgBox("SessionId is leeg.")
            Exit Sub
        End If
        If String.IsNullOrEmpty(txtDebNr.Text) Then
            MsgBox("Debiteurnummer is niet ingevuld.")
            Exit Sub
        End If
        Select Case combometh.SelectedItem
            Case "SOAP"
                Dim wsSvc As New GarneBex.GarneBexService
                Dim errormsg As String = ""
                Dim ParSoapDataset As New DataSet
                Dim ParTable As DataTable
                ParTable = ParSoapDataset.Tables.Add()
                ParTable.TableName = "SELECTION"
                ' Each parameter is a column whose DefaultValue carries the value, so the blank
                ' row made by NewRow below already holds all of them without any assignment.
                ParTable.Columns.Add("TABLE", GetType(String)).DefaultValue = "DEB"
                ParTable.Columns.Add("WHEREFIELDS", GetType(String)).DefaultValue = "NR"
                ParTable.Columns.Add("WHEREOPERATORS", GetType(String)).DefaultValue = "="
                ' With a number such as 123 the filter reads NR = 123; a single entry needs no tab
                ' separator.
                ParTable.Columns.Add("WHEREVALUES", GetType(String)).DefaultValue = txtDebNr.Text
                Dim ParRow As DataRow = ParTable.NewRow()
                ' The row must be added to Rows; a detached row from NewRow is not part of the
                ' table and would not be serialized or sent.
                ParTable.Rows.Add(ParRow)
                ' The SOAP proxy receives the DataSet object itself; when it returns False, the
                ' text in errormsg is shown.
                If wsSvc.DeleteStamtabelRecord(txtPartnerKey.Text, txtOmgevingsCode.Text, txtSessionId.Text, ParSoapDataset, errormsg) = False Then
                    MsgBox("Debiteur verwijderen mislukt: " + errormsg)
                    Exit Select
                Else
                    MsgBox("Debiteur verwijderen gelukt.")
                End If
            Case "XML"
                If String.IsNullOrEmpty(txtSessionId.Text) Then
                    MsgBox("SessionId is leeg.")
                    Exit Sub
                End If
                If String.IsNullOrEmpty(txtDebNr.Text) Then
                    MsgBox("Debiteurnummer is niet ingevuld.")
                    Exit Sub
                End If
                ' The XML proxy takes the same selection as a string, produced by WriteXml below.
                Dim wsSvc As New ws1_xml.ws1_xml
                Dim errormsg As String = ""
                Dim ParXmlDataset As New DataSet
                Dim ParTable As DataTable
                ParTable = ParXmlDataset.Tables.Add()
                ParTable.TableName = "SELECTION"
                ParTable.Columns.Add("TABLE", GetType(String)).DefaultValue = "DEB"
                ParTable.Columns.Add("WHEREFIELDS", GetType(String)).DefaultValue = "NR"
                ParTable.Columns.Add("WHEREOPERATORS", GetType(String)).DefaultValue = "="
                ParTable.Columns.Add("WHEREVALUES", GetType(String)).DefaultValue = txtDebNr.Text
                Dim ParRow As DataRow = ParTable.NewRow()
                ParTable.Rows.Add(ParRow)
                Dim xmlinstructie As New System.IO.StringWriter
                ' WriteXml without a schema writes one element per row, named after the table,
                ' with one child per column, inside a NewDataSet root because this DataSet was
                ' given no name.
                ParXmlDataset.WriteXml(xmlinstructie)
                Dim xmlstr As String = xmlinstructie.ToString
                If wsSvc.DeleteStamtabelRecord(txtPartnerKey.Text, txtOmgevingsCode.Text, txtSessionId.Text, xmlstr, errormsg) = False Then
                    MsgBox("Debiteur verwijderen mislukt: " + errormsg)
                    Exit Select
                Else
                    MsgBox("Debiteur verwijderen gelukt.")
                End If
            Case "API"
                ' The API branch posts plain form fields: the two credentials, ACTIE naming the
                ' operation, the session id, and the instruction XML under MUTATIE.
                Dim data As New NameValueCollection
                data.Add("partnerkey", txtPartnerKey.Text)
                data.Add("omgevingscode", txtOmgevingsCode.Text)
                data.Add("ACTIE", "DELETESTAMTABELRECORD")
                data.Add("SESSIONID", txtSessionId.Text)
                Dim ParXmlDataset As New DataSet
                Dim ParTable As DataTable
                ParTable = ParXmlDataset.Tables.Add()
                ParTable.TableName = "SELECTION"
                ParTable.Columns.Add("TABLE", GetType(String)).DefaultValue = "DEB"
                ParTable.Columns.Add("WHEREFIELDS", GetType(String)).DefaultValue = "NR"
                ParTable.Columns.Add("WHEREOPERATORS", GetType(String)).DefaultValue = "="
                ParTable.Columns.Add("WHEREVALUES", GetType(String)).DefaultValue = txtDebNr.Text
                Dim ParRow As DataRow = ParTable.NewRow()
                ParTable.Rows.Add(ParRow)
                Dim sw As New System.IO.StringWriter
                ParXmlDataset.WriteXml(sw)
                Dim DeleteStamtabelInstructie As String = sw.ToString()
                data.Add("MUTATIE", DeleteStamtabelInstructie)
                Try
                    Using wc As New System.Net.WebClient
                        ' UploadValues sends the collection as a URL-encoded form body with the
                        ' given method and returns the raw reply bytes, decoded as UTF-8 on the
                        ' next line. Network or HTTP errors throw and land in the outer Catch.
                        Dim result As Byte() = wc.UploadValues(My.Settings.ixrivex_ws1_api, "post", data)
                        Dim responsebody As String = System.Text.Encoding.UTF8.GetString(result)
                        Dim ResultDataset As New DataSet
                        Try
                            ' The reply is read into tables inferred from its elements. DTD
                            ' processing is prohibited, so a reply carrying a DTD fails here and
                            ' goes to the inner Catch. A reply that contains an ERROR table is a
                            ' failure whose first row holds MESSAGE.
                            ResultDataset.ReadXml(New XmlTextReader(New StringReader(responsebody)) With {.DtdProcessing = DtdProcessing.Prohibit})
                            If ResultDataset.Tables.Contains("ERROR") Then
                                ' Exit Sub leaves through the Using block, which still disposes
                                ' the WebClient.
                                MsgBox("Debiteur verwijderen mislukt: " + ResultDataset.Tables("ERROR").Rows(0).Item("MESSAGE"))
                                Exit Sub
                            End If
                            MsgBox("Debiteur verwijderen gelukt.")
                        Catch ex As Exception
                            MsgBox("return waarde is geen geldige XML: " + ex.ToString)
                            Exit Sub
                        End Try
                    End Using
                Catch ex As Exception
                    MsgBox(ex.ToString)
                End Try
        End Select

    End Sub

    ''' <summary>
    ''' Creates a debtor whose search key (ZKSL) comes from txtZKSLNieuw and, on success, copies the
    ''' new number into txtDebNr so the delete button acts on it. The request has two tables:
    ''' METADATA, with one row naming table DEB, and DATA, with one row of field values.
    ''' </summary>
    Private Sub btnCreateNewDeb_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCreateNewDeb.Click
        '. partnerkey
        '. omgevingscode
        '. sessionid
        '. stamtabel instructie xml
        If String.IsNullOrEmpty(txtSessionId.Text) Then
            MsgBox("SessionId is leeg.")
            Exit Sub
        End If


        Select Case combometh.SelectedItem
            Case "SOAP"
                Dim wsSvc As New GarneBex.GarneBexService
                Dim errormsg As String = ""
                Dim ParSoapDataset As New DataSet
                Dim ParTable As DataTable
                ParTable = ParSoapDataset.Tables.Add()
                ParTable.TableName = "METADATA"
                ParTable.Columns.Add("TABLE", GetType(String)).DefaultValue = "DEB"
                Dim ParRow As DataRow = ParTable.NewRow()
                ParTable.Rows.Add(ParRow)
                ' ParTable and ParRow are reused for the second table; the first table stays in
                ' the DataSet, which now holds both.
                ParTable = ParSoapDataset.Tables.Add()
                ParTable.TableName = "DATA"
                ParTable.Columns.Add("ZKSL", GetType(String)).DefaultValue = txtZKSLNieuw.Text
                ParRow = ParTable.NewRow()
                ParTable.Rows.Add(ParRow)
                ' txtNrNieuw.Text is passed as an argument. If the proxy parameter is ByRef,
                ' Visual Basic copies the returned value back into the Text property after the
                ' call, and the success message shows that text.
                If wsSvc.CreateStamTabelRecord(txtPartnerKey.Text, txtOmgevingsCode.Text, txtSessionId.Text, ParSoapDataset, txtNrNieuw.Text, errormsg) = False Then
                    MsgBox("debiteur aangemaakt mislukt: " + errormsg)
                    Exit Select
                Else
                    MsgBox("debiteur aangemaakt, deb.nr: " + txtNrNieuw.Text)
                    ' Copying the number into txtDebNr sets up a later delete of the same debtor.
                    txtDebNr.Text = txtNrNieuw.Text
                End If
            Case "XML"
                If String.IsNullOrEmpty(txtSessionId.Text) Then
                    MsgBox("SessionId is leeg.")
                    Exit Sub
                End If
                Dim wsSvc As New ws1_xml.ws1_xml
                Dim errormsg As String = ""
                Dim xmlDataset As New DataSet
                Dim ParTable As DataTable
                ParTable = xmlDataset.Tables.Add()
                ParTable.TableName = "METADATA"
                ParTable.Columns.Add("TABLE", GetType(String)).DefaultValue = "DEB"
                Dim ParRow As DataRow = ParTable.NewRow()
                ParTable.Rows.Add(ParRow)
                ParTable = xmlDataset.Tables.Add()
                ParTable.TableName = "DATA"
                ParTable.Columns.Add("ZKSL", GetType(String)).DefaultValue = txtZKSLNieuw.Text
                ParRow = ParTable.NewRow()
                ParTable.Rows.Add(ParRow)
                Dim xmlinstructie As New System.IO.StringWriter
                xmlDataset.WriteXml(xmlinstructie)
                Dim xmlstr As String = xmlinstructie.ToString

                ' Same call as the SOAP branch, but with the two-table DataSet serialized to
                ' xmlstr instead of the object.
                If wsSvc.CreateStamTabelRecord(txtPartnerKey.Text, txtOmgevingsCode.Text, txtSessionId.Text, xmlstr, txtNrNieuw.Text, errormsg) = False Then
                    MsgBox("debiteur aangemaakt mislukt: " + errormsg)
                    Exit Select
                Else
                    MsgBox("debiteur aangemaakt, deb.nr: " + txtNrNieuw.Text)
                    txtDebNr.Text = txtNrNieuw.Text
                End If
            Case "API"
                Dim data As New NameValueCollection
                data.Add("partnerkey", txtPartnerKey.Text)
                data.Add("omgevingscode", txtOmgevingsCode.Text)
                data.Add("ACTIE", "CREATESTAMTABELRECORD")
                data.Add("SESSIONID", txtSessionId.Text)
                Dim xmlDataset As New DataSet
                Dim ParTable As DataTable
                ParTable = xmlDataset.Tables.Add()
                ParTable.TableName = "METADATA"
                ParTable.Columns.Add("TABLE", GetType(String)).DefaultValue = "DEB"
                Dim ParRow As DataRow = ParTable.NewRow()
                ParTable.Rows.Add(ParRow)
                ParTable = xmlDataset.Tables.Add()
                ParTable.TableName = "DATA"
                ParTable.Columns.Add("ZKSL", GetType(String)).DefaultValue = txtZKSLNieuw.Text
                ParRow = ParTable.NewRow()
                ParTable.Rows.Add(ParRow)
                Dim sw As New System.IO.StringWriter
                xmlDataset.WriteXml(sw)
                Dim CreateStamtabelInstructie As String = sw.ToString()
                ' Create sends its instruction under STAMTABEL, whereas delete uses MUTATIE and
                ' the queries use SELECTIE.
                data.Add("STAMTABEL", CreateStamtabelInstructie)
                Try
                    Using wc As New System.Net.WebClient
                        Dim result As Byte() = wc.UploadValues(My.Settings.ixrivex_ws1_api, "post", data)
                        Dim responsebody As String = System.Text.Encoding.UTF8.GetString(result)
                        Dim ResultDataset As New DataSet
                        Try
                            ResultDataset.ReadXml(New XmlTextReader(New StringReader(responsebody)) With {.DtdProcessing = DtdProcessing.Prohibit})
                            If ResultDataset.Tables.Contains("ERROR") Then
                                MsgBox("Debiteur aangemaakt mislukt: " + ResultDataset.Tables("ERROR").Rows(0).Item("MESSAGE"))
                                Exit Sub
                            Else
                                ' The new key is read from the first row of the reply's TABEL
                                ' table, column PRIMARYKEY. If that table is missing, the lookup
                                ' throws and the inner Catch reports it with the invalid-XML
                                ' message.
                                txtNrNieuw.Text = ResultDataset.Tables("TABEL").Rows(0).Item("PRIMARYKEY")
                                MsgBox("Debiteur aangemaakt, deb.nr: " + txtNrNieuw.Text)
                                txtDebNr.Text = txtNrNieuw.Text
                            End If
                        Catch ex As Exception
                            MsgBox("return waarde is geen geldige XML: " + ex.ToString)
                            Exit Sub
                        End Try
                    End Using
                Catch ex As Exception
                    MsgBox(ex.ToString)
                End Try


        End Select
    End Sub

    ''' <summary>
    ''' Looks up the open item of one creditor invoice: table CREOPP, fields SALDO, DATVERV and
    ''' DATLSTBET, filtered on CRE and FACT from txtCreNrInfo and txtFactNrInfo. The DATA table of
    ''' the reply is shown in DataGridView4.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button2.Click
        If String.IsNullOrEmpty(txtSessionId.Text) Then
            MsgBox("SessionId is leeg.")
            Exit Sub
        End If

        Select Case combometh.SelectedItem
            Case "SOAP"
                Dim wsSvc As New GarneBex.GarneBexService
                Dim errormsg As String = ""
                Dim ResultDataset As New DataSet
                Dim ParSoapDataset As New DataSet
                Dim ParTable As DataTable
                ParTable = ParSoapDataset.Tables.Add()
                ParTable.Columns.Add("TABLE", GetType(String)).DefaultValue = "CREOPP"
                ' Three field names joined by tabs travel as one string in one column.
                ParTable.Columns.Add("SELECTFIELDS", GetType(String)).DefaultValue = "SALDO" & TAB & "DATVERV" & TAB & "DATLSTBET"
                ParTable.Columns.Add("WHEREFIELDS", GetType(String)).DefaultValue = "CRE" & TAB & "FACT"
                ParTable.Columns.Add("WHEREOPERATORS", GetType(String)).DefaultValue = "=" & TAB & "="
                ' WHEREFIELDS, WHEREOPERATORS and WHEREVALUES each hold two tab-separated entries
                ' in the same order. With creditor 200 and invoice 55, the values string is 200, a
                ' tab, then 55, lined up against CRE and FACT. A tab typed into either box would
                ' add an extra entry.
                ParTable.Columns.Add("WHEREVALUES", GetType(String)).DefaultValue = txtCreNrInfo.Text & TAB & txtFactNrInfo.Text
                ParTable.Columns.Add("ORDERBY", GetType(String)).DefaultValue = "FACT"
                ' MAXRESULT 0, PAGESIZE 1 and SELECTPAGE 1 go as integers; all three branches here
                ' and Button3_Click send these same values.
                ParTable.Columns.Add("MAXRESULT", GetType(Integer)).DefaultValue = 0
                ParTable.Columns.Add("PAGESIZE", GetType(Integer)).DefaultValue = 1
                ParTable.Columns.Add("SELECTPAGE", GetType(Integer)).DefaultValue = 1
                Dim ParRow As DataRow = ParTable.NewRow()
                ParTable.Rows.Add(ParRow)
                If wsSvc.GetStamtabelRecords(txtPartnerKey.Text, txtOmgevingsCode.Text, txtSessionId.Text, ParSoapDataset, ResultDataset, errormsg) = False Then
                    MsgBox("GetStamtabelRecords mislukt: " + errormsg)
                    Exit Select
                End If
                ' Clearing the columns before rebinding drops the columns generated for the
                ' previous table, so the grid builds them again for the new one.
                DataGridView4.Columns.Clear()
                ' Tables("DATA") gives Nothing when the reply has no such table, which leaves the
                ' grid without data.
                DataGridView4.DataSource = ResultDataset.Tables("DATA")
            Case "XML"
                Dim wsSvc As New ws1_xml.ws1_xml
                Dim errormsg As String = ""
                Dim ResultXml As String = ""
                Dim ParXmlDataset As New DataSet
                Dim ParTable As DataTable
                ParTable = ParXmlDataset.Tables.Add()
                ParTable.Columns.Add("TABLE", GetType(String)).DefaultValue = "CREOPP"
                ParTable.Columns.Add("SELECTFIELDS", GetType(String)).DefaultValue = "SALDO" & TAB & "DATVERV" & TAB & "DATLSTBET"
                ParTable.Columns.Add("WHEREFIELDS", GetType(String)).DefaultValue = "CRE" & TAB & "FACT"
                ParTable.Columns.Add("WHEREOPERATORS", GetType(String)).DefaultValue = "=" & TAB & "="
                ParTable.Columns.Add("WHEREVALUES", GetType(String)).DefaultValue = txtCreNrInfo.Text & TAB & txtFactNrInfo.Text
                ParTable.Columns.Add("ORDERBY", GetType(String)).DefaultValue = "FACT"
                ParTable.Columns.Add("MAXRESULT", GetType(Integer)).DefaultValue = 0
                ParTable.Columns.Add("PAGESIZE", GetType(Integer)).DefaultValue = 1
                ParTable.Columns.Add("SELECTPAGE", GetType(Integer)).DefaultValue = 1
                Dim ParRow As DataRow = ParTable.NewRow()
                ParTable.Rows.Add(ParRow)
                Dim xmlinstructie As New System.IO.StringWriter
                ParXmlDataset.WriteXml(xmlinstructie)
                ' The XML proxy returns the result as XML text in ResultXml, which is parsed into
                ' a DataSet below.
                If wsSvc.GetStamtabelRecords(txtPartnerKey.Text, txtOmgevingsCode.Text, txtSessionId.Text, xmlinstructie.ToString, ResultXml, errormsg) = False Then
                    MsgBox("GetStamtabelRecords mislukt: " + errormsg)
                    Exit Select
                End If
                Dim ResultDataset As New DataSet
                ' XmlResolver is set to Nothing, so external references in the reply are not
                ' fetched while it is parsed.
                ResultDataset.ReadXml(New XmlTextReader(New StringReader(ResultXml)) With {.XmlResolver = Nothing})
                DataGridView4.Columns.Clear()
                DataGridView4.DataSource = ResultDataset.Tables("DATA")
            Case "API"
                Dim data As New NameValueCollection
                data.Add("partnerkey", txtPartnerKey.Text)
                data.Add("omgevingscode", txtOmgevingsCode.Text)
                data.Add("ACTIE", "GETSTAMTABELRECORDS")
                data.Add("SESSIONID", txtSessionId.Text)
                Dim ParTable As DataTable
                ' A standalone DataTable is built here and a copy added to a DataSet. Being
                ' unnamed, it is named Table1 there, the same name that Tables.Add() gives in the
                ' other branches, so the serialized selection has the same element names.
                ParTable = New DataTable
                ParTable.Columns.Add("TABLE", GetType(String)).DefaultValue = "CREOPP"
                ParTable.Columns.Add("SELECTFIELDS", GetType(String)).DefaultValue = "SALDO" & TAB & "DATVERV" & TAB & "DATLSTBET"
                ParTable.Columns.Add("WHEREFIELDS", GetType(String)).DefaultValue = "CRE" & TAB & "FACT"
                ParTable.Columns.Add("WHEREOPERATORS", GetType(String)).DefaultValue = "=" & TAB & "="
                ParTable.Columns.Add("WHEREVALUES", GetType(String)).DefaultValue = txtCreNrInfo.Text & TAB & txtFactNrInfo.Text
                ParTable.Columns.Add("ORDERBY", GetType(String)).DefaultValue = "FACT"
                ParTable.Columns.Add("MAXRESULT", GetType(Integer)).DefaultValue = 0
                ParTable.Columns.Add("PAGESIZE", GetType(Integer)).DefaultValue = 1
                ParTable.Columns.Add("SELECTPAGE", GetType(Integer)).DefaultValue = 1
                Dim ParRow As DataRow = ParTable.NewRow()
                ParTable.Rows.Add(ParRow)
                Dim SelectieDataset As New DataSet
                SelectieDataset.Tables.Add(ParTable.Copy)
                Dim writer As New System.IO.StringWriter
                SelectieDataset.WriteXml(writer)
                Dim xmlSelectie As String = writer.ToString()
                ' The selection XML goes under SELECTIE, next to the credentials and ACTIE
                ' GETSTAMTABELRECORDS.
                data.Add("SELECTIE", xmlSelectie)
                Try
                    Using wc As New System.Net.WebClient
                        Dim result As Byte() = wc.UploadValues(My.Settings.ixrivex_ws1_api, "post", data)
                        Dim responsebody As String = System.Text.Encoding.UTF8.GetString(result)
                        Dim ResultDataset As New DataSet
                        Try
                            ResultDataset.ReadXml(New XmlTextReader(New StringReader(responsebody)) With {.DtdProcessing = DtdProcessing.Prohibit})
                            If ResultDataset.Tables.Contains("ERROR") Then
                                MsgBox("Keepsession mislukt: " + ResultDataset.Tables("ERROR").Rows(0).Item("MESSAGE"))
                                Exit Sub
                            End If
                            DataGridView4.Columns.Clear()
                            DataGridView4.DataSource = ResultDataset.Tables("DATA")
                        Catch ex As Exception
                            MsgBox("return waarde is geen geldige XML: " + ex.ToString)
                            Exit Sub
                        End Try
                    End Using
                Catch ex As Exception
                    MsgBox(ex.ToString)
                End Try
        End Select
    End Sub

    ''' <summary>
    ''' Lists the bookings (table BOE) of one invoice, selected by year, journal and internal
    ''' invoice number and ordered by RG, in DataGridView6. This handler always calls the SOAP
    ''' proxy, whatever combometh holds.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button3.Click
        If String.IsNullOrEmpty(txtSessionId.Text) Then
            MsgBox("SessionId is leeg.")
            Exit Sub
        End If
        ' All four inputs must be filled because each supplies one entry of the three-part filter
        ' or the session.
        If String.IsNullOrEmpty(txtOphJr.Text) Then
            MsgBox("Jaar is leeg.")
            Exit Sub
        End If
        If String.IsNullOrEmpty(txtOphDagb.Text) Then
            MsgBox("Dagboek is leeg.")
            Exit Sub
        End If
        If String.IsNullOrEmpty(txtOphFactNr.Text) Then
            MsgBox("Intern factuurnummer is leeg.")
            Exit Sub
        End If

        Dim wsSvc As New GarneBex.GarneBexService
        Dim errormsg As String = ""
        Dim ResultDataset As New DataSet
        Dim ParSoapDataset As New DataSet
        Dim ParTable As DataTable
        'BOE
        ParTable = ParSoapDataset.Tables.Add()
        ParTable.Columns.Add("TABLE", GetType(String)).DefaultValue = "BOE"
        ParTable.Columns.Add("SELECTFIELDS", GetType(String)).DefaultValue = "DAGB" & TAB & "JR" & TAB & "PN" & TAB & "RG" & TAB & "BEDRBOEK"
        ParTable.Columns.Add("WHEREFIELDS", GetType(String)).DefaultValue = "JR" & TAB & "DAGB" & TAB & "FACT"
        ParTable.Columns.Add("WHEREOPERATORS", GetType(String)).DefaultValue = "=" & TAB & "=" & TAB & "="
        ' The three where lists line up as JR = year, DAGB = journal and FACT = invoice number,
        ' each joined by tabs in that order; with year J, journal D and invoice F, the values
        ' string is J, tab, D, tab, F.
        ParTable.Columns.Add("WHEREVALUES", GetType(String)).DefaultValue = txtOphJr.Text & TAB & txtOphDagb.Text & TAB & txtOphFactNr.Text
        ParTable.Columns.Add("ORDERBY", GetType(String)).DefaultValue = "RG"
        ParTable.Columns.Add("MAXRESULT", GetType(Integer)).DefaultValue = 0
        ParTable.Columns.Add("PAGESIZE", GetType(Integer)).DefaultValue = 1
        ParTable.Columns.Add("SELECTPAGE", GetType(Integer)).DefaultValue = 1
        Dim ParRow As DataRow = ParTable.NewRow()
        ParTable.Rows.Add(ParRow)
        If wsSvc.GetStamtabelRecords(txtPartnerKey.Text, txtOmgevingsCode.Text, txtSessionId.Text, ParSoapDataset, ResultDataset, errormsg) = False Then
            MsgBox("GetStamtabelRecords mislukt: " + errormsg)
            Exit Sub
        End If
        DataGridView6.Columns.Clear()
        DataGridView6.DataSource = ResultDataset.Tables("DATA")
    End Sub


    ''' <summary>
    ''' Requests period balances (GetAdmInfo with TABLE PERIODESALDI) for the years txtJrVanaf to
    ''' txtJrTm and period txtPn, and binds the reply's PERIODESALDI table to datagrid_proefsaldi.
    ''' Only the SOAP proxy is used here.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button5.Click
        Dim GetAdmInfoPeriodeSaldo As New DataSet
        Dim ParTable As DataTable
        ParTable = GetAdmInfoPeriodeSaldo.Tables.Add()
        ParTable.Columns.Add("TABLE", GetType(String)).DefaultValue = "PERIODESALDI"
        ParTable.Columns.Add("JRVANAF", GetType(String)).DefaultValue = txtJrVanaf.Text
        ParTable.Columns.Add("JRTM", GetType(String)).DefaultValue = txtJrTm.Text
        ' INTM is IN by default and TM when checktm is ticked; the two codes are sent exactly as
        ' written.
        Dim intmselect As String = "IN"
        If checktm.Checked Then
            intmselect = "TM"
        End If
        ParTable.Columns.Add("INTM", GetType(String)).DefaultValue = intmselect
        ParTable.Columns.Add("PN", GetType(String)).DefaultValue = txtPn.Text
        ' The currency is fixed to EUR; no control on the form changes it.
        ParTable.Columns.Add("VALUTA", GetType(String)).DefaultValue = "EUR"
        Dim pnRow As DataRow = ParTable.NewRow
        ParTable.Rows.Add(pnRow)
        Dim ResultPeriodeSaldoDataset As New DataSet
        Dim errormsg As String = ""
        Dim wsSvc As New GarneBex.GarneBexService
        ' The parameter DataSet, with its single row of defaults, is passed as it stands; a False
        ' return shows errormsg and leaves the grid unchanged.
        If wsSvc.GetAdmInfo(txtPartnerKey.Text, txtOmgevingsCode.Text, txtSessionId.Text, GetAdmInfoPeriodeSaldo, ResultPeriodeSaldoDataset, errormsg) = False Then
            MsgBox("GetAdmInfo mislukt: " + errormsg)
            Exit Sub
        End If
        datagrid_proefsaldi.Columns.Clear()
        datagrid_proefsaldi.DataSource = ResultPeriodeSaldoDataset.Tables("PERIODESALDI")
    End Sub

    ''' <summary>
    ''' Runs GetStamtabelRecords through the method chosen in combometh, with one selection row built
    ''' from these values (MUTDATE_VA only when it is filled), the way Button19_Click does it in its
    ''' three branches. Returns the reply with its DATA and METADATA tables, or Nothing after showing
    ''' the failure.
    ''' </summary>
    Private Function HaalStamtabelRecords(ByVal tabel As String, ByVal selectfields As String, ByVal wherefields As String, ByVal whereoperators As String, ByVal wherevalues As String, ByVal orderby As String, ByVal mutdate_va As String) As DataSet
        ' The session check comes first, so no selection is built and Nothing is returned after
        ' the message.
        If String.IsNullOrEmpty(txtSessionId.Text) Then
            MsgBox("SessionId is leeg.")
            Return Nothing
        End If

        ' The unnamed table is named Table1 when added to the DataSet, so its XML has the same
        ' shape as the selection in Button2_Click.
        Dim dt As New DataTable
        dt.Columns.Add("TABLE", GetType(String)).DefaultValue = tabel
        dt.Columns.Add("SELECTFIELDS", GetType(String)).DefaultValue = selectfields
        dt.Columns.Add("WHEREFIELDS", GetType(String)).DefaultValue = wherefields
        dt.Columns.Add("WHEREOPERATORS", GetType(String)).DefaultValue = whereoperators
        dt.Columns.Add("WHEREVALUES", GetType(String)).DefaultValue = wherevalues
        dt.Columns.Add("ORDERBY", GetType(String)).DefaultValue = orderby
        dt.Columns.Add("MAXRESULT", GetType(Integer)).DefaultValue = 0
        ' The paging values are 0 here, unlike the 1 and 1 sent by Button2_Click and
        ' Button3_Click.
        dt.Columns.Add("PAGESIZE", GetType(Integer)).DefaultValue = 0
        dt.Columns.Add("SELECTPAGE", GetType(Integer)).DefaultValue = 0
        ' The column exists only for a non-empty mutdate_va. Setting a string DefaultValue on a
        ' DateTime column converts it, so a value that cannot be read as a date throws here,
        ' before any request is sent. ToonFinancieel passes an empty string, so its selection has
        ' nine columns.
        If Not String.IsNullOrEmpty(mutdate_va) Then dt.Columns.Add("MUTDATE_VA", GetType(DateTime)).DefaultValue = mutdate_va
        ' The row is added after every column exists, so it takes all the defaults, including
        ' MUTDATE_VA when present.
        dt.Rows.Add(dt.NewRow)
        Dim selectie As New DataSet
        selectie.Tables.Add(dt)
        Dim sw As New StringWriter()
        ' The XML is produced before the transport is chosen; the SOAP branch ignores it and sends
        ' the DataSet, while the XML and API branches send this text.
        selectie.WriteXml(sw)

        ' Every branch fills this same DataSet, which the caller receives. Each Nothing return
        ' follows a message, except Case Else.
        Dim ds As New DataSet
        Select Case combometh.SelectedItem
            Case "SOAP"
                Dim ws1 As New GarneBex.GarneBexService
                Dim ws1retval As String = ""
                If Not ws1.GetStamtabelRecords(txtPartnerKey.Text, txtOmgevingsCode.Text, txtSessionId.Text, selectie, ds, ws1retval) Then
                    MsgBox("GetStamtabelRecords mislukt: " & ws1retval)
                    Return Nothing
                End If
            Case "XML"
                Dim ws1X As New ws1_xml.ws1_xml
                Dim xmlretval As String = ""
                Dim ws1retval As String = ""
                If Not ws1X.GetStamtabelRecords(txtPartnerKey.Text, txtOmgevingsCode.Text, txtSessionId.Text, sw.ToString(), xmlretval, ws1retval) Then
                    MsgBox("XML-GetStamTabelRecords mislukt: " & ws1retval)
                    Return Nothing
                End If
                ' The XML result text is parsed into ds with the resolver switched off, the same
                ' as in Button2_Click.
                ds.ReadXml(New XmlTextReader(New StringReader(xmlretval)) With {.XmlResolver = Nothing})
            Case "API"
                Dim data As New NameValueCollection
                data.Add("partnerkey", txtPartnerKey.Text)
                data.Add("omgevingscode", txtOmgevingsCode.Text)
                data.Add("ACTIE", "GETSTAMTABELRECORDS")
                data.Add("SESSIONID", txtSessionId.Text)
                data.Add("SELECTIE", sw.ToString())
                Try
                    Using wc As New System.Net.WebClient
                        Dim responsebody As String = System.Text.Encoding.UTF8.GetString(wc.UploadValues(My.Settings.ixrivex_ws1_api, "post", data))
                        Try
                            ds.ReadXml(New XmlTextReader(New StringReader(responsebody)) With {.XmlResolver = Nothing})
                            ' An ERROR table in the reply marks a failure; its first row's MESSAGE
                            ' is shown and Nothing is returned.
                            If ds.Tables.Contains("ERROR") Then
                                MsgBox("GetStamtabelrecords mislukt: " + ds.Tables("ERROR").Rows(0).Item("MESSAGE"))
                                Return Nothing
                            End If
                        Catch ex As Exception
                            MsgBox("return waarde is geen geldige XML: " + ex.ToString)
                            Return Nothing
                        End Try
                    End Using
                Catch ex As Exception
                    MsgBox(ex.ToString)
                    Return Nothing
                End Try
            ' With no transport selected, or an unknown one, the function returns Nothing without
            ' a message.
            Case Else
                Return Nothing
        End Select
        Return ds
    End Function

    ''' <summary>
    ''' Fetches one table of the Financieel tab into DataGridView1.
    ''' </summary>
    Private Sub ToonFinancieel(ByVal tabel As String)
        ' Empty select and where lists, ORDERBY NR and no mutation date. HaalStamtabelRecords has
        ' already reported any failure, so the grid is simply left as it was.
        Dim ds As DataSet = HaalStamtabelRecords(tabel, "", "", "", "", "NR", "")
        If ds Is Nothing Then Exit Sub
        DataGridView1.Columns.Clear()
        DataGridView1.DataSource = ds.Tables("DATA")
    End Sub

    Private Sub Button14_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button14.Click
        ToonFinancieel("DEB")
    End Sub

    ''' <summary>
    ''' Bound to both Button13 and Button4, so either button shows the CRE table.
    ''' </summary>
    Private Sub Button13_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button13.Click, Button4.Click
        ToonFinancieel("CRE")
    End Sub

    Private Sub btnGetStamtabelRecords_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnGetStamtabelRecords.Click
        ToonFinancieel("GRB")
    End Sub

    Private Sub Button10_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button10.Click
        ToonFinancieel("BETCOND")
    End Sub

    ''' <summary>
    ''' Runs GetAdmInfo over SOAP for one TABLE, as Button5_Click does it. Returns the reply, or
    ''' Nothing after showing the failure.
    ''' </summary>
    Private Function HaalAdmInfo(ByVal tabel As String) As DataSet
        Dim GetAdmInfoSelectie As New DataSet
        Dim ParTable As DataTable = GetAdmInfoSelectie.Tables.Add()
        ' The selection is one row with only TABLE set; Button1_Click then reads a reply table of
        ' the same name.
        ParTable.Columns.Add("TABLE", GetType(String)).DefaultValue = tabel
        ParTable.Rows.Add(ParTable.NewRow)
        Dim ResultDataset As New DataSet
        Dim errormsg As String = ""
        Dim wsSvc As New GarneBex.GarneBexService
        ' Unlike HaalStamtabelRecords, this goes over SOAP whatever combometh holds, and it does
        ' no session check of its own.
        If wsSvc.GetAdmInfo(txtPartnerKey.Text, txtOmgevingsCode.Text, txtSessionId.Text, GetAdmInfoSelectie, ResultDataset, errormsg) = False Then
            MsgBox("GetAdmInfo mislukt: " + errormsg)
            Return Nothing
        End If
        Return ResultDataset
    End Function

    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Fills three grids from GetAdmInfo, one table each. grids and tabellen pair by index, so
        ' the two arrays must keep the same length and order.
        Dim grids As System.Windows.Forms.DataGridView() = {DataGridView2, DataGridView3, DataGridView5}
        Dim tabellen As String() = {"BASALG", "PERIODEDATUMS", "PERIODEINFO"}
        For i As Integer = 0 To tabellen.Length - 1
            Dim ds As DataSet = HaalAdmInfo(tabellen(i))
            ' The first failure stops the loop and leaves later grids with their previous
            ' contents; a failure on PERIODEDATUMS, for example, leaves DataGridView3 and
            ' DataGridView5 unchanged.
            If ds Is Nothing Then Exit Sub
            grids(i).Columns.Clear()
            ' Each grid binds the reply table named like the requested one, such as BASALG for
            ' DataGridView2.
            grids(i).DataSource = ds.Tables(tabellen(i))
        Next
    End Sub

    ''' <summary>
    ''' Creates a sample sales order for debtor 10000 with two lines, through the chosen method, and
    ''' shows the new order number in txtOrdNr.
    ''' </summary>
    Private Sub ButtonVerkord_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonVerkord.Click
        If String.IsNullOrEmpty(txtSessionId.Text) Then
            MsgBox("SessionId is leeg.")
            Exit Sub
        End If

        ' The order is two tables: VRKORD with one header row and VRKORDREG with one row per order
        ' line. The table names become the element names in the XML.
        Dim Verkooporder As New DataSet
        Dim kop As DataTable = Verkooporder.Tables.Add
        kop.TableName = "VRKORD"
        ' Header values come in through column defaults, as in the other requests, so the NewRow
        ' below gets debtor 10000 and the description.
        kop.Columns.Add("DEB", GetType(Integer)).DefaultValue = 10000
        kop.Columns.Add("OMSCHR", GetType(String)).DefaultValue = "Voorbeeld verkooporder"
        kop.Rows.Add(kop.NewRow)
        Dim regels As DataTable = Verkooporder.Tables.Add
        regels.TableName = "VRKORDREG"
        regels.Columns.Add("ART", GetType(String))
        regels.Columns.Add("AANTAL", GetType(Integer))
        ' Rows.Add with values fills columns in the order they were added, ART then AANTAL: two of
        ' article 00011-009 and one of W001.
        regels.Rows.Add("00011-009", 2)
        regels.Rows.Add("W001", 1)
        Dim sw As New StringWriter()
        Verkooporder.WriteXml(sw)
        ' Serialized once for the XML and API branches; the SOAP branch sends the DataSet itself.
        Dim verkooporderxml As String = sw.ToString

        ' Starts at 0. Each branch shows ordnr as the order number after a successful SOAP or XML
        ' call.
        Dim ordnr As Integer = 0
        Dim errormsg As String = ""
        Select Case combometh.SelectedItem
            Case "SOAP"
                Dim wsSvc As New GarneBex.GarneBexService
                If wsSvc.CreateVerkoopOrder(txtPartnerKey.Text, txtOmgevingsCode.Text, txtSessionId.Text, Verkooporder, ordnr, errormsg) = False Then
                    MsgBox("Verkooporder aanmaken mislukt: " + errormsg)
                    Exit Sub
                End If
                txtOrdNr.Text = ordnr.ToString
            Case "XML"
                Dim wsSvc As New ws1_xml.ws1_xml
                If wsSvc.CreateVerkoopOrder(txtPartnerKey.Text, txtOmgevingsCode.Text, txtSessionId.Text, verkooporderxml, ordnr, errormsg) = False Then
                    MsgBox("Verkooporder aanmaken mislukt: " + errormsg)
                    Exit Sub
                End If
                txtOrdNr.Text = ordnr.ToString
            Case "API"
                Dim data As New NameValueCollection
                data.Add("partnerkey", txtPartnerKey.Text)
                data.Add("omgevingscode", txtOmgevingsCode.Text)
                data.Add("ACTIE", "CREATEVERKOOPORDER")
                data.Add("SESSIONID", txtSessionId.Text)
                ' The order XML goes under VERKOOPORDER, next to the credentials and ACTIE
                ' CREATEVERKOOPORDER.
                data.Add("VERKOOPORDER", verkooporderxml)
                Try
                    Using wc As New System.Net.WebClient
                        Dim responsebody As String = System.Text.Encoding.UTF8.GetString(wc.UploadValues(My.Settings.ixrivex_ws1_api, "post", data))
                        Dim ResultDataset As New DataSet
                        Try
                            ResultDataset.ReadXml(New XmlTextReader(New StringReader(responsebody)) With {.XmlResolver = Nothing})
                            If ResultDataset.Tables.Contains("ERROR") Then
                                MsgBox("Verkooporder aanmaken mislukt: " + ResultDataset.Tables("ERROR").Rows(0).Item("MESSAGE"))
                                Exit Sub
                            End If
                            ' The API reply carries the number in the first row of its VRKORD
                            ' table, column ORDNR. A reply without that table throws here and the
                            ' inner Catch reports it.
                            txtOrdNr.Text = ResultDataset.Tables("VRKORD").Rows(0).Item("ORDNR")
                        Catch ex As Exception
                            MsgBox("return waarde is geen geldige XML: " + ex.ToString)
                            Exit Sub
                        End Try
                    End Using
                Catch ex As Exception
                    MsgBox(ex.ToString)
                End Try
        End Select
    End Sub

End Class
