' Stand-in for the web services zalmeRo calls (none can be reached here):
' - the QC data service, proxy QCSettings.zalmeroData.QCDataService: Check, SendLabDataCheck8,
'   SendResults8, CSSpecifications8, Equipment, Process;
' - the registration (licence) service, proxy zalmeRo.lanrenexRegister.Register: Check, Version9 and
'   QCRegister4, which always refuses (no key is ever made here);
' - the web-backup service, proxy zalmeRo.zalmeroQCDataBackup.MTOMWse: UploadFolder, AppendChunk,
'   DeleteFile, CheckFileHash, GetFileSize, DownloadChunk, GetFilesList, GetFilesListDS;
' - the online help page (any GET).
' SOAP 1.1 document/literal wrapped, datasets as schema plus diffgram, as the proxies expect. It
' answers by the operation's element name, whatever the host or path, so the program's own URLs reach
' it through http_proxy=http://127.0.0.1:PORT. It listens on 127.0.0.1 only, with a TcpListener:
' HttpListener matches a proxied request by its host and would have to listen on every address.
' It keeps what it is sent in the store folder: labs.xml (lab details: a lab it has not seen gets
' GetAll), results\<regCode>_<labID>.xml (results counted as added, updated or removed),
' messages\<labID>.xml (LabMessages rows of a dsLabReturn file, in its namespace
' http://tempuri.org/dsLabReturn.xsd as WriteXml writes it: sent back with the next LabStatus,
' then dropped), backup\<folder>\ (backed-up files). Master data (sqlControlStrips.xml,
' sqlMasterEquipment.xml, dsProcess.xml, version.xml) comes from the data folder.
' Usage: mono QCServices.exe [port, 8765] [store folder, /tmp/qcservices] [data folder, <exe>/data]
Imports System.Net
Imports System.Net.Sockets
Imports System.Text

Module QCServices
    Private Const SOAP_NS As String = "http://schemas.xmlsoap.org/soap/envelope/"
    Private sStore As String
    Private sData As String
    Private ReadOnly myLock As New Object

    Sub Main(ByVal args() As String)
        Dim iPort As Integer = If(args.Length > 0, CInt(args(0)), 8765)
        sStore = If(args.Length > 1, args(1), "/tmp/qcservices")
        sData = If(args.Length > 2, args(2), Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "data"))
        Directory.CreateDirectory(sStore)
        Dim myListener As New TcpListener(IPAddress.Loopback, iPort)
        myListener.Start()
        Console.WriteLine("QCServices listening on 127.0.0.1:" & iPort & ", store " & sStore)
        Do
            Threading.ThreadPool.QueueUserWorkItem(AddressOf Serve, myListener.AcceptTcpClient())
        Loop
    End Sub

    ''' <summary>One HTTP request per connection: a GET gets the help page, a POST a SOAP answer.</summary>
    Private Sub Serve(ByVal state As Object)
        Using myClient As TcpClient = CType(state, TcpClient)
            Try
                Dim myStream As NetworkStream = myClient.GetStream()
                Dim sRequest As String = ReadLine(myStream)
                If sRequest = "" Then Return
                Dim iLength As Integer = 0
                Dim sLine As String = ReadLine(myStream)
                While sLine <> ""
                    If sLine.ToLower().StartsWith("content-length:") Then iLength = CInt(sLine.Substring(15).Trim())
                    If sLine.ToLower().StartsWith("expect:") Then Send(myStream, "HTTP/1.1 100 Continue" & vbCrLf & vbCrLf)
                    sLine = ReadLine(myStream)
                End While
                Dim body(iLength - 1) As Byte
                Dim iRead As Integer = 0
                While iRead < iLength
                    Dim n As Integer = myStream.Read(body, iRead, iLength - iRead)
                    If n = 0 Then Exit While
                    iRead += n
                End While
                Dim sStatus As String = "200 OK"
                Dim sType As String = "text/xml; charset=utf-8"
                Dim reply() As Byte
                If sRequest.StartsWith("GET") Then
                    sType = "text/html"
                    reply = Encoding.UTF8.GetBytes("<html><body><h1>zalmeRo online help</h1><p>QCServices stand-in.</p></body></html>")
                Else
                    reply = Answer(body, sStatus)
                End If
                Console.WriteLine(sRequest & " -> " & sStatus)
                Send(myStream, "HTTP/1.1 " & sStatus & vbCrLf & "Content-Type: " & sType & vbCrLf & "Content-Length: " & reply.Length & vbCrLf & "Connection: close" & vbCrLf & vbCrLf)
                myStream.Write(reply, 0, reply.Length)
            Catch ex As Exception
                Console.WriteLine("QCServices: " & ex.Message)
            End Try
        End Using
    End Sub

    Private Function ReadLine(ByVal myStream As Stream) As String
        Dim sb As New StringBuilder
        Dim b As Integer = myStream.ReadByte()
        While b >= 0 AndAlso b <> 10
            If b <> 13 Then sb.Append(ChrW(b))
            b = myStream.ReadByte()
        End While
        Return sb.ToString()
    End Function

    Private Sub Send(ByVal myStream As Stream, ByVal sText As String)
        Dim buf() As Byte = Encoding.ASCII.GetBytes(sText)
        myStream.Write(buf, 0, buf.Length)
    End Sub

    ''' <summary>Reads the SOAP request, runs the operation and wraps its reply, or a fault.</summary>
    Private Function Answer(ByVal body() As Byte, ByRef sStatus As String) As Byte()
        Dim myOp As XmlElement = Nothing
        Dim parts As New List(Of KeyValuePair(Of String, Object))
        Try
            Dim myDoc As New XmlDocument
            myDoc.Load(New MemoryStream(body))
            myOp = CType(myDoc.GetElementsByTagName("Body", SOAP_NS)(0).SelectSingleNode("*"), XmlElement)
            SyncLock myLock
                Operation(myOp, parts)
            End SyncLock
            Return Envelope(myOp.LocalName & "Response", myOp.NamespaceURI, parts, Nothing)
        Catch ex As Exception
            sStatus = "500 Internal Server Error"
            Console.WriteLine("QCServices: " & ex.Message)
            Return Envelope(Nothing, Nothing, parts, ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Fills parts with the reply of one operation: its result as "OpResult", then the ByRef
    ''' parameters under the names the request gave them.
    ''' </summary>
    Private Sub Operation(ByVal myOp As XmlElement, ByVal parts As List(Of KeyValuePair(Of String, Object)))
        Dim sOp As String = myOp.LocalName
        Dim sResult As String = sOp & "Result"
        Select Case sOp
            Case "Check"
                Add(parts, sResult, True)
            Case "SendLabDataCheck8"
                Add(parts, sResult, True)
                Add(parts, "myReturn", LabData(ReadDataSet(Arg(myOp, 0))))
                Add(parts, "message", "")
            Case "SendResults8"
                Add(parts, sResult, Results(ReadDataSet(Arg(myOp, 0)), Arg(myOp, 1).InnerText, Arg(myOp, 2).InnerText))
            Case "CSSpecifications8"
                Add(parts, sResult, ReadFile(Path.Combine(sData, "sqlControlStrips.xml")))
            Case "Equipment"
                Add(parts, sResult, ReadFile(Path.Combine(sData, "sqlMasterEquipment.xml")))
            Case "Process"
                Add(parts, sResult, ReadFile(Path.Combine(sData, "dsProcess.xml")))
            Case "Version9"
                Add(parts, sResult, ReadFile(Path.Combine(sData, "version.xml")))
            Case "QCRegister4"
                ' A licence server stand-in always refuses: a dsReturn with no tableRegData row.
                Dim dsReturn As DataSet = NewDataSet("dsReturn")
                AddTable(dsReturn, "tableRegData", "keyCode", "licenseOwner", "fileBackupCode", "fileEnable:Boolean", "dataService", "message")
                Add(parts, sResult, dsReturn)
            Case Else
                Backup(myOp, sOp, sResult, parts)
        End Select
    End Sub

    ''' <summary>The web-backup operations; files are kept in backup\&lt;folder&gt; of the store.</summary>
    Private Sub Backup(ByVal myOp As XmlElement, ByVal sOp As String, ByVal sResult As String, ByVal parts As List(Of KeyValuePair(Of String, Object)))
        Dim sFolder As String = Path.Combine(sStore, "backup", Path.GetFileName(Arg(myOp, 0).InnerText))
        Dim sFile As String = ""
        If sOp <> "UploadFolder" AndAlso sOp <> "GetFilesList" AndAlso sOp <> "GetFilesListDS" Then
            sFile = Path.Combine(sFolder, Path.GetFileName(Arg(myOp, 1).InnerText))
        End If
        Select Case sOp
            Case "UploadFolder"
                Directory.CreateDirectory(sFolder)
                Add(parts, sResult, True)
                Add(parts, Arg(myOp, 1).LocalName, "")
            Case "AppendChunk"
                ' buf, then the file position it goes to, then the count of its bytes to write.
                Dim buf() As Byte = Convert.FromBase64String(Arg(myOp, 2).InnerText)
                Directory.CreateDirectory(sFolder)
                Dim iOffset As Long = CLng(Arg(myOp, 3).InnerText)
                Using f As New FileStream(sFile, If(iOffset = 0, FileMode.Create, FileMode.OpenOrCreate))
                    f.Seek(iOffset, SeekOrigin.Begin)
                    f.Write(buf, 0, CInt(Arg(myOp, 4).InnerText))
                End Using
            Case "DeleteFile"
                Add(parts, sResult, File.Exists(sFile))
                If File.Exists(sFile) Then File.Delete(sFile)
            Case "CheckFileHash"
                Using f As New FileStream(sFile, FileMode.Open, FileAccess.Read)
                    Add(parts, sResult, BitConverter.ToString(New System.Security.Cryptography.SHA1CryptoServiceProvider().ComputeHash(f)))
                End Using
            Case "GetFileSize"
                Add(parts, sResult, New FileInfo(sFile).Length)
            Case "DownloadChunk"
                Using f As New FileStream(sFile, FileMode.Open, FileAccess.Read)
                    f.Seek(CLng(Arg(myOp, 2).InnerText), SeekOrigin.Begin)
                    Dim buf(CInt(Arg(myOp, 3).InnerText) - 1) As Byte
                    Dim n As Integer = f.Read(buf, 0, buf.Length)
                    ReDim Preserve buf(n - 1)
                    Add(parts, sResult, buf)
                End Using
            Case "GetFilesList", "GetFilesListDS"
                Dim dsFiles As DataSet = NewDataSet("Files")
                Dim dt As DataTable = AddTable(dsFiles, "Files", "FileName", "Size:Int64", "DateTime:DateTime")
                Dim sNames As New List(Of String)
                If Directory.Exists(sFolder) Then
                    For Each fi As FileInfo In New DirectoryInfo(sFolder).GetFiles()
                        sNames.Add(fi.Name)
                        dt.Rows.Add(fi.Name, fi.Length, fi.LastWriteTime)
                    Next
                End If
                dsFiles.AcceptChanges()
                Add(parts, sResult, If(sOp = "GetFilesList", CObj(sNames.ToArray()), dsFiles))
            Case Else
                Throw New Exception("Server did not recognize the value of HTTP Header SOAPAction: " & sOp & ".")
        End Select
    End Sub

    ''' <summary>
    ''' SendLabDataCheck8: keeps the lab details (applying the lab ID and registration renames sent
    ''' with them) and answers with LabStatus (GetAll for a lab it has not seen) and the messages it
    ''' holds for the lab.
    ''' </summary>
    Private Function LabData(ByVal dsLab As DataSet) As DataSet
        Dim sFile As String = Path.Combine(sStore, "labs.xml")
        Dim dsLabs As DataSet = If(File.Exists(sFile), ReadFile(sFile), dsLab.Clone())
        Dim dtLabs As DataTable = dsLabs.Tables("labdetails")
        ' Each lab file numbers its own LabDetails rows, so id is no key here.
        dtLabs.PrimaryKey = Nothing
        dtLabs.Constraints.Clear()
        For Each ur As DataRow In dsLab.Tables("Updates").Rows
            For Each lr As DataRow In dtLabs.Select("LabID = '" & Quote(ur("labIDOLD")) & "' AND regCode = '" & Quote(ur("fileRegOLD")) & "'")
                lr("LabID") = ur("labIDNEW")
                lr("regCode") = ur("fileRegNEW")
            Next
        Next
        Dim bNew As Boolean = False
        Dim sLabID As String = ""
        For Each dr As DataRow In dsLab.Tables("labdetails").Rows
            sLabID = dr("LabID").ToString()
            Dim found() As DataRow = dtLabs.Select("LabID = '" & Quote(dr("LabID")) & "' AND regCode = '" & Quote(dr("regCode")) & "'")
            If found.Length = 0 Then
                bNew = True
                dtLabs.ImportRow(dr)
            Else
                For Each dc As DataColumn In dtLabs.Columns
                    If dc.ColumnName <> "id" Then found(0)(dc) = dr(dc.ColumnName)
                Next
            End If
        Next
        dsLabs.AcceptChanges()
        dsLabs.WriteXml(sFile, XmlWriteMode.WriteSchema)

        Dim dsReturn As DataSet = NewDataSet("dsLabReturn")
        AddTable(dsReturn, "LabMessages", "Message", "LabEquipmentID:Int32", "DateTime:DateTime", "UserName", "EquipmentName", "ResultsSourceID:Int32", "LabName")
        AddTable(dsReturn, "LabStatus", "GetAll:Boolean", "Message").Rows.Add(bNew, If(bNew, "New lab: all results requested", ""))
        Dim sMessages As String = Path.Combine(sStore, "messages", Path.GetFileName(sLabID) & ".xml")
        If sLabID <> "" AndAlso File.Exists(sMessages) Then
            dsReturn.ReadXml(sMessages, XmlReadMode.IgnoreSchema)
            File.Delete(sMessages)
        End If
        dsReturn.AcceptChanges()
        Return dsReturn
    End Function

    ''' <summary>
    ''' SendResults8: merges the rows sent into the lab's store by id, counting result sets
    ''' (ResultsSource rows) added and updated, and removing those the lab no longer lists in
    ''' ResultsSourceIDs.
    ''' </summary>
    Private Function Results(ByVal dsIn As DataSet, ByVal sLabID As String, ByVal sRegCode As String) As DataSet
        Dim sFile As String = Path.Combine(sStore, "results", Path.GetFileName(sRegCode & "_" & sLabID) & ".xml")
        Directory.CreateDirectory(Path.GetDirectoryName(sFile))
        Dim dsStore As DataSet = If(File.Exists(sFile), ReadFile(sFile), dsIn.Clone())
        dsStore.EnforceConstraints = False
        Dim iAdded, iUpdated, iRemoved As Integer
        For Each dt As DataTable In dsIn.Tables
            If Not dt.Columns.Contains("id") OrElse dt.TableName.EndsWith("IDs") Then Continue For
            For Each dr As DataRow In dt.Rows
                Dim found() As DataRow = dsStore.Tables(dt.TableName).Select("id = " & CInt(dr("id")))
                If found.Length = 0 Then
                    dsStore.Tables(dt.TableName).ImportRow(dr)
                    If dt.TableName = "ResultsSource" Then iAdded += 1
                Else
                    For Each dc As DataColumn In dt.Columns
                        If dc.ColumnName <> "id" Then found(0)(dc.ColumnName) = dr(dc)
                    Next
                    If dt.TableName = "ResultsSource" Then iUpdated += 1
                End If
            Next
        Next
        Dim dtIDs As DataTable = dsIn.Tables("ResultsSourceIDs")
        If dtIDs IsNot Nothing AndAlso dtIDs.Rows.Count > 0 Then
            For Each dr As DataRow In dsStore.Tables("ResultsSource").Select()
                If dtIDs.Select("id = " & CInt(dr("id"))).Length = 0 Then
                    dr.Delete()
                    iRemoved += 1
                End If
            Next
        End If
        dsStore.AcceptChanges()
        dsStore.WriteXml(sFile, XmlWriteMode.WriteSchema)

        Dim dsTransfer As DataSet = NewDataSet("dsTransfer")
        AddTable(dsTransfer, "DataTableTransfer", "recordsAdded:Int32", "recordsUpdated:Int32", "recordsRemoved:Int32", "agentID", "message").Rows.Add(iAdded, iUpdated, iRemoved, "", "")
        dsTransfer.AcceptChanges()
        Return dsTransfer
    End Function

    Private Function Quote(ByVal value As Object) As String
        Return value.ToString().Replace("'", "''")
    End Function

    ''' <summary>The i-th parameter element of the operation.</summary>
    Private Function Arg(ByVal myOp As XmlElement, ByVal i As Integer) As XmlElement
        Return CType(myOp.SelectNodes("*")(i), XmlElement)
    End Function

    Private Sub Add(ByVal parts As List(Of KeyValuePair(Of String, Object)), ByVal sName As String, ByVal value As Object)
        parts.Add(New KeyValuePair(Of String, Object)(sName, value))
    End Sub

    Private Function NewDataSet(ByVal sName As String) As DataSet
        Return New DataSet(sName) With {.Namespace = "http://tempuri.org/" & sName & ".xsd"}
    End Function

    ''' <summary>Adds a table of columns given as "Name" (String) or "Name:Type" (a System type).</summary>
    Private Function AddTable(ByVal ds As DataSet, ByVal sName As String, ByVal ParamArray sColumns() As String) As DataTable
        Dim dt As DataTable = ds.Tables.Add(sName)
        For Each sColumn As String In sColumns
            Dim s() As String = sColumn.Split(":"c)
            dt.Columns.Add(s(0), If(s.Length > 1, Type.GetType("System." & s(1)), GetType(String)))
        Next
        Return dt
    End Function

    Private Function ReadFile(ByVal sFile As String) As DataSet
        Dim ds As New DataSet With {.EnforceConstraints = False}
        ds.ReadXml(sFile, XmlReadMode.ReadSchema)
        ds.AcceptChanges()
        Return ds
    End Function

    ''' <summary>A dataset parameter: an inline schema followed by a diffgram.</summary>
    Private Function ReadDataSet(ByVal el As XmlElement) As DataSet
        Dim ds As New DataSet
        For Each n As XmlNode In el.SelectNodes("*")
            If n.LocalName = "schema" Then ds.ReadXmlSchema(New XmlNodeReader(n))
            If n.LocalName = "diffgram" Then ds.ReadXml(New XmlNodeReader(n), XmlReadMode.DiffGram)
        Next
        ds.AcceptChanges()
        Return ds
    End Function

    ''' <summary>The SOAP envelope of a reply, or of a fault when sFault is given.</summary>
    Private Function Envelope(ByVal sName As String, ByVal sNs As String, ByVal parts As List(Of KeyValuePair(Of String, Object)), ByVal sFault As String) As Byte()
        Dim ms As New MemoryStream
        Using w As XmlWriter = XmlWriter.Create(ms, New XmlWriterSettings With {.Encoding = New UTF8Encoding(False)})
            w.WriteStartDocument()
            w.WriteStartElement("soap", "Envelope", SOAP_NS)
            w.WriteAttributeString("xmlns", "xsi", Nothing, "http://www.w3.org/2001/XMLSchema-instance")
            w.WriteAttributeString("xmlns", "xsd", Nothing, "http://www.w3.org/2001/XMLSchema")
            w.WriteStartElement("soap", "Body", SOAP_NS)
            If sFault IsNot Nothing Then
                w.WriteStartElement("soap", "Fault", SOAP_NS)
                w.WriteElementString("faultcode", "soap:Server")
                w.WriteElementString("faultstring", sFault)
                w.WriteEndElement()
            Else
                w.WriteStartElement(sName, sNs)
                For Each p As KeyValuePair(Of String, Object) In parts
                    w.WriteStartElement(p.Key, sNs)
                    If TypeOf p.Value Is DataSet Then
                        CType(p.Value, DataSet).WriteXmlSchema(w)
                        CType(p.Value, DataSet).WriteXml(w, XmlWriteMode.DiffGram)
                    ElseIf TypeOf p.Value Is Byte() Then
                        Dim buf() As Byte = CType(p.Value, Byte())
                        w.WriteBase64(buf, 0, buf.Length)
                    ElseIf TypeOf p.Value Is String() Then
                        For Each s As String In CType(p.Value, String())
                            w.WriteElementString("string", sNs, s)
                        Next
                    ElseIf TypeOf p.Value Is Boolean Then
                        w.WriteString(XmlConvert.ToString(CBool(p.Value)))
                    Else
                        w.WriteString(p.Value.ToString())
                    End If
                    w.WriteEndElement()
                Next
                w.WriteEndElement()
            End If
            w.WriteEndElement()
            w.WriteEndElement()
        End Using
        Return ms.ToArray()
    End Function
End Module
