' A client proxy for a SOAP web service with three operations: Version returns a Single,
' UpdateVersions returns a DataSet, and ReplaceTable sends one table name and returns a DataSet.
' Each operation can be called in three ways: a blocking call through Invoke, a Begin/End pair, or
' an event-based XxxAsync call. The event-based call runs through a cached callback, which wraps
' the raw result array in a matching CompletedEventArgs class and raises the operation's event.
' The Url and UseDefaultCredentials properties share a flag that decides whether default
' credentials switch themselves off when the URL moves away from a local address.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace au.com.lanrenexUpdate
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="QCUpdateServiceSoap", [Namespace]:="http://lanrenex.com.au/QCUpdate/")>  _
    Public Class QCUpdateService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Each of these completion callbacks is created on the first XxxAsync call of its
        ''' operation, and later calls reuse the same delegate.
        ''' </summary>
        Private VersionOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdateVersionsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ReplaceTableOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' True once the credential choice counts as deliberate, either set through the property or
        ''' fixed by the constructor for a non-local URL. While it is false, the Url setter may turn
        ''' default credentials off.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        Public Sub New()
            MyBase.New
            ' The service address is read from the application settings and assigned through the
            ' shadowed Url property below.
            Me.Url = Global.zalmeRo.My.MySettings.Default.LabQC_au_com_lanrenex1_QCService
            ' For a local URL, the property setter on the next line sets the flag to true, so the
            ' assignment after it must come second to mark the choice as automatic. For any other
            ' URL the flag is set true, so the Url setter never changes credentials.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' Default credentials are dropped only when all three hold: the old URL was local,
                ' the choice was automatic, and the new URL is not local. For example, a client
                ' built for localhost on port 8080 starts with default credentials on. Pointing it
                ' at a remote host turns them off, but moving it to another local port keeps them.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    MyBase.UseDefaultCredentials = false
                End If
                MyBase.Url = value
            End Set
        End Property
        
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                ' Any assignment made here, even false, fixes the choice, so later URL changes
                ' leave it alone.
                MyBase.UseDefaultCredentials = value
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        Public Event VersionCompleted As VersionCompletedEventHandler
        
        Public Event UpdateVersionsCompleted As UpdateVersionsCompletedEventHandler
        
        Public Event ReplaceTableCompleted As ReplaceTableCompletedEventHandler
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://lanrenex.com.au/QCUpdate/Version", RequestNamespace:="http://lanrenex.com.au/QCUpdate/", ResponseNamespace:="http://lanrenex.com.au/QCUpdate/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Version() As Single
            ' No arguments are sent. The first element of the reply array is unboxed to Single.
            Dim results() As Object = Me.Invoke("Version", New Object(-1) {})
            Return CType(results(0),Single)
        End Function
        
        Public Function BeginVersion(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The caller must pass the returned IAsyncResult to EndVersion to get the value.
            Return Me.BeginInvoke("Version", New Object(-1) {}, callback, asyncState)
        End Function
        
        Public Function EndVersion(ByVal asyncResult As System.IAsyncResult) As Single
            ' Must receive the IAsyncResult produced by BeginVersion on this instance.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Single)
        End Function
        
        Public Overloads Sub VersionAsync()
            Me.VersionAsync(Nothing)
        End Sub
        
        ''' <summary>
        ''' userState is handed back in the event args and is also the key that CancelAsync uses to
        ''' find this call.
        ''' </summary>
        Public Overloads Sub VersionAsync(ByVal userState As Object)
            If (Me.VersionOperationCompleted Is Nothing) Then
                Me.VersionOperationCompleted = AddressOf Me.OnVersionOperationCompleted
            End If
            Me.InvokeAsync("Version", New Object(-1) {}, Me.VersionOperationCompleted, userState)
        End Sub
        
        Private Sub OnVersionOperationCompleted(ByVal arg As Object)
            ' VersionCompletedEvent is the backing field VB creates for the event. With no
            ' handlers attached, the result is discarded.
            If (Not (Me.VersionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' A failure or cancellation is not thrown here. It travels in the event args and
                ' is thrown only when the handler reads Result.
                RaiseEvent VersionCompleted(Me, New VersionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://lanrenex.com.au/QCUpdate/UpdateVersions", RequestNamespace:="http://lanrenex.com.au/QCUpdate/", ResponseNamespace:="http://lanrenex.com.au/QCUpdate/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateVersions() As DataSet
            ' Like Version, this sends no arguments, but its reply is cast to a DataSet.
            Dim results() As Object = Me.Invoke("UpdateVersions", New Object(-1) {})
            Return CType(results(0),DataSet)
        End Function
        
        Public Function BeginUpdateVersions(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("UpdateVersions", New Object(-1) {}, callback, asyncState)
        End Function
        
        Public Function EndUpdateVersions(ByVal asyncResult As System.IAsyncResult) As DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),DataSet)
        End Function
        
        Public Overloads Sub UpdateVersionsAsync()
            Me.UpdateVersionsAsync(Nothing)
        End Sub
        
        Public Overloads Sub UpdateVersionsAsync(ByVal userState As Object)
            ' The completion delegate is created once and shared by every UpdateVersionsAsync call
            ' on this instance.
            If (Me.UpdateVersionsOperationCompleted Is Nothing) Then
                Me.UpdateVersionsOperationCompleted = AddressOf Me.OnUpdateVersionsOperationCompleted
            End If
            Me.InvokeAsync("UpdateVersions", New Object(-1) {}, Me.UpdateVersionsOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateVersionsOperationCompleted(ByVal arg As Object)
            ' The event is raised only when a handler is attached, and the arguments carry any
            ' error or cancellation.
            If (Not (Me.UpdateVersionsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateVersionsCompleted(Me, New UpdateVersionsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://lanrenex.com.au/QCUpdate/ReplaceTable", RequestNamespace:="http://lanrenex.com.au/QCUpdate/", ResponseNamespace:="http://lanrenex.com.au/QCUpdate/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ReplaceTable(ByVal tableName As String) As DataSet
            ' tableName is the only request parameter, and the first reply element is cast to a
            ' DataSet.
            Dim results() As Object = Me.Invoke("ReplaceTable", New Object() {tableName})
            Return CType(results(0),DataSet)
        End Function
        
        Public Function BeginReplaceTable(ByVal tableName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("ReplaceTable", New Object() {tableName}, callback, asyncState)
        End Function
        
        Public Function EndReplaceTable(ByVal asyncResult As System.IAsyncResult) As DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),DataSet)
        End Function
        
        Public Overloads Sub ReplaceTableAsync(ByVal tableName As String)
            Me.ReplaceTableAsync(tableName, Nothing)
        End Sub
        
        Public Overloads Sub ReplaceTableAsync(ByVal tableName As String, ByVal userState As Object)
            ' The completion delegate is created once and reused, as with the other two
            ' operations.
            If (Me.ReplaceTableOperationCompleted Is Nothing) Then
                Me.ReplaceTableOperationCompleted = AddressOf Me.OnReplaceTableOperationCompleted
            End If
            Me.InvokeAsync("ReplaceTable", New Object() {tableName}, Me.ReplaceTableOperationCompleted, userState)
        End Sub
        
        Private Sub OnReplaceTableOperationCompleted(ByVal arg As Object)
            ' This follows the same pattern as the other completion handlers. The error and
            ' cancellation state pass into ReplaceTableCompletedEventArgs unchanged.
            If (Not (Me.ReplaceTableCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ReplaceTableCompleted(Me, New ReplaceTableCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' This forwards to the base class, which cancels the pending XxxAsync call started with
        ''' the same userState.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' A URL counts as local only when its host is localhost, compared case-insensitively, and
        ''' its port is 1024 or above. For example, localhost on port 8080 is local, while localhost
        ''' on port 80 is not, and neither is an IP address such as 127.0.0.1.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' A missing URL is treated as not local, before the Uri constructor can reject it.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' The System.Uri constructor throws on a relative or malformed string, so such a URL
            ' fails the setter or the constructor instead of returning false.
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class VersionCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' This holds the raw reply array from the invoke. Result reads only its first element.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Single
            Get
                ' This throws when the call failed or was cancelled, so handlers should check
                ' Error and Cancelled before reading Result.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Single)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UpdateVersionsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' This holds the raw reply array, and only its first element is used.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As DataSet
            Get
                ' Reading Result after a failed or cancelled call throws instead of returning
                ' Nothing.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),DataSet)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ReplaceTableCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' This holds the reply array for ReplaceTable, and the DataSet sits at index 0.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As DataSet
            Get
                ' A failed or cancelled ReplaceTable call throws here, when the result is read.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),DataSet)
            End Get
        End Property
    End Class
End Namespace
