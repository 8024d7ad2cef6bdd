' Provides a SOAP client for a file-transfer management web service, together with the request and
' response classes that XmlSerializer maps to and from the service's XML. Each operation has a
' blocking method and a Begin/End pair. All of them pass the operation name to the Invoke,
' BeginInvoke or EndInvoke methods inherited from SoapHttpClientProtocol. Every request class
' derives from RequestBase, which carries the warehouse and site codes and passwords. Most
' responses derive from ResponseBase, which has an acknowledgement and a message, but GetFile
' returns raw bytes instead. XmlInclude attributes on the base classes name each derived type, so
' the serializer can recognise a subclass wherever a base type is declared.
Namespace FileTransferWSProxy

    ''' <summary>
    ''' The binding name and namespace must match the service description, or the SOAP messages will
    ''' not line up with the operations the service expects. DebuggerStepThrough makes the debugger
    ''' step over these methods instead of into them.
    ''' </summary>
    <System.Xml.Serialization.XmlIncludeAttribute(GetType(RequestBase)), _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(ResponseBase)), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Web.Services.WebServiceBindingAttribute(Name:="FileTransferMgmtWSSoap", [Namespace]:="https://transfer-service.example/FileTransferMgmtWS")> _
    Public Class FileTransferMgmtWS
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

        Public Sub New()
            MyBase.New()
            ' Url is a plain property and can be reassigned after construction to reach another
            ' endpoint. Each call uses whatever value Url holds when it runs.
            Me.Url = "https://www.transfer-service.example/FileTransferMgmtWS.asmx"
        End Sub

        ''' <summary>
        ''' With Literal use and Wrapped style, the request goes inside an element named after the
        ''' operation, in the given namespace. The first string is sent as the SOAPAction header.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://transfer-service.example/FileTransferMgmtWS/UpdateCustomerSite", RequestNamespace:="https://transfer-service.example/FileTransferMgmtWS", ResponseNamespace:="https://transfer-service.example/FileTransferMgmtWS", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function UpdateCustomerSite( _
                    ByVal updateCustSiteRequest As UpdateCustomerSiteRequest) As UpdateCustomerSiteResponse
            ' Invoke finds this method by the name string and reads its SoapDocumentMethod
            ' attribute, so the string must match the method name exactly. Element 0 of the result
            ' array is the deserialized return value. A SOAP fault raises an exception instead of
            ' returning.
            Dim results() As Object = Me.Invoke("UpdateCustomerSite", New Object() {updateCustSiteRequest})
            Return CType(results(0), UpdateCustomerSiteResponse)
        End Function

        Public Function BeginUpdateCustomerSite( _
                    ByVal updateCustSiteRequest As UpdateCustomerSiteRequest, _
                    ByVal callback As System.AsyncCallback, _
                    ByVal asyncState As Object) As System.IAsyncResult
            ' The Begin method has no attribute of its own. BeginInvoke reuses the metadata of the
            ' blocking method with the same name, so renaming that method breaks this call as
            ' well.
            Return Me.BeginInvoke("UpdateCustomerSite", New Object() {updateCustSiteRequest}, callback, asyncState)
        End Function

        Public Function EndUpdateCustomerSite(ByVal asyncResult As System.IAsyncResult) As UpdateCustomerSiteResponse
            ' EndInvoke must get the IAsyncResult from the matching Begin call. It waits if the
            ' call has not finished yet, and it rethrows any error the call raised.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), UpdateCustomerSiteResponse)
        End Function

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://transfer-service.example/FileTransferMgmtWS/ReceiveCustomerFileList", RequestNamespace:="https://transfer-service.example/FileTransferMgmtWS", ResponseNamespace:="https://transfer-service.example/FileTransferMgmtWS", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function ReceiveCustomerFileList( _
                    ByVal receiveCustFileListRequest As CustomerFileListRequest) As CustomerFileListResponse
            ' The request's DestFolder chooses which folder's file names are listed. The names
            ' come back in CustomerFileList.
            Dim results() As Object = Me.Invoke("ReceiveCustomerFileList", New Object() {receiveCustFileListRequest})
            Return CType(results(0), CustomerFileListResponse)
        End Function

        Public Function BeginReceiveCustomerFileList( _
                    ByVal receiveCustFileListRequest As CustomerFileListRequest, _
                    ByVal callback As System.AsyncCallback, _
                    ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("ReceiveCustomerFileList", New Object() {receiveCustFileListRequest}, callback, asyncState)
        End Function

        Public Function EndReceiveCustomerFileList(ByVal asyncResult As System.IAsyncResult) As CustomerFileListResponse
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), CustomerFileListResponse)
        End Function

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://transfer-service.example/FileTransferMgmtWS/DeleteCustomerFile", RequestNamespace:="https://transfer-service.example/FileTransferMgmtWS", ResponseNamespace:="https://transfer-service.example/FileTransferMgmtWS", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function DeleteCustomerFile( _
                    ByVal deleteCustFileRequest As DeleteCustomerFileRequest) As DeleteCustomerFileResponse
            ' The request's DestFolder and Filename together identify the file to delete.
            Dim results() As Object = Me.Invoke("DeleteCustomerFile", New Object() {deleteCustFileRequest})
            Return CType(results(0), DeleteCustomerFileResponse)
        End Function

        Public Function BeginDeleteCustomerFile( _
                    ByVal deleteCustFileRequest As DeleteCustomerFileRequest, _
                    ByVal callback As System.AsyncCallback, _
                    ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("DeleteCustomerFile", New Object() {deleteCustFileRequest}, callback, asyncState)
        End Function

        Public Function EndDeleteCustomerFile(ByVal asyncResult As System.IAsyncResult) As DeleteCustomerFileResponse
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), DeleteCustomerFileResponse)
        End Function

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://transfer-service.example/FileTransferMgmtWS/GetLastUpgradeDate", RequestNamespace:="https://transfer-service.example/FileTransferMgmtWS", ResponseNamespace:="https://transfer-service.example/FileTransferMgmtWS", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function GetLastUpgradeDate( _
                    ByVal lastUpgradeDateRequest As LastUpgradeDateRequest) As LastUpgradeDateResponse
            ' The request carries only the credentials it inherits from RequestBase.
            Dim results() As Object = Me.Invoke("GetLastUpgradeDate", New Object() {lastUpgradeDateRequest})
            Return CType(results(0), LastUpgradeDateResponse)
        End Function

        Public Function BeginGetLastUpgradeDate( _
                    ByVal lastUpgradeDateRequest As LastUpgradeDateRequest, _
                    ByVal callback As System.AsyncCallback, _
                    ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetLastUpgradeDate", New Object() {lastUpgradeDateRequest}, callback, asyncState)
        End Function

        Public Function EndGetLastUpgradeDate(ByVal asyncResult As System.IAsyncResult) As LastUpgradeDateResponse
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), LastUpgradeDateResponse)
        End Function

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://transfer-service.example/FileTransferMgmtWS/GetFile", RequestNamespace:="https://transfer-service.example/FileTransferMgmtWS", ResponseNamespace:="https://transfer-service.example/FileTransferMgmtWS", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function GetFile( _
                    ByVal _downLoadFilesRequest As DownLoadFilesRequest) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' The base64 text in the reply is decoded into this byte array. With no ResponseBase
            ' there is no Acknowledge or Message, so a failure shows up only as an exception.
            Dim results() As Object = Me.Invoke("GetFile", New Object() {_downLoadFilesRequest})
            Return CType(results(0), Byte())
        End Function

        Public Function BeginGetFile( _
                    ByVal _downLoadFilesRequest As DownLoadFilesRequest, _
                    ByVal callback As System.AsyncCallback, _
                    ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetFile", New Object() {_downLoadFilesRequest}, callback, asyncState)
        End Function

        Public Function EndGetFile(ByVal asyncResult As System.IAsyncResult) As Byte()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), Byte())
        End Function

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://transfer-service.example/FileTransferMgmtWS/UploadFile", RequestNamespace:="https://transfer-service.example/FileTransferMgmtWS", ResponseNamespace:="https://transfer-service.example/FileTransferMgmtWS", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function UploadFile( _
                    ByVal _uploadFileRequest As UploadFileRequest) As UploadFileResponse
            ' The whole file travels base64-encoded inside the request body, so Content holds the
            ' entire file in memory.
            Dim results() As Object = Me.Invoke("UploadFile", New Object() {_uploadFileRequest})
            Return CType(results(0), UploadFileResponse)
        End Function

        Public Function BeginUploadFile( _
                    ByVal _uploadFileRequest As UploadFileRequest, _
                    ByVal callback As System.AsyncCallback, _
                    ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("UploadFile", New Object() {_uploadFileRequest}, callback, asyncState)
        End Function

        Public Function EndUploadFile(ByVal asyncResult As System.IAsyncResult) As UploadFileResponse
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), UploadFileResponse)
        End Function
    End Class

    ''' <summary>
    ''' Has no fields of its own and sends only the inherited credentials.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://transfer-service.example/FileTransferMgmtWS")> _
    Public Class UpdateCustomerSiteRequest
        Inherits RequestBase
    End Class

    ''' <summary>
    ''' Lists every request subclass so that an instance passed as RequestBase is written with its
    ''' xsi:type and derived fields.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://transfer-service.example/FileTransferMgmtWS"), _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(UpdateCustomerSiteRequest)), _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(CustomerFileListRequest)), _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(DeleteCustomerFileRequest)), _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(LastUpgradeDateRequest)), _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(DownLoadFilesRequest)), _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(UploadFileRequest))> _
    Public Class RequestBase

        ''' <summary>
        ''' These fields become XML elements in declaration order. A field left as Nothing is
        ''' omitted from the message.
        ''' </summary>
        Public WarehouseCode As String

        Public WarehousePassword As String

        Public SiteCode As String

        Public SitePassword As String
    End Class

    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://transfer-service.example/FileTransferMgmtWS")> _
    Public Class CustFileTransferObject

        ''' <summary>
        ''' Each list entry carries only a file name.
        ''' </summary>
        Public FileName As String
    End Class

    ''' <summary>
    ''' DownLoadFilesRequest has no matching response class here, because GetFile returns bytes.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://transfer-service.example/FileTransferMgmtWS"), _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(UpdateCustomerSiteResponse)), _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(CustomerFileListResponse)), _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(DeleteCustomerFileResponse)), _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(LastUpgradeDateResponse)), _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(UploadFileResponse))> _
    Public Class ResponseBase

        ''' <summary>
        ''' Enum fields default to 0, so a reply that omits this element reads as Failure.
        ''' </summary>
        Public Acknowledge As AcknowledgeType

        Public Message As String
    End Class

    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://transfer-service.example/FileTransferMgmtWS")> _
    Public Class UploadFileResponse
        Inherits ResponseBase
    End Class

    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://transfer-service.example/FileTransferMgmtWS")> _
    Public Class LastUpgradeDateResponse
        Inherits ResponseBase

        ''' <summary>
        ''' Date is a value type, so a missing element leaves Date.MinValue here, not Nothing.
        ''' </summary>
        Public LastUpgradeDateTime As Date
    End Class

    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://transfer-service.example/FileTransferMgmtWS")> _
    Public Class DeleteCustomerFileResponse
        Inherits ResponseBase
    End Class

    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://transfer-service.example/FileTransferMgmtWS")> _
    Public Class CustomerFileListResponse
        Inherits ResponseBase

        ''' <summary>
        ''' Serialized as a wrapper element with one child per entry. If the element is absent the
        ''' field stays Nothing, so code that iterates it must check for Nothing first.
        ''' </summary>
        Public CustomerFileList() As CustFileTransferObject
    End Class

    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://transfer-service.example/FileTransferMgmtWS")> _
    Public Class UpdateCustomerSiteResponse
        Inherits ResponseBase
    End Class

    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://transfer-service.example/FileTransferMgmtWS")> _
    Public Class UploadFileRequest
        Inherits RequestBase

        ''' <summary>
        ''' Enums are written by member name rather than number: DestFolderType.FromSite goes out as
        ''' "FromSite", not 1.
        ''' </summary>
        Public DestFolder As DestFolderType

        ''' <summary>
        ''' XML element names are case-sensitive. This class uses "Filename" while
        ''' DownLoadFilesRequest uses "FileName", and each spelling must stay exactly as it is for
        ''' the service to bind the field.
        ''' </summary>
        Public Filename As String

        ''' <summary>
        ''' Marked base64Binary so the byte array is sent as base64 text inside the element.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> _
        Public Content() As Byte
    End Class

    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://transfer-service.example/FileTransferMgmtWS")> _
    Public Class DownLoadFilesRequest
        Inherits RequestBase

        Public DestFolder As DestFolderType

        Public FileName As String
    End Class

    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://transfer-service.example/FileTransferMgmtWS")> _
    Public Class LastUpgradeDateRequest
        Inherits RequestBase
    End Class

    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://transfer-service.example/FileTransferMgmtWS")> _
    Public Class DeleteCustomerFileRequest
        Inherits RequestBase

        Public DestFolder As DestFolderType

        Public Filename As String
    End Class

    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://transfer-service.example/FileTransferMgmtWS")> _
    Public Class CustomerFileListRequest
        Inherits RequestBase

        Public DestFolder As DestFolderType
    End Class

    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://transfer-service.example/FileTransferMgmtWS")> _
    Public Enum AcknowledgeType

        ''' <summary>
        ''' Failure is 0, so it is also the value a ResponseBase gets when Acknowledge is never set.
        ''' </summary>
        Failure = 0

        Success = 1
    End Enum

    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://transfer-service.example/FileTransferMgmtWS")> _
    Public Enum DestFolderType

        ''' <summary>
        ''' Only the names travel over the wire. The numbers matter only inside .NET code, for
        ''' example when an integer is cast to this enum.
        ''' </summary>
        ToSite = 0

        FromSite = 1

        Upgrade = 2
    End Enum
End Namespace
