' Three button handlers send requests to a remote service through one of three transports picked
' in combometh: a SOAP proxy that exchanges DataSets, an XML proxy that exchanges DataSets
' serialized to strings, or an HTTP form POST to the URL in My.Settings.ixrivex_ws1_api. Button19
' reads GRBMUT records using a one-row selection table, binds the returned DATA table to
' DataGridView7 and writes counts from METADATA into LabelArt. Button20 and Button21 each build a
' two-table METADATA/DATA DataSet that describes one new ART or INCMANDAAT record and send it for
' creation. After a create, txtNrNieuw holds the new key, which is also copied into txtDebNr.
' Button20 and Button21 stop when txtSessionId is empty, and so do the SOAP and XML paths of
' Button19.
Imports System.Net
Imports System.IO
Imports System.Xml
Imports System.IO.TextReader
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub Button19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button19.Click
        DataGridViewArt.Columns.Clear()
        Dim maxresult As Integer
        Dim whereoperators As String
        Dim orderby As String
        Dim wherevalues As String
        Dim selectfields As String
        Dim wherefields As String
        Dim tabel As String = "GRBMUT"
        Dim selectie As DataSet
        Dim ds1 As DataSet
        Dim dr As DataRow

        ' The select list is a single string with the field names separated by TAB. The where
        ' strings stay empty, so no filter is sent, and the rows are ordered by PN.
        selectfields = "JR" & TAB & "PN" & TAB & "DAGB" & TAB & "RG" & TAB & "BEDR" & TAB & "BOE_OMSCHR"
        maxresult = 0
        orderby = "PN"
        wherevalues = ""
        whereoperators = ""
        wherefields = ""
        ' ds1 is created before the Select so that the count block after End Select can test it on
        ' every path. It stays without tables if a call fails or if combometh holds none of the
        ' three values.
        ds1 = New DataSet()
        ' SelectedItem is an Object and is compared to each string. When nothing is selected, no
        ' case matches and no request is made.
        Select Case combometh.SelectedItem
            Case "SOAP"
                If String.IsNullOrEmpty(txtSessionId.Text) Then
                    MsgBox("SessionId is leeg.")
                    Exit Sub
                End If

                Dim ws1 As New GarneBex.GarneBexService
                Dim ws1retval As String = ""
                Dim dt As DataTable

                ' Every column gets a default value, so the single NewRow added below carries the
                ' whole query: TABLE=GRBMUT, ORDERBY=PN, MAXRESULT=0, PAGESIZE=0, SELECTPAGE=0.
                selectie = New DataSet
                dt = selectie.Tables.Add
                dt.Columns.Add("TABLE", GetType(String)).DefaultValue = tabel
                dt.Columns.Add("SELECTFIELDS", GetType(String)).DefaultValue = selectfields
                dt.Columns.Add("WHEREFIELDS", GetType(String)).DefaultValue = wherefields
                dt.Columns.Add("WHEREOPERATORS", GetType(String)).DefaultValue = whereoperators
                dt.Columns.Add("WHEREVALUES", GetType(String)).DefaultValue = wherevalues
                dt.Columns.Add("ORDERBY", GetType(String)).DefaultValue = orderby
                dt.Columns.Add("MAXRESULT", GetType(Integer)).DefaultValue = maxresult
                dt.Columns.Add("PAGESIZE", GetType(Integer)).DefaultValue = 0
                dt.Columns.Add("SELECTPAGE", GetType(Integer)).DefaultValue = 0
                dr = dt.NewRow
                dt.Rows.Add(dr)
                ' The SOAP proxy takes the selection DataSet as it is and receives ds1. The
                ' message in ws1retval is shown only when the call returns False.
                If Not ws1.GetStamtabelRecords(txtPartnerKey.Text, txtOmgevingsCode.Text, txtSessionId.Text, selectie, ds1, ws1retval) Then
                    MsgBox("GetStamtabelRecords mislukt: " & ws1retval)
                Else
                    DataGridView7.Columns.Clear()
                    ' If ds1 has no DATA table, the indexer returns Nothing and the grid is left
                    ' without a data source.
                    DataGridView7.DataSource = ds1.Tables("DATA")

                End If
            Case "XML"
                Dim ws1X As New ws1_xml.ws1_xml
                Dim xmlretval As String = ""


                If String.IsNullOrEmpty(txtSessionId.Text) Then
                    MsgBox("SessionId is leeg.")
                    Exit Sub
                End If
                Dim ws1retval As String = ""
                Dim dt As DataTable

                ' The XML path builds the same parameter row, but as a standalone table that is
                ' then copied into dsx. WriteXml gives the selection as one XML string wrapped in
                ' the DataSet element.
                dt = New DataTable
                dt.Columns.Add("TABLE", GetType(String)).DefaultValue = tabel
                dt.Columns.Add("SELECTFIELDS", GetType(String)).DefaultValue = selectfields
                dt.Columns.Add("WHEREFIELDS", GetType(String)).DefaultValue = wherefields
                dt.Columns.Add("WHEREOPERATORS", GetType(String)).DefaultValue = whereoperators
                dt.Columns.Add("WHEREVALUES", GetType(String)).DefaultValue = wherevalues
                dt.Columns.Add("ORDERBY", GetType(String)).DefaultValue = orderby
                dt.Columns.Add("MAXRESULT", GetType(Integer)).DefaultValue = maxresult
                dt.Columns.Add("PAGESIZE", GetType(Integer)).DefaultValue = 0
                dt.Columns.Add("SELECTPAGE", GetType(Integer)).DefaultValue = 0
                Dim drx As DataRow = dt.NewRow
                dt.Rows.Add(drx)

                Dim dsx As New DataSet
                dsx.Tables.Add(dt.Copy)
                Dim sw As New StringWriter()
                dsx.WriteXml(sw)
                Dim selectiexml As String = sw.ToString()

                ' Unlike the SOAP path, this call takes its credentials from the fields partnerkey
                ' and omgevingscode_demoadministratie instead of the text boxes.
                If Not ws1X.GetStamtabelRecords(partnerkey, omgevingscode_demoadministratie, txtSessionId.Text, selectiexml, xmlretval, ws1retval) Then
                    MsgBox("XML-GetStamTabelRecords mislukt: " & ws1retval)
                Else
                    ' The reply string is parsed into ds1. With XmlResolver set to Nothing, the
                    ' reader does not fetch any external resource that the reply refers to.
                    ds1.ReadXml(New XmlTextReader(New StringReader(xmlretval)) With {.XmlResolver = Nothing})
                    DataGridView7.Columns.Clear()
                    DataGridView7.DataSource = ds1.Tables("DATA")
                End If


            Case "API"
                ' The API path does not check txtSessionId. Whatever the box holds is posted as
                ' SESSIONID next to the action name GETSTAMTABELRECORDS.
                Dim data As New System.Collections.Specialized.NameValueCollection
                data.Add("partnerkey", txtPartnerKey.Text)
                data.Add("omgevingscode", txtOmgevingsCode.Text)
                data.Add("ACTIE", "GETSTAMTABELRECORDS")
                data.Add("SESSIONID", txtSessionId.Text)

                Dim dt As DataTable

                dt = New DataTable
                dt.Columns.Add("TABLE", GetType(String)).DefaultValue = tabel
                dt.Columns.Add("SELECTFIELDS", GetType(String)).DefaultValue = selectfields
                dt.Columns.Add("WHEREFIELDS", GetType(String)).DefaultValue = wherefields
                dt.Columns.Add("WHEREOPERATORS", GetType(String)).DefaultValue = whereoperators
                dt.Columns.Add("WHEREVALUES", GetType(String)).DefaultValue = wherevalues
                dt.Columns.Add("ORDERBY", GetType(String)).DefaultValue = orderby
                dt.Columns.Add("MAXRESULT", GetType(Integer)).DefaultValue = maxresult
                ' Only this path sends paging values other than zero: 500 for PAGESIZE and 1 for
                ' SELECTPAGE. The label below then compares the rows on the page with RECORDCOUNT
                ' and TOTALPAGES.
                dt.Columns.Add("PAGESIZE", GetType(Integer)).DefaultValue = 500
                dt.Columns.Add("SELECTPAGE", GetType(Integer)).DefaultValue = 1
                Dim drxapi As DataRow = dt.NewRow
                dt.Rows.Add(drxapi)
                Dim dsapix As New DataSet
                dsapix.Tables.Add(dt.Copy)
                Dim sw As New StringWriter()
                dsapix.WriteXml(sw)
                Dim selectiexml As String = sw.ToString()
                data.Add("SELECTIE", selectiexml)
                Try
                    Using wc As New System.Net.WebClient
                        Dim byteArray As Byte()

                        ' UploadValues form-encodes the collection, posts it to the configured URL
                        ' and returns the raw reply bytes, which are decoded as UTF-8. A
                        ' non-success HTTP status raises an exception that the outer Catch
                        ' handles.
                        byteArray = wc.UploadValues(My.Settings.ixrivex_ws1_api, "post", data)
                        Dim response As String

                        response = System.Text.Encoding.UTF8.GetString(byteArray)
                        Dim ds1API As New DataSet
                        Try
                            ' The reply is parsed twice. The throwaway ds1API is used only to look
                            ' for an ERROR table, and ds1 is filled only when there is none, so on
                            ' a service error ds1 stays empty and the block after End Select is
                            ' skipped.
                            ds1API.ReadXml(New XmlTextReader(New StringReader(response)) With {.XmlResolver = Nothing})

                            If ds1API.Tables.Contains("ERROR") Then
                                MsgBox("GetStamtabelrecords mislukt: " + ds1API.Tables("ERROR").Rows(0).Item("MESSAGE"))
                            Else
                                ds1.ReadXml(New XmlTextReader(New StringReader(response)) With {.XmlResolver = Nothing})

                                DataGridView7.Columns.Clear()
                                DataGridView7.DataSource = ds1.Tables("DATA")


                                ' The RECORDCOUNT value from the reply is compared with 0
                                ' late-bound. For example, RECORDCOUNT 1234 with 500 DATA rows and
                                ' TOTALPAGES 3 gives "Aantal records op pagina: 500. Totaal aantal
                                ' records: 1234, aantal pages: 3". The block after End Select
                                ' writes the same text again.
                                If ds1.Tables("METADATA").Rows(0).Item("RECORDCOUNT") = 0 Then
                                    LabelArt.Text = "Totaal aantal records: " + ds1.Tables("METADATA").Rows(0).Item("RECORDCOUNT").ToString
                                Else
                                    LabelArt.Text = "Aantal records op pagina: " + ds1.Tables("DATA").Rows.Count.ToString + ". Totaal aantal records: " + ds1.Tables("METADATA").Rows(0).Item("RECORDCOUNT").ToString + ", aantal pages: " + ds1.Tables("METADATA").Rows(0).Item("TOTALPAGES").ToString
                                End If

                            End If
                        Catch ex As Exception
                            ' This Catch is reached by a parse failure and also by any exception
                            ' raised while reading the reply, such as a missing METADATA table. In
                            ' every one of these cases the message says the XML is invalid.
                            MsgBox("return waarde is geen geldige XML: " + ex.ToString)
                            Exit Try
                        End Try
                    End Using
                Catch ex As Exception
                    ' A failed upload, including an HTTP error status raised by WebClient, ends
                    ' here with its message, and ds1 has no tables.
                    MsgBox(ex.ToString)
                    Exit Try
                End Try
        End Select

        ' This block runs for all three transports and lies outside every Try. It assumes that
        ' whenever ds1 has any table, it also has a METADATA table with at least one row and a
        ' DATA table.
        If ds1.Tables.Count > 0 Then
            If ds1.Tables("METADATA").Rows(0).Item("RECORDCOUNT") = 0 Then
                LabelArt.Text = "Totaal aantal records: " + ds1.Tables("METADATA").Rows(0).Item("RECORDCOUNT").ToString
            Else
                LabelArt.Text = "Aantal records op pagina: " + ds1.Tables("DATA").Rows.Count.ToString + ". Totaal aantal records: " + ds1.Tables("METADATA").Rows(0).Item("RECORDCOUNT").ToString + ", aantal pages: " + ds1.Tables("METADATA").Rows(0).Item("TOTALPAGES").ToString
            End If
        End If
    End Sub

    ''' <summary>
    ''' Creates one ART record with fixed sample values through the transport chosen in combometh.
    ''' </summary>
    Private Sub Button20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button20.Click
        Dim tabel As String
        If String.IsNullOrEmpty(txtSessionId.Text) Then
            MsgBox("SessionId is leeg.")
            Exit Sub
        End If

        tabel = "ART"
        Dim ds_Art As New DataSet
        Dim dt_ART As DataTable = ds_Art.Tables.Add
        ' The first table, METADATA, names the target table in its TABLE column. Its single row
        ' takes "ART" from the default.
        dt_ART.TableName = "METADATA"

        dt_ART.Columns.Add("TABLE", GetType(String)).DefaultValue = tabel
        Dim dr_ART As DataRow = dt_ART.NewRow
        dt_ART.Rows.Add(dr_ART)

        Dim dt_ART_Data As DataTable = ds_Art.Tables.Add()
        dt_ART_Data.TableName = "DATA"
        ' The DATA row also gets all its values from column defaults. Every field except KDR and
        ' KPL is a string, so VERKPR goes out as the text "5,00" with a comma.
        dt_ART_Data.Columns.Add("NR", GetType(String)).DefaultValue = "123456"
        dt_ART_Data.Columns.Add("ZKSL", GetType(String)).DefaultValue = "Test werksoort"
        dt_ART_Data.Columns.Add("ARTGRP", GetType(String)).DefaultValue = "1"
        dt_ART_Data.Columns.Add("CATEGORIE", GetType(String)).DefaultValue = "W"
        dt_ART_Data.Columns.Add("BLOKDECL", GetType(String)).DefaultValue = "N"
        dt_ART_Data.Columns.Add("VERKPR", GetType(String)).DefaultValue = "5,00"
        dt_ART_Data.Columns.Add("KDR", GetType(Integer)).DefaultValue = 1
        dt_ART_Data.Columns.Add("KPL", GetType(Integer)).DefaultValue = 2
        dt_ART_Data.Columns.Add("DECTYPE", GetType(String)).DefaultValue = "consultancy"
        Dim dr_ART_Data As DataRow = dt_ART_Data.NewRow
        dt_ART_Data.Rows.Add(dr_ART_Data)

        Select Case combometh.SelectedItem
            Case "SOAP"

                Dim ws1 As New GarneBex.GarneBexService
                Dim ws1retval As String = ""

                ' The SOAP proxy receives the DataSet itself. The success message and txtDebNr
                ' both use whatever txtNrNieuw holds after the call returns.
                If Not ws1.CreateStamTabelRecord(txtPartnerKey.Text, txtOmgevingsCode.Text, txtSessionId.Text, ds_Art, txtNrNieuw.Text, ws1retval) Then
                    MsgBox("Artikel aangemaakt mislukt: " & ws1retval)
                Else
                    MsgBox("Artikel aangemaakt, nr: " & txtNrNieuw.Text)
                    txtDebNr.Text = txtNrNieuw.Text
                End If
            Case "XML"


                If String.IsNullOrEmpty(txtSessionId.Text) Then
                    MsgBox("SessionId is leeg.")
                    Exit Sub
                End If
                Dim ws1 As New ws1_xml.ws1_xml
                Dim xmlretval As String = ""
                Dim sw As New StringWriter()
                ' WriteXml turns the whole DataSet into one document that holds both the METADATA
                ' and the DATA element. That document is the STAMTABEL string sent by the XML and
                ' API paths.
                ds_Art.WriteXml(sw)
                Dim stamtabel As String = sw.ToString()
                If Not ws1.CreateStamTabelRecord(txtPartnerKey.Text, txtOmgevingsCode.Text, txtSessionId.Text, stamtabel, txtNrNieuw.Text, xmlretval) Then
                    MsgBox("Artikel aangemaakt mislukt: " & xmlretval)
                Else
                    MsgBox("Artikel aangemaakt, nr: " & txtNrNieuw.Text)
                    txtDebNr.Text = txtNrNieuw.Text
                End If
            Case "API"
                Dim data As New System.Collections.Specialized.NameValueCollection
                data.Add("partnerkey", txtPartnerKey.Text)
                data.Add("omgevingscode", txtOmgevingsCode.Text)
                ' This is the same form POST as in Button19_Click, but with the action
                ' CREATESTAMTABELRECORD. The record travels in the STAMTABEL field instead of
                ' SELECTIE.
                data.Add("ACTIE", "CREATESTAMTABELRECORD")
                data.Add("SESSIONID", txtSessionId.Text)
                Dim sw As New StringWriter()
                ds_Art.WriteXml(sw)
                Dim stamtabel As String = sw.ToString()
                data.Add("STAMTABEL", stamtabel)

                Try
                    Using wc As New System.Net.WebClient
                        Dim byteArray As Byte()

                        byteArray = wc.UploadValues(My.Settings.ixrivex_ws1_api, "post", data)
                        Dim response As String

                        response = System.Text.Encoding.UTF8.GetString(byteArray)
                        Dim ds1API As New DataSet
                        Try
                            ' The reply is parsed once here. An ERROR table means the create
                            ' failed, and otherwise the new key is read from the reply.
                            ds1API.ReadXml(New XmlTextReader(New StringReader(response)) With {.XmlResolver = Nothing})

                            If ds1API.Tables.Contains("ERROR") Then
                                MsgBox("Artikel aangemaakt mislukt: " + ds1API.Tables("ERROR").Rows(0).Item("MESSAGE"))
                            Else
                                ' The new key comes from the PRIMARYKEY column of the first row of
                                ' the TABEL table. If that table is absent, the exception ends in
                                ' the Catch below.
                                txtNrNieuw.Text = ds1API.Tables("TABEL").Rows(0).Item("PRIMARYKEY")
                                MsgBox("Artikel aangemaakt, nr: " & txtNrNieuw.Text)
                                txtDebNr.Text = txtNrNieuw.Text
                            End If
                        Catch ex As Exception
                            ' A reply that parses but lacks TABEL is also reported here as invalid
                            ' XML.
                            MsgBox("return waarde is geen geldige XML: " + ex.ToString)
                            Exit Try
                        End Try
                    End Using
                Catch ex As Exception
                    ' As in Button19_Click, a failed upload ends here with its message.
                    MsgBox(ex.ToString)
                    Exit Try
                End Try

        End Select
    End Sub

    ''' <summary>
    ''' Creates a sample INCMANDAAT record for the debtor typed in TextBox1 (Deb.Nr.), using the same
    ''' METADATA and DATA layout as Button20_Click.
    ''' </summary>
    Private Sub Button21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button21.Click

        Dim tabel As String
        If String.IsNullOrEmpty(txtSessionId.Text) Then
            MsgBox("SessionId is leeg.")
            Exit Sub
        End If

        ' Only the target table name and the DATA columns differ from Button20_Click. The METADATA
        ' table is built the same way.
        tabel = "INCMANDAAT"
        Dim ds As New DataSet
        Dim dt As DataTable = ds.Tables.Add
        dt.TableName = "METADATA"

        dt.Columns.Add("TABLE", GetType(String)).DefaultValue = tabel
        Dim dr As DataRow = dt.NewRow
        dt.Rows.Add(dr)

        Dim dt_Data As DataTable = ds.Tables.Add()
        dt_Data.TableName = "DATA"
        ' DEB is the only data field sent, and it goes out as the text typed in TextBox1.
        dt_Data.Columns.Add("DEB", GetType(String)).DefaultValue = TextBox1.Text
        ' The row takes the DEB default, so an empty TextBox1 sends an empty DEB value.
        Dim dr_Data As DataRow = dt_Data.NewRow
        dt_Data.Rows.Add(dr_Data)


        Select Case combometh.SelectedItem
            Case "SOAP"

                Dim ws1 As New GarneBex.GarneBexService
                Dim ws1retval As String = ""

                ' This is the same SOAP create call as in Button20_Click, with ds carrying the
                ' INCMANDAAT record. The messages on this path and the XML path use the same text
                ' as the article handler.
                If Not ws1.CreateStamTabelRecord(txtPartnerKey.Text, txtOmgevingsCode.Text, txtSessionId.Text, ds, txtNrNieuw.Text, ws1retval) Then
                    MsgBox("Artikel aangemaakt mislukt: " & ws1retval)
                Else
                    MsgBox("Artikel aangemaakt, nr: " & txtNrNieuw.Text)
                    txtDebNr.Text = txtNrNieuw.Text
                End If
            Case "XML"


                If String.IsNullOrEmpty(txtSessionId.Text) Then
                    MsgBox("SessionId is leeg.")
                    Exit Sub
                End If
                Dim ws1 As New ws1_xml.ws1_xml
                Dim xmlretval As String = ""
                Dim sw As New StringWriter()
                ' Serializing ds gives a document with METADATA (TABLE=INCMANDAAT) and DATA (DEB)
                ' elements. It is sent unchanged by both the XML path and the API path.
                ds.WriteXml(sw)
                Dim stamtabel As String = sw.ToString()
                If Not ws1.CreateStamTabelRecord(txtPartnerKey.Text, txtOmgevingsCode.Text, txtSessionId.Text, stamtabel, txtNrNieuw.Text, xmlretval) Then
                    MsgBox("Artikel aangemaakt mislukt: " & xmlretval)
                Else
                    MsgBox("Artikel aangemaakt, nr: " & txtNrNieuw.Text)
                    txtDebNr.Text = txtNrNieuw.Text
                End If
            Case "API"
                Dim data As New System.Collections.Specialized.NameValueCollection
                data.Add("partnerkey", txtPartnerKey.Text)
                data.Add("omgevingscode", txtOmgevingsCode.Text)
                data.Add("ACTIE", "CREATESTAMTABELRECORD")
                data.Add("SESSIONID", txtSessionId.Text)
                Dim sw As New StringWriter()
                ds.WriteXml(sw)
                Dim stamtabel As String = sw.ToString()
                data.Add("STAMTABEL", stamtabel)
                Try
                    Using wc As New System.Net.WebClient
                        Dim byteArray As Byte()

                        ' This post works as in Button20_Click. Only the STAMTABEL content
                        ' differs.
                        byteArray = wc.UploadValues(My.Settings.ixrivex_ws1_api, "post", data)
                        Dim response As String

                        response = System.Text.Encoding.UTF8.GetString(byteArray)
                        Dim ds1API As New DataSet
                        Try
                            ds1API.ReadXml(New XmlTextReader(New StringReader(response)) With {.XmlResolver = Nothing})

                            If ds1API.Tables.Contains("ERROR") Then
                                MsgBox("Machtiging aangemaakt mislukt: " + ds1API.Tables("ERROR").Rows(0).Item("MESSAGE"))
                            Else
                                ' As in Button20_Click, the key is read from TABEL row 0
                                ' PRIMARYKEY and copied into both txtNrNieuw and txtDebNr.
                                txtNrNieuw.Text = ds1API.Tables("TABEL").Rows(0).Item("PRIMARYKEY")
                                MsgBox("Machtiging aangemaakt, nr: " & txtNrNieuw.Text)
                                txtDebNr.Text = txtNrNieuw.Text
                            End If
                        Catch ex As Exception
                            ' A reply without an ERROR or TABEL table also lands here, reported as
                            ' invalid XML.
                            MsgBox("return waarde is geen geldige XML: " + ex.ToString)
                            Exit Try
                        End Try
                    End Using
                Catch ex As Exception
                    MsgBox(ex.ToString)
                    Exit Try
                End Try

        End Select
    End Sub

End Class
