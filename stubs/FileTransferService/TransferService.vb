' Stand-in for the transfer web service (FileTransferMgmtWS), which can't be had here. It answers the
' SOAP 1.1 document/literal wrapped messages of the client in src/FileTransferWSProxy on 127.0.0.1,
' reading and writing them with the client's own request and response classes, and keeps the files
' in a folder store: one folder per site code, and in it one per DestFolder.
Imports System.IO
Imports System.Net
Imports System.Xml
Imports System.Xml.Serialization
Imports appLockdownTransfer.FileTransferWSProxy

''' <summary>
''' Serves the client's SOAP calls from an HttpListener on 127.0.0.1. Start runs Listen on a
''' background thread, which hands each request to Answer until Stop closes the listener and
''' GetContext throws. Answer chooses the handler by the local name of the body's first element and
''' deserializes that element's first child with the client's request class. It then serializes the
''' handler's result back, and any exception becomes a SOAP fault with status 500. Files are kept as
''' store/SiteCode/DestFolder/name, and Path.GetFileName drops any folders from a requested name. A
''' handler that fails sets only Message and leaves Acknowledge unset, except GetFile, which throws.
''' </summary>
Public Class TransferService

    Private Const ServiceNamespace As String = "https://transfer-service.example/FileTransferMgmtWS"
    Private Const SoapNamespace As String = "http://schemas.xmlsoap.org/soap/envelope/"

    Private ReadOnly _listener As New HttpListener
    Private ReadOnly _store As String

    Public Sub New(ByVal port As Integer, ByVal store As String)
        _store = store
        _listener.Prefixes.Add("http://127.0.0.1:" & port & "/")
    End Sub

    Public Sub Start()
        _listener.Start()
        Dim thr As New Threading.Thread(AddressOf Listen)
        thr.IsBackground = True
        thr.Start()
    End Sub

    Public Sub [Stop]()
        _listener.Close()
    End Sub

    Private Sub Listen()
        Do
            Dim context As HttpListenerContext
            Try
                context = _listener.GetContext()
            Catch ex As Exception
                Return ' the listener was stopped
            End Try
            Answer(context)
        Loop
    End Sub

    ''' <summary>
    ''' The body's element names the call and holds the request; the reply wraps the result in
    ''' [call]Response/[call]Result, and an exception goes back as a SOAP fault.
    ''' </summary>
    Private Sub Answer(ByVal context As HttpListenerContext)
        Dim reply As String
        Try
            Dim doc As New XmlDocument
            doc.Load(context.Request.InputStream)
            Dim body As XmlNode = doc.GetElementsByTagName("Body", SoapNamespace)(0)
            Dim operation As XmlElement = FirstElement(body)
            Dim request As XmlElement = FirstElement(operation)
            Dim result As Object
            Select Case operation.LocalName
                Case "UploadFile" : result = UploadFile(Read(Of UploadFileRequest)(request))
                Case "ReceiveCustomerFileList" : result = ReceiveCustomerFileList(Read(Of CustomerFileListRequest)(request))
                Case "GetFile" : result = GetFile(Read(Of DownLoadFilesRequest)(request))
                Case "DeleteCustomerFile" : result = DeleteCustomerFile(Read(Of DeleteCustomerFileRequest)(request))
                Case "GetLastUpgradeDate" : result = GetLastUpgradeDate(Read(Of LastUpgradeDateRequest)(request))
                Case "UpdateCustomerSite" : result = UpdateCustomerSite(Read(Of UpdateCustomerSiteRequest)(request))
                Case Else : Throw New InvalidOperationException("Unknown operation " & operation.LocalName)
            End Select
            reply = "<" & operation.LocalName & "Response xmlns=""" & ServiceNamespace & """>" & _
                    Write(result, operation.LocalName & "Result") & "</" & operation.LocalName & "Response>"
            context.Response.StatusCode = 200
        Catch ex As Exception
            reply = "<soap:Fault><faultcode>soap:Server</faultcode><faultstring>" & _
                    System.Security.SecurityElement.Escape(ex.Message) & "</faultstring><detail /></soap:Fault>"
            context.Response.StatusCode = 500
        End Try
        Dim bytes() As Byte = Text.Encoding.UTF8.GetBytes("<?xml version=""1.0"" encoding=""utf-8""?>" & _
            "<soap:Envelope xmlns:soap=""" & SoapNamespace & """><soap:Body>" & reply & "</soap:Body></soap:Envelope>")
        context.Response.ContentType = "text/xml; charset=utf-8"
        context.Response.ContentLength64 = bytes.Length
        context.Response.OutputStream.Write(bytes, 0, bytes.Length)
        context.Response.Close()
    End Sub

    Private Shared Function FirstElement(ByVal parent As XmlNode) As XmlElement
        For Each node As XmlNode In parent.ChildNodes
            If TypeOf node Is XmlElement Then Return node
        Next
        Throw New InvalidOperationException("Missing element in " & parent.Name)
    End Function

    Private Shared Function Read(Of T)(ByVal element As XmlElement) As T
        Dim serializer As New XmlSerializer(GetType(T), New XmlRootAttribute(element.LocalName) With {.Namespace = ServiceNamespace})
        Return serializer.Deserialize(New XmlNodeReader(element))
    End Function

    Private Shared Function Write(ByVal result As Object, ByVal name As String) As String
        Dim serializer As New XmlSerializer(result.GetType(), New XmlRootAttribute(name) With {.Namespace = ServiceNamespace})
        Dim text As New StringWriter
        Using writer As XmlWriter = XmlWriter.Create(text, New XmlWriterSettings With {.OmitXmlDeclaration = True})
            serializer.Serialize(writer, result)
        End Using
        Return text.ToString()
    End Function

    Private Function SiteFolder(ByVal request As RequestBase, ByVal dest As DestFolderType) As String
        Return Path.Combine(_store, request.SiteCode, dest.ToString())
    End Function

    Private Function StoredFile(ByVal request As RequestBase, ByVal dest As DestFolderType, ByVal name As String) As String
        Return Path.Combine(SiteFolder(request, dest), Path.GetFileName(name))
    End Function

    Private Shared Function FilesOf(ByVal folder As String) As String()
        Return If(Directory.Exists(folder), Directory.GetFiles(folder), New String() {})
    End Function

    Private Function UploadFile(ByVal request As UploadFileRequest) As UploadFileResponse
        Dim response As New UploadFileResponse
        If String.IsNullOrEmpty(request.Filename) OrElse String.IsNullOrEmpty(request.SiteCode) Then
            response.Message = "Filename and SiteCode are required"
            Return response
        End If
        Directory.CreateDirectory(SiteFolder(request, request.DestFolder))
        File.WriteAllBytes(StoredFile(request, request.DestFolder, request.Filename), If(request.Content, New Byte() {}))
        response.Acknowledge = AcknowledgeType.Success
        Return response
    End Function

    Private Function ReceiveCustomerFileList(ByVal request As CustomerFileListRequest) As CustomerFileListResponse
        Dim files() As String = FilesOf(SiteFolder(request, request.DestFolder))
        Dim response As New CustomerFileListResponse
        response.CustomerFileList = Array.ConvertAll(files, Function(f) New CustFileTransferObject With {.FileName = Path.GetFileName(f)})
        response.Acknowledge = AcknowledgeType.Success
        Return response
    End Function

    Private Function GetFile(ByVal request As DownLoadFilesRequest) As Byte()
        Dim name As String = StoredFile(request, request.DestFolder, request.FileName)
        If Not File.Exists(name) Then Throw New FileNotFoundException("File not found: " & request.FileName)
        Return File.ReadAllBytes(name)
    End Function

    Private Function DeleteCustomerFile(ByVal request As DeleteCustomerFileRequest) As DeleteCustomerFileResponse
        Dim name As String = StoredFile(request, request.DestFolder, request.Filename)
        Dim response As New DeleteCustomerFileResponse
        If File.Exists(name) Then
            File.Delete(name)
            response.Acknowledge = AcknowledgeType.Success
        Else
            response.Message = "File not found: " & request.Filename
        End If
        Return response
    End Function

    Private Function GetLastUpgradeDate(ByVal request As LastUpgradeDateRequest) As LastUpgradeDateResponse
        Dim files() As String = FilesOf(SiteFolder(request, DestFolderType.Upgrade))
        Dim response As New LastUpgradeDateResponse
        If files.Length > 0 Then
            response.LastUpgradeDateTime = files.Max(Function(name) File.GetLastWriteTime(name))
            response.Acknowledge = AcknowledgeType.Success
        Else
            response.Message = "No upgrade for site " & request.SiteCode
        End If
        Return response
    End Function

    Private Function UpdateCustomerSite(ByVal request As UpdateCustomerSiteRequest) As UpdateCustomerSiteResponse
        For Each dest As DestFolderType In [Enum].GetValues(GetType(DestFolderType))
            Directory.CreateDirectory(SiteFolder(request, dest))
        Next
        Return New UpdateCustomerSiteResponse With {.Acknowledge = AcknowledgeType.Success}
    End Function

End Class
