Imports System.Web.Services
Imports System.Web.Services.Protocols

Namespace zalmeroQCDataBackup
    
    ''' <summary>
    ''' Client proxy for the web backup service (the WSE 3.0 MTOM proxy of the original, missing here),
    ''' as a plain SOAP document/literal proxy with the operations frmWebBackup and frmTransferStatus call.
    ''' The address comes from the zalmeRo_zalmeroQCDataBackup_MTOM setting.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="MTOMSoap", [Namespace]:="http://zalmero.com/QCDataBackup"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class MTOMWse
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' The service address is read from the application settings once, when the proxy is built.
        ''' A later change to the setting does not reach an existing instance, but Url can still be
        ''' set directly.
        ''' </summary>
        Public Sub New()
            MyBase.New
            Me.Url = Global.zalmeRo.My.MySettings.Default.zalmeRo_zalmeroQCDataBackup_MTOM
        End Sub
        
        ''' <summary>
        ''' The first string is sent as the SOAPAction header. Wrapped literal style puts each
        ''' parameter as a child element of an UploadFolder element in the QCDataBackup namespace.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://zalmero.com/QCDataBackup/UploadFolder", RequestNamespace:="http://zalmero.com/QCDataBackup", ResponseNamespace:="http://zalmero.com/QCDataBackup", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UploadFolder(ByVal folder As String, ByRef message As String) As Boolean
            ' message goes out as input too, because a ByRef parameter is both sent and received.
            ' Invoke returns the Boolean at index 0 and the new message at index 1.
            Dim results() As Object = Me.Invoke("UploadFolder", New Object() {folder, message})
            ' The caller's variable is overwritten with the server's text before the Boolean is
            ' returned, so it holds the reply even when the result is False.
            message = CType(results(1),String)
            Return CType(results(0),Boolean)
        End Function
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://zalmero.com/QCDataBackup/AppendChunk", RequestNamespace:="http://zalmero.com/QCDataBackup", ResponseNamespace:="http://zalmero.com/QCDataBackup", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub AppendChunk(ByVal folder As String, ByVal fileName As String, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal buffer() As Byte, ByVal offset As Integer, ByVal count As Integer)
            ' The result array is ignored, but a SOAP fault still throws SoapException and a
            ' transport failure throws WebException, so a failed append does not pass silently.
            Me.Invoke("AppendChunk", New Object() {folder, fileName, buffer, offset, count})
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://zalmero.com/QCDataBackup/DownloadChunk", RequestNamespace:="http://zalmero.com/QCDataBackup", ResponseNamespace:="http://zalmero.com/QCDataBackup", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DownloadChunk(ByVal folder As String, ByVal fileName As String, ByVal offset As Integer, ByVal bufferSize As Integer) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' The reply's base64 text is decoded back into a byte array, and the proxy does not
            ' check its length against bufferSize.
            Dim results() As Object = Me.Invoke("DownloadChunk", New Object() {folder, fileName, offset, bufferSize})
            Return CType(results(0),Byte())
        End Function
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://zalmero.com/QCDataBackup/GetFileSize", RequestNamespace:="http://zalmero.com/QCDataBackup", ResponseNamespace:="http://zalmero.com/QCDataBackup", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetFileSize(ByVal folder As String, ByVal fileName As String) As Long
            Dim results() As Object = Me.Invoke("GetFileSize", New Object() {folder, fileName})
            ' The size is a Long, so sizes past 2 GB fit, while the offsets taken by the chunk
            ' methods are Integer.
            Return CType(results(0),Long)
        End Function
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://zalmero.com/QCDataBackup/CheckFileHash", RequestNamespace:="http://zalmero.com/QCDataBackup", ResponseNamespace:="http://zalmero.com/QCDataBackup", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CheckFileHash(ByVal folder As String, ByVal fileName As String) As String
            Dim results() As Object = Me.Invoke("CheckFileHash", New Object() {folder, fileName})
            Return CType(results(0),String)
        End Function
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://zalmero.com/QCDataBackup/DeleteFile", RequestNamespace:="http://zalmero.com/QCDataBackup", ResponseNamespace:="http://zalmero.com/QCDataBackup", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeleteFile(ByVal folder As String, ByVal fileName As String) As Boolean
            Dim results() As Object = Me.Invoke("DeleteFile", New Object() {folder, fileName})
            Return CType(results(0),Boolean)
        End Function
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://zalmero.com/QCDataBackup/GetFilesList", RequestNamespace:="http://zalmero.com/QCDataBackup", ResponseNamespace:="http://zalmero.com/QCDataBackup", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetFilesList(ByVal folder As String) As String()
            Dim results() As Object = Me.Invoke("GetFilesList", New Object() {folder})
            ' Each element of the reply's array becomes one String, in the order sent.
            Return CType(results(0),String())
        End Function
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://zalmero.com/QCDataBackup/GetFilesListDS", RequestNamespace:="http://zalmero.com/QCDataBackup", ResponseNamespace:="http://zalmero.com/QCDataBackup", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetFilesListDS(ByVal folder As String) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("GetFilesListDS", New Object() {folder})
            ' The data set is rebuilt from the schema and data in the reply as an untyped DataSet.
            Return CType(results(0),System.Data.DataSet)
        End Function
    End Class
End Namespace
