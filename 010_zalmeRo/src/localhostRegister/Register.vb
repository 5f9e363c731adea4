Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace localhostRegister
    
    ''' <summary>
    ''' Acts as a SOAP client for a remote registration service: each public operation turns its
    ''' arguments into a document/literal wrapped SOAP request, posts it to the endpoint held in Url
    ''' and casts the deserialized reply back to typed values. Every operation comes in four shapes
    ''' built on the base protocol: a blocking call through Invoke, a Begin/End pair through
    ''' BeginInvoke and EndInvoke, an XxxAsync method through InvokeAsync, and a private completion
    ''' handler that turns the base class's InvokeCompletedEventArgs into the matching XxxCompleted
    ''' event. In every reply array the return value sits at index 0, followed by the ByRef values
    ''' in declaration order. The constructor, the Url setter and the UseDefaultCredentials setter
    ''' share one flag, so default credentials are switched on for a localhost endpoint on a high
    ''' port and switched off again when Url moves away, unless a caller set them.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="RegisterSoap", [Namespace]:="http://lanrenex.com.au/userRegister")>  _
    Public Class Register
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Cached completion callback for DataServiceAsync. It starts as Nothing, is created on the
        ''' first asynchronous call and is then reused, so later calls allocate no new delegate.
        ''' Each XxxOperationCompleted field below plays the same role for its own operation and is
        ''' only ever pointed at the matching private OnXxxOperationCompleted handler.
        ''' </summary>
        Private DataServiceOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Shared by both VersionAsync overloads, since the shorter one forwards to the longer one.
        ''' </summary>
        Private VersionOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Version2OperationCompleted As System.Threading.SendOrPostCallback
        
        Private Version7OperationCompleted As System.Threading.SendOrPostCallback
        
        Private CallRegisterOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Used only by the QCRegister2Async path, which is separate from the callback used by
        ''' QCRegisterAsync.
        ''' </summary>
        Private QCRegister2OperationCompleted As System.Threading.SendOrPostCallback
        
        Private QCRegister3OperationCompleted As System.Threading.SendOrPostCallback
        
        Private QCRegister4OperationCompleted As System.Threading.SendOrPostCallback
        
        Private QCRegisterWebOperationCompleted As System.Threading.SendOrPostCallback
        
        Private QCRegisterWebDSOperationCompleted As System.Threading.SendOrPostCallback
        
        Private QCRegisterOperationCompleted As System.Threading.SendOrPostCallback
        
        Private RegisterStoreOperationCompleted As System.Threading.SendOrPostCallback
        
        Private RegisterStore2OperationCompleted As System.Threading.SendOrPostCallback
        
        Private RegisterStoreUpdateOperationCompleted As System.Threading.SendOrPostCallback
        
        Private KeyCodeOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Serves CalcKeyCodeAsync only; Calc34KeyCodeAsync keeps its own callback in the next
        ''' field even though the two operations share most parameters.
        ''' </summary>
        Private CalcKeyCodeOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Calc34KeyCodeOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SetVersion2OperationCompleted As System.Threading.SendOrPostCallback
        
        Private LicenseOwnerOperationCompleted As System.Threading.SendOrPostCallback
        
        Private FileUploadOperationCompleted As System.Threading.SendOrPostCallback
        
        Private FileUploadGetOperationCompleted As System.Threading.SendOrPostCallback
        
        Private FileUploadCalcOperationCompleted As System.Threading.SendOrPostCallback
        
        Private FileUploadStoreOperationCompleted As System.Threading.SendOrPostCallback
        
        Private FileUploadDeleteOperationCompleted As System.Threading.SendOrPostCallback
        
        Private RegisterDSOperationCompleted As System.Threading.SendOrPostCallback
        
        Private FileDSOperationCompleted As System.Threading.SendOrPostCallback
        
        Private LicenseDSOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback for CheckAsync, the one operation that sends no arguments.
        ''' </summary>
        Private CheckOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Records whether UseDefaultCredentials was chosen by a caller (True) or turned on
        ''' automatically for a local endpoint (False). The Url setter reads it to decide whether it
        ''' may undo the automatic choice. Only the constructor can leave it False.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        ''' <summary>
        ''' Builds the proxy with its endpoint read from application settings and picks credentials
        ''' according to where that endpoint points.
        ''' </summary>
        Public Sub New()
            MyBase.New
            ' Assigning through Me.Url runs the shadowing setter below, so the address reaches the
            ' base class by the same path as any later change.
            Me.Url = My.Settings.zalmeRo_localhostRegister_Register
            ' A localhost endpoint on port 1024 or above gets default credentials automatically.
            ' For example, a localhost URL with port 8080 qualifies, while a localhost URL with no
            ' port uses the scheme default, 80 for http, and does not.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                ' False marks the credentials as automatic, which lets the Url setter take them
                ' back when the endpoint later moves off localhost.
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' For a non-local endpoint the current credential setting counts as deliberate, so
                ' no later Url change on this instance resets it.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Shadows the base Url so that changing the endpoint can also withdraw default credentials
        ''' that were granted automatically. Code that holds this object through a base-class
        ''' reference calls the base property and skips that step.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' All three conditions must hold: the current endpoint is local, its credentials
                ' were switched on automatically, and the new address is not local. Trace: the
                ' constructor set a localhost port-8080 endpoint with the flag False, and the new
                ' value names a remote host, so the result is True, True, True and credentials
                ' turn off. Moving between two local high ports leaves them on. AndAlso
                ' short-circuits, so the new value is parsed only when the first two conditions
                ' pass.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Writes through MyBase rather than Me so that the flag stays False. Going
                    ' through the shadowing property would mark this automatic reset as a caller's
                    ' explicit choice.
                    MyBase.UseDefaultCredentials = false
                End If
                ' Stored only after the test, because the test has to read the old address from
                ' MyBase.Url. If parsing the new value threw in the test above, this line is never
                ' reached and the old address stays.
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Shadows the base property so that any assignment by a caller, whether True or False, is
        ''' recorded as explicit.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                ' Nothing but the constructor sets the flag back to False, so after any assignment
                ' here the Url setter never overrides the caller's choice on this instance.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        ''' <summary>
        ''' Raised when DataServiceAsync finishes. Visual Basic keeps the handlers in the hidden
        ''' DataServiceCompletedEvent field, which OnDataServiceOperationCompleted tests before
        ''' building arguments. Every event below follows the same pattern, one per operation, and
        ''' fires only for calls started through the matching XxxAsync method, never for blocking or
        ''' Begin/End calls.
        ''' </summary>
        Public Event DataServiceCompleted As DataServiceCompletedEventHandler
        
        Public Event VersionCompleted As VersionCompletedEventHandler
        
        Public Event Version2Completed As Version2CompletedEventHandler
        
        Public Event Version7Completed As Version7CompletedEventHandler
        
        Public Event CallRegisterCompleted As CallRegisterCompletedEventHandler
        
        Public Event QCRegister2Completed As QCRegister2CompletedEventHandler
        
        Public Event QCRegister3Completed As QCRegister3CompletedEventHandler
        
        Public Event QCRegister4Completed As QCRegister4CompletedEventHandler
        
        Public Event QCRegisterWebCompleted As QCRegisterWebCompletedEventHandler
        
        Public Event QCRegisterWebDSCompleted As QCRegisterWebDSCompletedEventHandler
        
        Public Event QCRegisterCompleted As QCRegisterCompletedEventHandler
        
        Public Event RegisterStoreCompleted As RegisterStoreCompletedEventHandler
        
        Public Event RegisterStore2Completed As RegisterStore2CompletedEventHandler
        
        Public Event RegisterStoreUpdateCompleted As RegisterStoreUpdateCompletedEventHandler
        
        Public Event KeyCodeCompleted As KeyCodeCompletedEventHandler
        
        Public Event CalcKeyCodeCompleted As CalcKeyCodeCompletedEventHandler
        
        Public Event Calc34KeyCodeCompleted As Calc34KeyCodeCompletedEventHandler
        
        Public Event SetVersion2Completed As SetVersion2CompletedEventHandler
        
        Public Event LicenseOwnerCompleted As LicenseOwnerCompletedEventHandler
        
        Public Event FileUploadCompleted As FileUploadCompletedEventHandler
        
        Public Event FileUploadGetCompleted As FileUploadGetCompletedEventHandler
        
        Public Event FileUploadCalcCompleted As FileUploadCalcCompletedEventHandler
        
        Public Event FileUploadStoreCompleted As FileUploadStoreCompletedEventHandler
        
        Public Event FileUploadDeleteCompleted As FileUploadDeleteCompletedEventHandler
        
        Public Event RegisterDSCompleted As RegisterDSCompletedEventHandler
        
        Public Event FileDSCompleted As FileDSCompletedEventHandler
        
        Public Event LicenseDSCompleted As LicenseDSCompletedEventHandler
        
        Public Event CheckCompleted As CheckCompletedEventHandler
        
        ''' <summary>
        ''' Sends DataService with one code string and blocks until the reply arrives. Invoke finds
        ''' this method's SOAP metadata by the name string passed to it, so that string must match
        ''' the .NET method name exactly. A SOAP fault or transport failure surfaces as an exception
        ''' thrown from Invoke.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://lanrenex.com.au/userRegister/DataService", RequestNamespace:="http://lanrenex.com.au/userRegister", ResponseNamespace:="http://lanrenex.com.au/userRegister", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DataService(ByVal code As String) As String
            ' The object array lists arguments in the order the method declares them, which is the
            ' order the request elements are written.
            Dim results() As Object = Me.Invoke("DataService", New Object() {code})
            ' DataService has no ByRef parameters, so index 0, the return value, is the whole
            ' useful reply.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Starts the same request without blocking and returns the handle that EndDataService
        ''' needs. The callback runs when the reply arrives, and asyncState comes back through the
        ''' IAsyncResult.
        ''' </summary>
        Public Function BeginDataService(ByVal code As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("DataService", New Object() {code}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Needs the IAsyncResult from BeginDataService. EndInvoke waits if the call is still
        ''' running and rethrows any failure here rather than in Begin.
        ''' </summary>
        Public Function EndDataService(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Overload with no user state; the outcome is reported only through DataServiceCompleted.
        ''' </summary>
        Public Overloads Sub DataServiceAsync(ByVal code As String)
            Me.DataServiceAsync(code, Nothing)
        End Sub
        
        ''' <summary>
        ''' The user state tags this call in the completed event and in CancelAsync. The base class
        ''' needs a distinct state object for each call that overlaps another; reusing one while it
        ''' is still outstanding makes InvokeAsync throw.
        ''' </summary>
        Public Overloads Sub DataServiceAsync(ByVal code As String, ByVal userState As Object)
            ' Creates the cached callback on first use; it always points at the private handler
            ' below.
            If (Me.DataServiceOperationCompleted Is Nothing) Then
                Me.DataServiceOperationCompleted = AddressOf Me.OnDataServiceOperationCompleted
            End If
            ' Returns at once. When the reply arrives, the base class calls the cached callback
            ' with an InvokeCompletedEventArgs through the synchronization context that was
            ' current when this method ran, so a call started on a UI thread raises its event on
            ' that thread.
            Me.InvokeAsync("DataService", New Object() {code}, Me.DataServiceOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Receives the base class's completion data and republishes it as the typed event; without
        ''' this step subscribers would never see the outcome.
        ''' </summary>
        Private Sub OnDataServiceOperationCompleted(ByVal arg As Object)
            ' With no subscriber, the cast and the new arguments object are skipped and the reply
            ' is dropped.
            If (Not (Me.DataServiceCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are handed on unchanged. Handlers learn
                ' of a failure or a cancellation from the Error and Cancelled values passed here,
                ' and match the reply to its call through UserState.
                RaiseEvent DataServiceCompleted(Me, New DataServiceCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends cmt and QcUrl in the request and then overwrites both from the reply, so the
        ''' caller's variables change after the call. The reply array has the form {return, cmt,
        ''' QcUrl}.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://lanrenex.com.au/userRegister/Version", RequestNamespace:="http://lanrenex.com.au/userRegister", ResponseNamespace:="http://lanrenex.com.au/userRegister", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Version(ByRef cmt As String, ByRef QcUrl As String) As String
            ' The ByRef values go out with whatever the caller's variables hold at call time,
            ' Nothing included.
            Dim results() As Object = Me.Invoke("Version", New Object() {cmt, QcUrl})
            ' ByRef values are read back from index 1 in declaration order. Both are strings, so
            ' swapping indexes 1 and 2 would compile and silently exchange the values.
            cmt = CType(results(1),String)
            QcUrl = CType(results(2),String)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Takes cmt and QcUrl by value, because the updated values can only be collected later in
        ''' EndVersion.
        ''' </summary>
        Public Function BeginVersion(ByVal cmt As String, ByVal QcUrl As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("Version", New Object() {cmt, QcUrl}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Returns the result and fills cmt and QcUrl from the same index layout the blocking
        ''' Version uses; the variables passed here need not be the ones given to Begin.
        ''' </summary>
        Public Function EndVersion(ByVal asyncResult As System.IAsyncResult, ByRef cmt As String, ByRef QcUrl As String) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            cmt = CType(results(1),String)
            QcUrl = CType(results(2),String)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with no user state, so only one such call can be outstanding at a time without
        ''' a distinct state object.
        ''' </summary>
        Public Overloads Sub VersionAsync(ByVal cmt As String, ByVal QcUrl As String)
            Me.VersionAsync(cmt, QcUrl, Nothing)
        End Sub
        
        ''' <summary>
        ''' The asynchronous form cannot write cmt and QcUrl back to variables. The reply values
        ''' reach the caller only through the Results array later handed to
        ''' VersionCompletedEventArgs.
        ''' </summary>
        Public Overloads Sub VersionAsync(ByVal cmt As String, ByVal QcUrl As String, ByVal userState As Object)
            If (Me.VersionOperationCompleted Is Nothing) Then
                Me.VersionOperationCompleted = AddressOf Me.OnVersionOperationCompleted
            End If
            ' Both values are sent in the request just as in the blocking call, even though
            ' nothing is written back here.
            Me.InvokeAsync("Version", New Object() {cmt, QcUrl}, Me.VersionOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Forwards the completion of a VersionAsync call to VersionCompleted subscribers.
        ''' </summary>
        Private Sub OnVersionOperationCompleted(ByVal arg As Object)
            If (Not (Me.VersionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent VersionCompleted(Me, New VersionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same contract as Version, but it names the Version2 SOAP action and elements, so the
        ''' server's Version2 operation answers. The reply has the same layout of result, cmt and
        ''' QcUrl at indexes 0 to 2.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://lanrenex.com.au/userRegister/Version2", RequestNamespace:="http://lanrenex.com.au/userRegister", ResponseNamespace:="http://lanrenex.com.au/userRegister", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Version2(ByRef cmt As String, ByRef QcUrl As String) As String
            ' The operation name string must be "Version2"; passing "Version" would send the
            ' request under the other method's metadata.
            Dim results() As Object = Me.Invoke("Version2", New Object() {cmt, QcUrl})
            cmt = CType(results(1),String)
            QcUrl = CType(results(2),String)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Begin form of Version2; the two string inputs are sent by value, and their replies are
        ''' collected in EndVersion2.
        ''' </summary>
        Public Function BeginVersion2(ByVal cmt As String, ByVal QcUrl As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("Version2", New Object() {cmt, QcUrl}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Fills cmt and QcUrl from indexes 1 and 2 of the finished call's reply.
        ''' </summary>
        Public Function EndVersion2(ByVal asyncResult As System.IAsyncResult, ByRef cmt As String, ByRef QcUrl As String) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            cmt = CType(results(1),String)
            QcUrl = CType(results(2),String)
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub Version2Async(ByVal cmt As String, ByVal QcUrl As String)
            Me.Version2Async(cmt, QcUrl, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts Version2 without blocking; the replied cmt and QcUrl reach subscribers only
        ''' inside Version2CompletedEventArgs.
        ''' </summary>
        Public Overloads Sub Version2Async(ByVal cmt As String, ByVal QcUrl As String, ByVal userState As Object)
            If (Me.Version2OperationCompleted Is Nothing) Then
                Me.Version2OperationCompleted = AddressOf Me.OnVersion2OperationCompleted
            End If
            Me.InvokeAsync("Version2", New Object() {cmt, QcUrl}, Me.Version2OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises Version2Completed only when a handler is attached.
        ''' </summary>
        Private Sub OnVersion2OperationCompleted(ByVal arg As Object)
            If (Not (Me.Version2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Version2Completed(Me, New Version2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Third variant of the version query, aimed at the Version7 operation; parameters, reply
        ''' layout and error behaviour match Version and Version2.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://lanrenex.com.au/userRegister/Version7", RequestNamespace:="http://lanrenex.com.au/userRegister", ResponseNamespace:="http://lanrenex.com.au/userRegister", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Version7(ByRef cmt As String, ByRef QcUrl As String) As String
            ' Both strings are sent in the request, and the reply array again holds {result, cmt,
            ' QcUrl}.
            Dim results() As Object = Me.Invoke("Version7", New Object() {cmt, QcUrl})
            cmt = CType(results(1),String)
            QcUrl = CType(results(2),String)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Begin form of Version7; it sends the same two strings the blocking call would.
        ''' </summary>
        Public Function BeginVersion7(ByVal cmt As String, ByVal QcUrl As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("Version7", New Object() {cmt, QcUrl}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Collects the result and both out strings of a Version7 call started with BeginVersion7.
        ''' </summary>
        Public Function EndVersion7(ByVal asyncResult As System.IAsyncResult, ByRef cmt As String, ByRef QcUrl As String) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            cmt = CType(results(1),String)
            QcUrl = CType(results(2),String)
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub Version7Async(ByVal cmt As String, ByVal QcUrl As String)
            Me.Version7Async(cmt, QcUrl, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts Version7 with a caller-chosen state object that comes back in
        ''' Version7CompletedEventArgs.
        ''' </summary>
        Public Overloads Sub Version7Async(ByVal cmt As String, ByVal QcUrl As String, ByVal userState As Object)
            If (Me.Version7OperationCompleted Is Nothing) Then
                Me.Version7OperationCompleted = AddressOf Me.OnVersion7OperationCompleted
            End If
            Me.InvokeAsync("Version7", New Object() {cmt, QcUrl}, Me.Version7OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Turns the base completion data of a Version7 call into the typed Version7Completed
        ''' event.
        ''' </summary>
        Private Sub OnVersion7OperationCompleted(ByVal arg As Object)
            If (Not (Me.Version7CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Version7Completed(Me, New Version7CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The .NET name CallRegister differs from the wire names. RequestElementName and
        ''' ResponseElementName send a Register element and expect RegisterResponse, and the
        ''' XmlElement on the return type reads the RegisterResult element. The wire operation is
        ''' Register while the method is named CallRegister.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://lanrenex.com.au/userRegister/Register", RequestElementName:="Register", RequestNamespace:="http://lanrenex.com.au/userRegister", ResponseElementName:="RegisterResponse", ResponseNamespace:="http://lanrenex.com.au/userRegister", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CallRegister(ByVal LabID As String, ByVal regName As String, ByVal code As String, ByVal rType As Integer, ByRef errMessage As String) As <System.Xml.Serialization.XmlElementAttribute("RegisterResult")> String
            ' Invoke is given "CallRegister" because it looks up metadata by the method's .NET
            ' name; passing "Register", the wire name, would match no method of this class.
            Dim results() As Object = Me.Invoke("CallRegister", New Object() {LabID, regName, code, rType, errMessage})
            ' errMessage is the only ByRef parameter, so it lands at index 1. The four ByVal
            ' inputs, LabID, regName, code and rType, never appear in the reply array.
            errMessage = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Sends errMessage by value as part of the request; the updated message comes back only
        ''' through EndCallRegister.
        ''' </summary>
        Public Function BeginCallRegister(ByVal LabID As String, ByVal regName As String, ByVal code As String, ByVal rType As Integer, ByVal errMessage As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("CallRegister", New Object() {LabID, regName, code, rType, errMessage}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Returns the RegisterResult text and writes the replied errMessage into the caller's
        ''' variable.
        ''' </summary>
        Public Function EndCallRegister(ByVal asyncResult As System.IAsyncResult, ByRef errMessage As String) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            errMessage = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub CallRegisterAsync(ByVal LabID As String, ByVal regName As String, ByVal code As String, ByVal rType As Integer, ByVal errMessage As String)
            Me.CallRegisterAsync(LabID, regName, code, rType, errMessage, Nothing)
        End Sub
        
        ''' <summary>
        ''' Asynchronous Register call; its state object must be distinct from any other outstanding
        ''' call's state.
        ''' </summary>
        Public Overloads Sub CallRegisterAsync(ByVal LabID As String, ByVal regName As String, ByVal code As String, ByVal rType As Integer, ByVal errMessage As String, ByVal userState As Object)
            If (Me.CallRegisterOperationCompleted Is Nothing) Then
                Me.CallRegisterOperationCompleted = AddressOf Me.OnCallRegisterOperationCompleted
            End If
            ' The request carries the .NET name for metadata lookup, while the wire request still
            ' goes out as Register through the method's attributes.
            Me.InvokeAsync("CallRegister", New Object() {LabID, regName, code, rType, errMessage}, Me.CallRegisterOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Publishes the outcome of CallRegisterAsync as CallRegisterCompleted.
        ''' </summary>
        Private Sub OnCallRegisterOperationCompleted(ByVal arg As Object)
            If (Not (Me.CallRegisterCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CallRegisterCompleted(Me, New CallRegisterCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Extends the Register-style call with a second ByRef string. The reply layout is {result,
        ''' errMessage, sLicenseOwner}, and both ByRef values are also sent in the request.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://lanrenex.com.au/userRegister/QCRegister2", RequestNamespace:="http://lanrenex.com.au/userRegister", ResponseNamespace:="http://lanrenex.com.au/userRegister", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function QCRegister2(ByVal LabID As String, ByVal regName As String, ByVal code As String, ByVal rType As Integer, ByRef errMessage As String, ByRef sLicenseOwner As String) As String
            ' Six arguments in declaration order; rType is boxed as an Integer and the rest are
            ' strings.
            Dim results() As Object = Me.Invoke("QCRegister2", New Object() {LabID, regName, code, rType, errMessage, sLicenseOwner})
            ' Index 1 is errMessage and index 2 is sLicenseOwner, matching the order of the two
            ' ByRef parameters.
            errMessage = CType(results(1),String)
            sLicenseOwner = CType(results(2),String)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Begin form of QCRegister2; errMessage and sLicenseOwner are sent by value and read back
        ''' in EndQCRegister2.
        ''' </summary>
        Public Function BeginQCRegister2(ByVal LabID As String, ByVal regName As String, ByVal code As String, ByVal rType As Integer, ByVal errMessage As String, ByVal sLicenseOwner As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("QCRegister2", New Object() {LabID, regName, code, rType, errMessage, sLicenseOwner}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Writes both replied strings back through its own ByRef parameters, using the same
        ''' indexes as the blocking form.
        ''' </summary>
        Public Function EndQCRegister2(ByVal asyncResult As System.IAsyncResult, ByRef errMessage As String, ByRef sLicenseOwner As String) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            errMessage = CType(results(1),String)
            sLicenseOwner = CType(results(2),String)
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub QCRegister2Async(ByVal LabID As String, ByVal regName As String, ByVal code As String, ByVal rType As Integer, ByVal errMessage As String, ByVal sLicenseOwner As String)
            Me.QCRegister2Async(LabID, regName, code, rType, errMessage, sLicenseOwner, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts QCRegister2 without blocking; the replied errMessage and sLicenseOwner arrive
        ''' only in the event's Results.
        ''' </summary>
        Public Overloads Sub QCRegister2Async(ByVal LabID As String, ByVal regName As String, ByVal code As String, ByVal rType As Integer, ByVal errMessage As String, ByVal sLicenseOwner As String, ByVal userState As Object)
            If (Me.QCRegister2OperationCompleted Is Nothing) Then
                Me.QCRegister2OperationCompleted = AddressOf Me.OnQCRegister2OperationCompleted
            End If
            Me.InvokeAsync("QCRegister2", New Object() {LabID, regName, code, rType, errMessage, sLicenseOwner}, Me.QCRegister2OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises QCRegister2Completed when at least one handler is attached.
        ''' </summary>
        Private Sub OnQCRegister2OperationCompleted(ByVal arg As Object)
            If (Not (Me.QCRegister2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent QCRegister2Completed(Me, New QCRegister2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Widest of the registration calls: four inputs and five ByRef values. Worked layout: the
        ''' reply array is {result, errMessage, sLicenseOwner, fileCode, fileEnable, dataService},
        ''' so six elements, indexes 0 to 5.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://lanrenex.com.au/userRegister/QCRegister3", RequestNamespace:="http://lanrenex.com.au/userRegister", ResponseNamespace:="http://lanrenex.com.au/userRegister", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function QCRegister3(ByVal LabID As String, ByVal regName As String, ByVal code As String, ByVal rType As Integer, ByRef errMessage As String, ByRef sLicenseOwner As String, ByRef fileCode As String, ByRef fileEnable As Boolean, ByRef dataService As String) As String
            ' fileEnable is boxed as a Boolean; all the other ByRef values are strings.
            Dim results() As Object = Me.Invoke("QCRegister3", New Object() {LabID, regName, code, rType, errMessage, sLicenseOwner, fileCode, fileEnable, dataService})
            ' Each assignment follows declaration order, so the next four lines read indexes 2 to
            ' 5; adding or reordering a ByRef parameter would shift every later index.
            errMessage = CType(results(1),String)
            sLicenseOwner = CType(results(2),String)
            fileCode = CType(results(3),String)
            ' The only non-string out value, so this cast unboxes a Boolean; a Boolean can never
            ' come back as Nothing in the caller's variable.
            fileEnable = CType(results(4),Boolean)
            dataService = CType(results(5),String)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Begin form; all five would-be outputs are sent by value in the request and recovered
        ''' later through EndQCRegister3.
        ''' </summary>
        Public Function BeginQCRegister3(ByVal LabID As String, ByVal regName As String, ByVal code As String, ByVal rType As Integer, ByVal errMessage As String, ByVal sLicenseOwner As String, ByVal fileCode As String, ByVal fileEnable As Boolean, ByVal dataService As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("QCRegister3", New Object() {LabID, regName, code, rType, errMessage, sLicenseOwner, fileCode, fileEnable, dataService}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Reads back the same five out values at indexes 1 to 5 as the blocking QCRegister3.
        ''' </summary>
        Public Function EndQCRegister3(ByVal asyncResult As System.IAsyncResult, ByRef errMessage As String, ByRef sLicenseOwner As String, ByRef fileCode As String, ByRef fileEnable As Boolean, ByRef dataService As String) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            errMessage = CType(results(1),String)
            sLicenseOwner = CType(results(2),String)
            fileCode = CType(results(3),String)
            fileEnable = CType(results(4),Boolean)
            dataService = CType(results(5),String)
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub QCRegister3Async(ByVal LabID As String, ByVal regName As String, ByVal code As String, ByVal rType As Integer, ByVal errMessage As String, ByVal sLicenseOwner As String, ByVal fileCode As String, ByVal fileEnable As Boolean, ByVal dataService As String)
            Me.QCRegister3Async(LabID, regName, code, rType, errMessage, sLicenseOwner, fileCode, fileEnable, dataService, Nothing)
        End Sub
        
        ''' <summary>
        ''' Asynchronous QCRegister3; none of the five out values is written back, and they reach
        ''' subscribers only through Results.
        ''' </summary>
        Public Overloads Sub QCRegister3Async(ByVal LabID As String, ByVal regName As String, ByVal code As String, ByVal rType As Integer, ByVal errMessage As String, ByVal sLicenseOwner As String, ByVal fileCode As String, ByVal fileEnable As Boolean, ByVal dataService As String, ByVal userState As Object)
            If (Me.QCRegister3OperationCompleted Is Nothing) Then
                Me.QCRegister3OperationCompleted = AddressOf Me.OnQCRegister3OperationCompleted
            End If
            Me.InvokeAsync("QCRegister3", New Object() {LabID, regName, code, rType, errMessage, sLicenseOwner, fileCode, fileEnable, dataService}, Me.QCRegister3OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Publishes QCRegister3 completion as QCRegister3Completed.
        ''' </summary>
        Private Sub OnQCRegister3OperationCompleted(ByVal arg As Object)
            If (Not (Me.QCRegister3CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent QCRegister3Completed(Me, New QCRegister3CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The XmlElementAttribute sends the parameter Version1 as an element named Version, so
        ''' renaming the .NET parameter does not change the wire format. The reply is deserialized
        ''' into a dsReturn object.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://lanrenex.com.au/userRegister/QCRegister4", RequestNamespace:="http://lanrenex.com.au/userRegister", ResponseNamespace:="http://lanrenex.com.au/userRegister", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function QCRegister4(<System.Xml.Serialization.XmlElementAttribute("Version")> ByVal Version1 As String, ByVal labName As String, ByVal code As String, ByVal siteID As String) As dsReturn
            ' The four arguments go out in declaration order: Version, labName, code, siteID.
            Dim results() As Object = Me.Invoke("QCRegister4", New Object() {Version1, labName, code, siteID})
            ' The cast must match the type the serializer built from the reply, so the declared
            ' dsReturn type and this cast have to change together.
            Return CType(results(0),dsReturn)
        End Function
        
        ''' <summary>
        ''' Begin form of QCRegister4; Version1 travels as the Version element here too, since
        ''' serialization uses the attributes of the QCRegister4 method.
        ''' </summary>
        Public Function BeginQCRegister4(ByVal Version1 As String, ByVal labName As String, ByVal code As String, ByVal siteID As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("QCRegister4", New Object() {Version1, labName, code, siteID}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Returns the dsReturn of a finished QCRegister4 call or rethrows its failure.
        ''' </summary>
        Public Function EndQCRegister4(ByVal asyncResult As System.IAsyncResult) As dsReturn
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),dsReturn)
        End Function
        
        Public Overloads Sub QCRegister4Async(ByVal Version1 As String, ByVal labName As String, ByVal code As String, ByVal siteID As String)
            Me.QCRegister4Async(Version1, labName, code, siteID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts QCRegister4 without blocking; the dsReturn reply is handed to
        ''' QCRegister4CompletedEventArgs inside Results.
        ''' </summary>
        Public Overloads Sub QCRegister4Async(ByVal Version1 As String, ByVal labName As String, ByVal code As String, ByVal siteID As String, ByVal userState As Object)
            If (Me.QCRegister4OperationCompleted Is Nothing) Then
                Me.QCRegister4OperationCompleted = AddressOf Me.OnQCRegister4OperationCompleted
            End If
            Me.InvokeAsync("QCRegister4", New Object() {Version1, labName, code, siteID}, Me.QCRegister4OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises QCRegister4Completed for a finished QCRegister4Async call.
        ''' </summary>
        Private Sub OnQCRegister4OperationCompleted(ByVal arg As Object)
            If (Not (Me.QCRegister4CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent QCRegister4Completed(Me, New QCRegister4CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Registration call that takes only a code and answers with a single string; it has no
        ''' ByRef values, so nothing but index 0 returns.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://lanrenex.com.au/userRegister/QCRegisterWeb", RequestNamespace:="http://lanrenex.com.au/userRegister", ResponseNamespace:="http://lanrenex.com.au/userRegister", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function QCRegisterWeb(ByVal code As String) As String
            Dim results() As Object = Me.Invoke("QCRegisterWeb", New Object() {code})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Begin form of QCRegisterWeb.
        ''' </summary>
        Public Function BeginQCRegisterWeb(ByVal code As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("QCRegisterWeb", New Object() {code}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Returns the string reply of a QCRegisterWeb call started with BeginQCRegisterWeb.
        ''' </summary>
        Public Function EndQCRegisterWeb(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub QCRegisterWebAsync(ByVal code As String)
            Me.QCRegisterWebAsync(code, Nothing)
        End Sub
        
        ''' <summary>
        ''' Asynchronous QCRegisterWeb; the string reply reaches subscribers through Results.
        ''' </summary>
        Public Overloads Sub QCRegisterWebAsync(ByVal code As String, ByVal userState As Object)
            If (Me.QCRegisterWebOperationCompleted Is Nothing) Then
                Me.QCRegisterWebOperationCompleted = AddressOf Me.OnQCRegisterWebOperationCompleted
            End If
            Me.InvokeAsync("QCRegisterWeb", New Object() {code}, Me.QCRegisterWebOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Publishes QCRegisterWeb completion.
        ''' </summary>
        Private Sub OnQCRegisterWebOperationCompleted(ByVal arg As Object)
            If (Not (Me.QCRegisterWebCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent QCRegisterWebCompleted(Me, New QCRegisterWebCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same single code input as QCRegisterWeb, but the reply is deserialized into a dsReturn
        ''' object instead of a string.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://lanrenex.com.au/userRegister/QCRegisterWebDS", RequestNamespace:="http://lanrenex.com.au/userRegister", ResponseNamespace:="http://lanrenex.com.au/userRegister", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function QCRegisterWebDS(ByVal code As String) As dsReturn
            ' One-element argument array holding the code.
            Dim results() As Object = Me.Invoke("QCRegisterWebDS", New Object() {code})
            Return CType(results(0),dsReturn)
        End Function
        
        ''' <summary>
        ''' Begin form of QCRegisterWebDS.
        ''' </summary>
        Public Function BeginQCRegisterWebDS(ByVal code As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("QCRegisterWebDS", New Object() {code}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Returns the dsReturn of the finished call.
        ''' </summary>
        Public Function EndQCRegisterWebDS(ByVal asyncResult As System.IAsyncResult) As dsReturn
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),dsReturn)
        End Function
        
        Public Overloads Sub QCRegisterWebDSAsync(ByVal code As String)
            Me.QCRegisterWebDSAsync(code, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts QCRegisterWebDS without blocking.
        ''' </summary>
        Public Overloads Sub QCRegisterWebDSAsync(ByVal code As String, ByVal userState As Object)
            If (Me.QCRegisterWebDSOperationCompleted Is Nothing) Then
                Me.QCRegisterWebDSOperationCompleted = AddressOf Me.OnQCRegisterWebDSOperationCompleted
            End If
            Me.InvokeAsync("QCRegisterWebDS", New Object() {code}, Me.QCRegisterWebDSOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises QCRegisterWebDSCompleted when subscribed.
        ''' </summary>
        Private Sub OnQCRegisterWebDSOperationCompleted(ByVal arg As Object)
            If (Not (Me.QCRegisterWebDSCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent QCRegisterWebDSCompleted(Me, New QCRegisterWebDSCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same parameters and reply layout as CallRegister, but it uses the default wire names, so
        ''' the request element is QCRegister and the result element follows from that name.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://lanrenex.com.au/userRegister/QCRegister", RequestNamespace:="http://lanrenex.com.au/userRegister", ResponseNamespace:="http://lanrenex.com.au/userRegister", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function QCRegister(ByVal LabID As String, ByVal regName As String, ByVal code As String, ByVal rType As Integer, ByRef errMessage As String) As String
            ' Five arguments in declaration order, with errMessage last and sent as well as
            ' returned.
            Dim results() As Object = Me.Invoke("QCRegister", New Object() {LabID, regName, code, rType, errMessage})
            ' errMessage comes back at index 1, the only ByRef slot.
            errMessage = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Begin form of QCRegister; errMessage is passed by value and the reply copy comes from
        ''' EndQCRegister.
        ''' </summary>
        Public Function BeginQCRegister(ByVal LabID As String, ByVal regName As String, ByVal code As String, ByVal rType As Integer, ByVal errMessage As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("QCRegister", New Object() {LabID, regName, code, rType, errMessage}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Returns the result string and fills errMessage from the finished call.
        ''' </summary>
        Public Function EndQCRegister(ByVal asyncResult As System.IAsyncResult, ByRef errMessage As String) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            errMessage = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub QCRegisterAsync(ByVal LabID As String, ByVal regName As String, ByVal code As String, ByVal rType As Integer, ByVal errMessage As String)
            Me.QCRegisterAsync(LabID, regName, code, rType, errMessage, Nothing)
        End Sub
        
        ''' <summary>
        ''' Asynchronous QCRegister with a distinct state object for each overlapping call.
        ''' </summary>
        Public Overloads Sub QCRegisterAsync(ByVal LabID As String, ByVal regName As String, ByVal code As String, ByVal rType As Integer, ByVal errMessage As String, ByVal userState As Object)
            If (Me.QCRegisterOperationCompleted Is Nothing) Then
                Me.QCRegisterOperationCompleted = AddressOf Me.OnQCRegisterOperationCompleted
            End If
            Me.InvokeAsync("QCRegister", New Object() {LabID, regName, code, rType, errMessage}, Me.QCRegisterOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Publishes QCRegister completion as QCRegisterCompleted.
        ''' </summary>
        Private Sub OnQCRegisterOperationCompleted(ByVal arg As Object)
            If (Not (Me.QCRegisterCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent QCRegisterCompleted(Me, New QCRegisterCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Stores a registration record on the server and answers True or False. Every input here
        ''' is a string except rType, including sExpDate, so date formatting is left to the caller;
        ''' the server's reading of that string is not visible here.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://lanrenex.com.au/userRegister/RegisterStore", RequestNamespace:="http://lanrenex.com.au/userRegister", ResponseNamespace:="http://lanrenex.com.au/userRegister", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function RegisterStore(ByVal LabID As String, ByVal regName As String, ByVal code As String, ByVal rType As Integer, ByVal sKey As String, ByVal sUses As String, ByVal sExpDate As String, ByVal sVersion As String, ByVal userName As String) As Boolean
            ' Nine arguments in declaration order, ending with userName.
            Dim results() As Object = Me.Invoke("RegisterStore", New Object() {LabID, regName, code, rType, sKey, sUses, sExpDate, sVersion, userName})
            ' The only reply value is the Boolean at index 0.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Begin form of RegisterStore, sending the same nine values.
        ''' </summary>
        Public Function BeginRegisterStore(ByVal LabID As String, ByVal regName As String, ByVal code As String, ByVal rType As Integer, ByVal sKey As String, ByVal sUses As String, ByVal sExpDate As String, ByVal sVersion As String, ByVal userName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("RegisterStore", New Object() {LabID, regName, code, rType, sKey, sUses, sExpDate, sVersion, userName}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Returns the Boolean outcome of a RegisterStore call started with BeginRegisterStore.
        ''' </summary>
        Public Function EndRegisterStore(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub RegisterStoreAsync(ByVal LabID As String, ByVal regName As String, ByVal code As String, ByVal rType As Integer, ByVal sKey As String, ByVal sUses As String, ByVal sExpDate As String, ByVal sVersion As String, ByVal userName As String)
            Me.RegisterStoreAsync(LabID, regName, code, rType, sKey, sUses, sExpDate, sVersion, userName, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts RegisterStore without blocking; the Boolean arrives in the event's Results.
        ''' </summary>
        Public Overloads Sub RegisterStoreAsync(ByVal LabID As String, ByVal regName As String, ByVal code As String, ByVal rType As Integer, ByVal sKey As String, ByVal sUses As String, ByVal sExpDate As String, ByVal sVersion As String, ByVal userName As String, ByVal userState As Object)
            If (Me.RegisterStoreOperationCompleted Is Nothing) Then
                Me.RegisterStoreOperationCompleted = AddressOf Me.OnRegisterStoreOperationCompleted
            End If
            Me.InvokeAsync("RegisterStore", New Object() {LabID, regName, code, rType, sKey, sUses, sExpDate, sVersion, userName}, Me.RegisterStoreOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises RegisterStoreCompleted when a handler exists.
        ''' </summary>
        Private Sub OnRegisterStoreOperationCompleted(ByVal arg As Object)
            If (Not (Me.RegisterStoreCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent RegisterStoreCompleted(Me, New RegisterStoreCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Differs from RegisterStore in two ways: sExpDate is a Date, serialized by the XML
        ''' serializer instead of being formatted by the caller, and an Integer iLicenseOwner is
        ''' inserted before userName.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://lanrenex.com.au/userRegister/RegisterStore2", RequestNamespace:="http://lanrenex.com.au/userRegister", ResponseNamespace:="http://lanrenex.com.au/userRegister", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function RegisterStore2(ByVal LabID As String, ByVal regName As String, ByVal code As String, ByVal rType As Integer, ByVal sKey As String, ByVal sUses As String, ByVal sExpDate As Date, ByVal sVersion As String, ByVal iLicenseOwner As Integer, ByVal userName As String) As Boolean
            ' Ten arguments; iLicenseOwner sits at position 9, before userName, and the array
            ' order must keep the declaration order because that fixes the element order on the
            ' wire.
            Dim results() As Object = Me.Invoke("RegisterStore2", New Object() {LabID, regName, code, rType, sKey, sUses, sExpDate, sVersion, iLicenseOwner, userName})
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Begin form of RegisterStore2 with the same ten values.
        ''' </summary>
        Public Function BeginRegisterStore2(ByVal LabID As String, ByVal regName As String, ByVal code As String, ByVal rType As Integer, ByVal sKey As String, ByVal sUses As String, ByVal sExpDate As Date, ByVal sVersion As String, ByVal iLicenseOwner As Integer, ByVal userName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("RegisterStore2", New Object() {LabID, regName, code, rType, sKey, sUses, sExpDate, sVersion, iLicenseOwner, userName}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Returns the Boolean outcome of a finished RegisterStore2 call.
        ''' </summary>
        Public Function EndRegisterStore2(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub RegisterStore2Async(ByVal LabID As String, ByVal regName As String, ByVal code As String, ByVal rType As Integer, ByVal sKey As String, ByVal sUses As String, ByVal sExpDate As Date, ByVal sVersion As String, ByVal iLicenseOwner As Integer, ByVal userName As String)
            Me.RegisterStore2Async(LabID, regName, code, rType, sKey, sUses, sExpDate, sVersion, iLicenseOwner, userName, Nothing)
        End Sub
        
        ''' <summary>
        ''' Asynchronous RegisterStore2; arguments are serialized when the base class sends the
        ''' request.
        ''' </summary>
        Public Overloads Sub RegisterStore2Async(ByVal LabID As String, ByVal regName As String, ByVal code As String, ByVal rType As Integer, ByVal sKey As String, ByVal sUses As String, ByVal sExpDate As Date, ByVal sVersion As String, ByVal iLicenseOwner As Integer, ByVal userName As String, ByVal userState As Object)
            If (Me.RegisterStore2OperationCompleted Is Nothing) Then
                Me.RegisterStore2OperationCompleted = AddressOf Me.OnRegisterStore2OperationCompleted
            End If
            Me.InvokeAsync("RegisterStore2", New Object() {LabID, regName, code, rType, sKey, sUses, sExpDate, sVersion, iLicenseOwner, userName}, Me.RegisterStore2OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Publishes RegisterStore2 completion.
        ''' </summary>
        Private Sub OnRegisterStore2OperationCompleted(ByVal arg As Object)
            If (Not (Me.RegisterStore2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent RegisterStore2Completed(Me, New RegisterStore2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' RegisterStore2 plus a trailing fileBackupEnable Boolean, for eleven inputs; the reply is
        ''' again a single Boolean.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://lanrenex.com.au/userRegister/RegisterStoreUpdate", RequestNamespace:="http://lanrenex.com.au/userRegister", ResponseNamespace:="http://lanrenex.com.au/userRegister", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function RegisterStoreUpdate(ByVal LabID As String, ByVal regName As String, ByVal code As String, ByVal rType As Integer, ByVal sKey As String, ByVal sUses As String, ByVal sExpDate As Date, ByVal sVersion As String, ByVal iLicenseOwner As Integer, ByVal userName As String, ByVal fileBackupEnable As Boolean) As Boolean
            ' fileBackupEnable is last in the array, matching its position in the signature.
            Dim results() As Object = Me.Invoke("RegisterStoreUpdate", New Object() {LabID, regName, code, rType, sKey, sUses, sExpDate, sVersion, iLicenseOwner, userName, fileBackupEnable})
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Begin form of RegisterStoreUpdate with all eleven values.
        ''' </summary>
        Public Function BeginRegisterStoreUpdate(ByVal LabID As String, ByVal regName As String, ByVal code As String, ByVal rType As Integer, ByVal sKey As String, ByVal sUses As String, ByVal sExpDate As Date, ByVal sVersion As String, ByVal iLicenseOwner As Integer, ByVal userName As String, ByVal fileBackupEnable As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("RegisterStoreUpdate", New Object() {LabID, regName, code, rType, sKey, sUses, sExpDate, sVersion, iLicenseOwner, userName, fileBackupEnable}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Returns the Boolean outcome of a RegisterStoreUpdate call.
        ''' </summary>
        Public Function EndRegisterStoreUpdate(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub RegisterStoreUpdateAsync(ByVal LabID As String, ByVal regName As String, ByVal code As String, ByVal rType As Integer, ByVal sKey As String, ByVal sUses As String, ByVal sExpDate As Date, ByVal sVersion As String, ByVal iLicenseOwner As Integer, ByVal userName As String, ByVal fileBackupEnable As Boolean)
            Me.RegisterStoreUpdateAsync(LabID, regName, code, rType, sKey, sUses, sExpDate, sVersion, iLicenseOwner, userName, fileBackupEnable, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts RegisterStoreUpdate without blocking.
        ''' </summary>
        Public Overloads Sub RegisterStoreUpdateAsync(ByVal LabID As String, ByVal regName As String, ByVal code As String, ByVal rType As Integer, ByVal sKey As String, ByVal sUses As String, ByVal sExpDate As Date, ByVal sVersion As String, ByVal iLicenseOwner As Integer, ByVal userName As String, ByVal fileBackupEnable As Boolean, ByVal userState As Object)
            If (Me.RegisterStoreUpdateOperationCompleted Is Nothing) Then
                Me.RegisterStoreUpdateOperationCompleted = AddressOf Me.OnRegisterStoreUpdateOperationCompleted
            End If
            Me.InvokeAsync("RegisterStoreUpdate", New Object() {LabID, regName, code, rType, sKey, sUses, sExpDate, sVersion, iLicenseOwner, userName, fileBackupEnable}, Me.RegisterStoreUpdateOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises RegisterStoreUpdateCompleted for a finished asynchronous update.
        ''' </summary>
        Private Sub OnRegisterStoreUpdateOperationCompleted(ByVal arg As Object)
            If (Not (Me.RegisterStoreUpdateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent RegisterStoreUpdateCompleted(Me, New RegisterStoreUpdateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Requests a key string from the server. sType goes first as an Integer and sUses and
        ''' sExpDate go as strings; sErrMsg is sent and then replaced from index 1 of the reply.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://lanrenex.com.au/userRegister/KeyCode", RequestNamespace:="http://lanrenex.com.au/userRegister", ResponseNamespace:="http://lanrenex.com.au/userRegister", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function KeyCode(ByVal sType As Integer, ByVal code As String, ByVal labType As String, ByVal sUses As String, ByVal sExpDate As String, ByRef sErrMsg As String) As String
            ' Six arguments in declaration order, with the Integer sType first.
            Dim results() As Object = Me.Invoke("KeyCode", New Object() {sType, code, labType, sUses, sExpDate, sErrMsg})
            ' The only ByRef value, so it is index 1.
            sErrMsg = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Begin form of KeyCode; sErrMsg goes by value and comes back through EndKeyCode.
        ''' </summary>
        Public Function BeginKeyCode(ByVal sType As Integer, ByVal code As String, ByVal labType As String, ByVal sUses As String, ByVal sExpDate As String, ByVal sErrMsg As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("KeyCode", New Object() {sType, code, labType, sUses, sExpDate, sErrMsg}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Returns the key string and writes the replied sErrMsg into the caller's variable.
        ''' </summary>
        Public Function EndKeyCode(ByVal asyncResult As System.IAsyncResult, ByRef sErrMsg As String) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            sErrMsg = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub KeyCodeAsync(ByVal sType As Integer, ByVal code As String, ByVal labType As String, ByVal sUses As String, ByVal sExpDate As String, ByVal sErrMsg As String)
            Me.KeyCodeAsync(sType, code, labType, sUses, sExpDate, sErrMsg, Nothing)
        End Sub
        
        ''' <summary>
        ''' Asynchronous KeyCode; the replied sErrMsg is reachable only through Results.
        ''' </summary>
        Public Overloads Sub KeyCodeAsync(ByVal sType As Integer, ByVal code As String, ByVal labType As String, ByVal sUses As String, ByVal sExpDate As String, ByVal sErrMsg As String, ByVal userState As Object)
            If (Me.KeyCodeOperationCompleted Is Nothing) Then
                Me.KeyCodeOperationCompleted = AddressOf Me.OnKeyCodeOperationCompleted
            End If
            Me.InvokeAsync("KeyCode", New Object() {sType, code, labType, sUses, sExpDate, sErrMsg}, Me.KeyCodeOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Publishes KeyCode completion.
        ''' </summary>
        Private Sub OnKeyCodeOperationCompleted(ByVal arg As Object)
            If (Not (Me.KeyCodeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent KeyCodeCompleted(Me, New KeyCodeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Like KeyCode, but the count and the day, month and year parts travel as Byte values,
        ''' each limited to 0 to 255. With Option Strict Off, a caller passing an Integer such as
        ''' 300 for bYr gets an OverflowException at the call site, before any request is built.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://lanrenex.com.au/userRegister/CalcKeyCode", RequestNamespace:="http://lanrenex.com.au/userRegister", ResponseNamespace:="http://lanrenex.com.au/userRegister", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CalcKeyCode(ByVal sType As Integer, ByVal code As String, ByVal labCount As Byte, ByVal bDay As Byte, ByVal bMonth As Byte, ByVal bYr As Byte, ByRef sErrMsg As String) As String
            ' Seven arguments; the four Byte values are boxed as Byte, and the serializer writes
            ' each according to the Byte type.
            Dim results() As Object = Me.Invoke("CalcKeyCode", New Object() {sType, code, labCount, bDay, bMonth, bYr, sErrMsg})
            ' sErrMsg returns at index 1 as the sole ByRef value.
            sErrMsg = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Begin form of CalcKeyCode; the same Byte limits apply to its parameters.
        ''' </summary>
        Public Function BeginCalcKeyCode(ByVal sType As Integer, ByVal code As String, ByVal labCount As Byte, ByVal bDay As Byte, ByVal bMonth As Byte, ByVal bYr As Byte, ByVal sErrMsg As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("CalcKeyCode", New Object() {sType, code, labCount, bDay, bMonth, bYr, sErrMsg}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Returns the calculated key and the replied sErrMsg.
        ''' </summary>
        Public Function EndCalcKeyCode(ByVal asyncResult As System.IAsyncResult, ByRef sErrMsg As String) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            sErrMsg = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub CalcKeyCodeAsync(ByVal sType As Integer, ByVal code As String, ByVal labCount As Byte, ByVal bDay As Byte, ByVal bMonth As Byte, ByVal bYr As Byte, ByVal sErrMsg As String)
            Me.CalcKeyCodeAsync(sType, code, labCount, bDay, bMonth, bYr, sErrMsg, Nothing)
        End Sub
        
        ''' <summary>
        ''' Asynchronous CalcKeyCode with the same argument order.
        ''' </summary>
        Public Overloads Sub CalcKeyCodeAsync(ByVal sType As Integer, ByVal code As String, ByVal labCount As Byte, ByVal bDay As Byte, ByVal bMonth As Byte, ByVal bYr As Byte, ByVal sErrMsg As String, ByVal userState As Object)
            If (Me.CalcKeyCodeOperationCompleted Is Nothing) Then
                Me.CalcKeyCodeOperationCompleted = AddressOf Me.OnCalcKeyCodeOperationCompleted
            End If
            Me.InvokeAsync("CalcKeyCode", New Object() {sType, code, labCount, bDay, bMonth, bYr, sErrMsg}, Me.CalcKeyCodeOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises CalcKeyCodeCompleted when subscribed.
        ''' </summary>
        Private Sub OnCalcKeyCodeOperationCompleted(ByVal arg As Object)
            If (Not (Me.CalcKeyCodeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CalcKeyCodeCompleted(Me, New CalcKeyCodeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Extends CalcKeyCode with bNoExpiry and two more Byte values, fileBU and agentID, placed
        ''' before sErrMsg; all Byte parameters share the 0 to 255 limit.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://lanrenex.com.au/userRegister/Calc34KeyCode", RequestNamespace:="http://lanrenex.com.au/userRegister", ResponseNamespace:="http://lanrenex.com.au/userRegister", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Calc34KeyCode(ByVal sType As Integer, ByVal code As String, ByVal labCount As Byte, ByVal bDay As Byte, ByVal bMonth As Byte, ByVal bYr As Byte, ByVal bNoExpiry As Boolean, ByVal fileBU As Byte, ByVal agentID As Byte, ByRef sErrMsg As String) As String
            ' Ten arguments; sErrMsg stays last, so the array order still matches the signature.
            Dim results() As Object = Me.Invoke("Calc34KeyCode", New Object() {sType, code, labCount, bDay, bMonth, bYr, bNoExpiry, fileBU, agentID, sErrMsg})
            ' Even with ten inputs there is one ByRef value, so the reply array is only {result,
            ' sErrMsg}.
            sErrMsg = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Begin form of Calc34KeyCode.
        ''' </summary>
        Public Function BeginCalc34KeyCode(ByVal sType As Integer, ByVal code As String, ByVal labCount As Byte, ByVal bDay As Byte, ByVal bMonth As Byte, ByVal bYr As Byte, ByVal bNoExpiry As Boolean, ByVal fileBU As Byte, ByVal agentID As Byte, ByVal sErrMsg As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("Calc34KeyCode", New Object() {sType, code, labCount, bDay, bMonth, bYr, bNoExpiry, fileBU, agentID, sErrMsg}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Returns the key and sErrMsg of a finished Calc34KeyCode call.
        ''' </summary>
        Public Function EndCalc34KeyCode(ByVal asyncResult As System.IAsyncResult, ByRef sErrMsg As String) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            sErrMsg = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub Calc34KeyCodeAsync(ByVal sType As Integer, ByVal code As String, ByVal labCount As Byte, ByVal bDay As Byte, ByVal bMonth As Byte, ByVal bYr As Byte, ByVal bNoExpiry As Boolean, ByVal fileBU As Byte, ByVal agentID As Byte, ByVal sErrMsg As String)
            Me.Calc34KeyCodeAsync(sType, code, labCount, bDay, bMonth, bYr, bNoExpiry, fileBU, agentID, sErrMsg, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts Calc34KeyCode without blocking.
        ''' </summary>
        Public Overloads Sub Calc34KeyCodeAsync(ByVal sType As Integer, ByVal code As String, ByVal labCount As Byte, ByVal bDay As Byte, ByVal bMonth As Byte, ByVal bYr As Byte, ByVal bNoExpiry As Boolean, ByVal fileBU As Byte, ByVal agentID As Byte, ByVal sErrMsg As String, ByVal userState As Object)
            If (Me.Calc34KeyCodeOperationCompleted Is Nothing) Then
                Me.Calc34KeyCodeOperationCompleted = AddressOf Me.OnCalc34KeyCodeOperationCompleted
            End If
            Me.InvokeAsync("Calc34KeyCode", New Object() {sType, code, labCount, bDay, bMonth, bYr, bNoExpiry, fileBU, agentID, sErrMsg}, Me.Calc34KeyCodeOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Publishes Calc34KeyCode completion.
        ''' </summary>
        Private Sub OnCalc34KeyCodeOperationCompleted(ByVal arg As Object)
            If (Not (Me.Calc34KeyCodeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Calc34KeyCodeCompleted(Me, New Calc34KeyCodeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends a version number with a URL and a comment and answers True or False. sngVersion is
        ''' a Single, which keeps about seven significant digits, so a value such as 1.23456789 is
        ''' rounded before it is sent.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://lanrenex.com.au/userRegister/SetVersion2", RequestNamespace:="http://lanrenex.com.au/userRegister", ResponseNamespace:="http://lanrenex.com.au/userRegister", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SetVersion2(ByVal sngVersion As Single, ByVal sUrl As String, ByVal sComment As String) As Boolean
            ' The Single is boxed as is; its text form is produced during serialization.
            Dim results() As Object = Me.Invoke("SetVersion2", New Object() {sngVersion, sUrl, sComment})
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Begin form of SetVersion2.
        ''' </summary>
        Public Function BeginSetVersion2(ByVal sngVersion As Single, ByVal sUrl As String, ByVal sComment As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("SetVersion2", New Object() {sngVersion, sUrl, sComment}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Returns the Boolean outcome of SetVersion2.
        ''' </summary>
        Public Function EndSetVersion2(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub SetVersion2Async(ByVal sngVersion As Single, ByVal sUrl As String, ByVal sComment As String)
            Me.SetVersion2Async(sngVersion, sUrl, sComment, Nothing)
        End Sub
        
        ''' <summary>
        ''' Asynchronous SetVersion2.
        ''' </summary>
        Public Overloads Sub SetVersion2Async(ByVal sngVersion As Single, ByVal sUrl As String, ByVal sComment As String, ByVal userState As Object)
            If (Me.SetVersion2OperationCompleted Is Nothing) Then
                Me.SetVersion2OperationCompleted = AddressOf Me.OnSetVersion2OperationCompleted
            End If
            Me.InvokeAsync("SetVersion2", New Object() {sngVersion, sUrl, sComment}, Me.SetVersion2OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises SetVersion2Completed for a finished call.
        ''' </summary>
        Private Sub OnSetVersion2OperationCompleted(ByVal arg As Object)
            If (Not (Me.SetVersion2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SetVersion2Completed(Me, New SetVersion2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends a registration code with an Integer owner id and answers True or False.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://lanrenex.com.au/userRegister/LicenseOwner", RequestNamespace:="http://lanrenex.com.au/userRegister", ResponseNamespace:="http://lanrenex.com.au/userRegister", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function LicenseOwner(ByVal regcode As String, ByVal LOwnerID As Integer) As Boolean
            ' Two arguments, code first and id second, matching the signature.
            Dim results() As Object = Me.Invoke("LicenseOwner", New Object() {regcode, LOwnerID})
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Begin form of LicenseOwner.
        ''' </summary>
        Public Function BeginLicenseOwner(ByVal regcode As String, ByVal LOwnerID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("LicenseOwner", New Object() {regcode, LOwnerID}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Returns the Boolean outcome of LicenseOwner.
        ''' </summary>
        Public Function EndLicenseOwner(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub LicenseOwnerAsync(ByVal regcode As String, ByVal LOwnerID As Integer)
            Me.LicenseOwnerAsync(regcode, LOwnerID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts LicenseOwner without blocking.
        ''' </summary>
        Public Overloads Sub LicenseOwnerAsync(ByVal regcode As String, ByVal LOwnerID As Integer, ByVal userState As Object)
            If (Me.LicenseOwnerOperationCompleted Is Nothing) Then
                Me.LicenseOwnerOperationCompleted = AddressOf Me.OnLicenseOwnerOperationCompleted
            End If
            Me.InvokeAsync("LicenseOwner", New Object() {regcode, LOwnerID}, Me.LicenseOwnerOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Publishes LicenseOwner completion.
        ''' </summary>
        Private Sub OnLicenseOwnerOperationCompleted(ByVal arg As Object)
            If (Not (Me.LicenseOwnerCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent LicenseOwnerCompleted(Me, New LicenseOwnerCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends a code and an Integer rType and gets a string back, with errMessage both sent and
        ''' replaced from index 1.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://lanrenex.com.au/userRegister/FileUpload", RequestNamespace:="http://lanrenex.com.au/userRegister", ResponseNamespace:="http://lanrenex.com.au/userRegister", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function FileUpload(ByVal code As String, ByVal rType As Integer, ByRef errMessage As String) As String
            ' Three arguments, with errMessage last as the only ByRef value.
            Dim results() As Object = Me.Invoke("FileUpload", New Object() {code, rType, errMessage})
            errMessage = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Begin form of FileUpload; errMessage goes by value here.
        ''' </summary>
        Public Function BeginFileUpload(ByVal code As String, ByVal rType As Integer, ByVal errMessage As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("FileUpload", New Object() {code, rType, errMessage}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Returns the string result and the replied errMessage.
        ''' </summary>
        Public Function EndFileUpload(ByVal asyncResult As System.IAsyncResult, ByRef errMessage As String) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            errMessage = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub FileUploadAsync(ByVal code As String, ByVal rType As Integer, ByVal errMessage As String)
            Me.FileUploadAsync(code, rType, errMessage, Nothing)
        End Sub
        
        ''' <summary>
        ''' Asynchronous FileUpload.
        ''' </summary>
        Public Overloads Sub FileUploadAsync(ByVal code As String, ByVal rType As Integer, ByVal errMessage As String, ByVal userState As Object)
            If (Me.FileUploadOperationCompleted Is Nothing) Then
                Me.FileUploadOperationCompleted = AddressOf Me.OnFileUploadOperationCompleted
            End If
            Me.InvokeAsync("FileUpload", New Object() {code, rType, errMessage}, Me.FileUploadOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises FileUploadCompleted when subscribed.
        ''' </summary>
        Private Sub OnFileUploadOperationCompleted(ByVal arg As Object)
            If (Not (Me.FileUploadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent FileUploadCompleted(Me, New FileUploadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Queries by code and returns a string plus two ByRef values. Reply layout: {result,
        ''' enabled, errMessage}, so the Boolean comes before the message because it is declared
        ''' first.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://lanrenex.com.au/userRegister/FileUploadGet", RequestNamespace:="http://lanrenex.com.au/userRegister", ResponseNamespace:="http://lanrenex.com.au/userRegister", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function FileUploadGet(ByVal code As String, ByRef enabled As Boolean, ByRef errMessage As String) As String
            ' enabled is boxed as a Boolean in the request even though the reply supplies the
            ' value the caller ends up with.
            Dim results() As Object = Me.Invoke("FileUploadGet", New Object() {code, enabled, errMessage})
            ' Index 1 is the Boolean enabled; index 2 is errMessage. Exchanging the two indexes
            ' would fail at run time, since a string cannot be cast to Boolean this way.
            enabled = CType(results(1),Boolean)
            errMessage = CType(results(2),String)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Begin form of FileUploadGet.
        ''' </summary>
        Public Function BeginFileUploadGet(ByVal code As String, ByVal enabled As Boolean, ByVal errMessage As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("FileUploadGet", New Object() {code, enabled, errMessage}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Writes enabled and errMessage from indexes 1 and 2 and returns the string at index 0.
        ''' </summary>
        Public Function EndFileUploadGet(ByVal asyncResult As System.IAsyncResult, ByRef enabled As Boolean, ByRef errMessage As String) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            enabled = CType(results(1),Boolean)
            errMessage = CType(results(2),String)
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub FileUploadGetAsync(ByVal code As String, ByVal enabled As Boolean, ByVal errMessage As String)
            Me.FileUploadGetAsync(code, enabled, errMessage, Nothing)
        End Sub
        
        ''' <summary>
        ''' Asynchronous FileUploadGet; the replied enabled flag appears only in Results.
        ''' </summary>
        Public Overloads Sub FileUploadGetAsync(ByVal code As String, ByVal enabled As Boolean, ByVal errMessage As String, ByVal userState As Object)
            If (Me.FileUploadGetOperationCompleted Is Nothing) Then
                Me.FileUploadGetOperationCompleted = AddressOf Me.OnFileUploadGetOperationCompleted
            End If
            Me.InvokeAsync("FileUploadGet", New Object() {code, enabled, errMessage}, Me.FileUploadGetOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Publishes FileUploadGet completion.
        ''' </summary>
        Private Sub OnFileUploadGetOperationCompleted(ByVal arg As Object)
            If (Not (Me.FileUploadGetCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent FileUploadGetCompleted(Me, New FileUploadGetCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends a code with a Date and returns a string; errMessage comes back at index 1. The
        ''' Date is serialized by the XML serializer, so the caller need not format it.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://lanrenex.com.au/userRegister/FileUploadCalc", RequestNamespace:="http://lanrenex.com.au/userRegister", ResponseNamespace:="http://lanrenex.com.au/userRegister", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function FileUploadCalc(ByVal code As String, ByVal expDate As Date, ByRef errMessage As String) As String
            ' Three arguments: code, expDate and errMessage.
            Dim results() As Object = Me.Invoke("FileUploadCalc", New Object() {code, expDate, errMessage})
            errMessage = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Begin form of FileUploadCalc.
        ''' </summary>
        Public Function BeginFileUploadCalc(ByVal code As String, ByVal expDate As Date, ByVal errMessage As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("FileUploadCalc", New Object() {code, expDate, errMessage}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Returns the calculated string and errMessage of a finished call.
        ''' </summary>
        Public Function EndFileUploadCalc(ByVal asyncResult As System.IAsyncResult, ByRef errMessage As String) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            errMessage = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub FileUploadCalcAsync(ByVal code As String, ByVal expDate As Date, ByVal errMessage As String)
            Me.FileUploadCalcAsync(code, expDate, errMessage, Nothing)
        End Sub
        
        ''' <summary>
        ''' Asynchronous FileUploadCalc.
        ''' </summary>
        Public Overloads Sub FileUploadCalcAsync(ByVal code As String, ByVal expDate As Date, ByVal errMessage As String, ByVal userState As Object)
            If (Me.FileUploadCalcOperationCompleted Is Nothing) Then
                Me.FileUploadCalcOperationCompleted = AddressOf Me.OnFileUploadCalcOperationCompleted
            End If
            Me.InvokeAsync("FileUploadCalc", New Object() {code, expDate, errMessage}, Me.FileUploadCalcOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises FileUploadCalcCompleted when a handler is attached.
        ''' </summary>
        Private Sub OnFileUploadCalcOperationCompleted(ByVal arg As Object)
            If (Not (Me.FileUploadCalcCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent FileUploadCalcCompleted(Me, New FileUploadCalcCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Stores a file code against a registration code with a Date and an Integer rType. It
        ''' answers True or False, and errMessage is returned at index 1.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://lanrenex.com.au/userRegister/FileUploadStore", RequestNamespace:="http://lanrenex.com.au/userRegister", ResponseNamespace:="http://lanrenex.com.au/userRegister", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function FileUploadStore(ByVal regcode As String, ByVal expDate As Date, ByVal filecode As String, ByVal rType As Integer, ByRef errMessage As String) As Boolean
            ' Five arguments; errMessage is last and is the only value read back besides the
            ' Boolean.
            Dim results() As Object = Me.Invoke("FileUploadStore", New Object() {regcode, expDate, filecode, rType, errMessage})
            ' Index 1 holds errMessage even though index 0 is a Boolean; the layout depends only
            ' on declaration order, not on types.
            errMessage = CType(results(1),String)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Begin form of FileUploadStore.
        ''' </summary>
        Public Function BeginFileUploadStore(ByVal regcode As String, ByVal expDate As Date, ByVal filecode As String, ByVal rType As Integer, ByVal errMessage As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("FileUploadStore", New Object() {regcode, expDate, filecode, rType, errMessage}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Returns the Boolean and errMessage of a finished FileUploadStore call.
        ''' </summary>
        Public Function EndFileUploadStore(ByVal asyncResult As System.IAsyncResult, ByRef errMessage As String) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            errMessage = CType(results(1),String)
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub FileUploadStoreAsync(ByVal regcode As String, ByVal expDate As Date, ByVal filecode As String, ByVal rType As Integer, ByVal errMessage As String)
            Me.FileUploadStoreAsync(regcode, expDate, filecode, rType, errMessage, Nothing)
        End Sub
        
        ''' <summary>
        ''' Asynchronous FileUploadStore.
        ''' </summary>
        Public Overloads Sub FileUploadStoreAsync(ByVal regcode As String, ByVal expDate As Date, ByVal filecode As String, ByVal rType As Integer, ByVal errMessage As String, ByVal userState As Object)
            If (Me.FileUploadStoreOperationCompleted Is Nothing) Then
                Me.FileUploadStoreOperationCompleted = AddressOf Me.OnFileUploadStoreOperationCompleted
            End If
            Me.InvokeAsync("FileUploadStore", New Object() {regcode, expDate, filecode, rType, errMessage}, Me.FileUploadStoreOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Publishes FileUploadStore completion.
        ''' </summary>
        Private Sub OnFileUploadStoreOperationCompleted(ByVal arg As Object)
            If (Not (Me.FileUploadStoreCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent FileUploadStoreCompleted(Me, New FileUploadStoreCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends a registration code and returns a string, with no ByRef values; the return is the
        ''' only reply.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://lanrenex.com.au/userRegister/FileUploadDelete", RequestNamespace:="http://lanrenex.com.au/userRegister", ResponseNamespace:="http://lanrenex.com.au/userRegister", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function FileUploadDelete(ByVal regcode As String) As String
            ' One-element array holding regcode.
            Dim results() As Object = Me.Invoke("FileUploadDelete", New Object() {regcode})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Begin form of FileUploadDelete.
        ''' </summary>
        Public Function BeginFileUploadDelete(ByVal regcode As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("FileUploadDelete", New Object() {regcode}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Returns the string reply of FileUploadDelete.
        ''' </summary>
        Public Function EndFileUploadDelete(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub FileUploadDeleteAsync(ByVal regcode As String)
            Me.FileUploadDeleteAsync(regcode, Nothing)
        End Sub
        
        ''' <summary>
        ''' Asynchronous FileUploadDelete.
        ''' </summary>
        Public Overloads Sub FileUploadDeleteAsync(ByVal regcode As String, ByVal userState As Object)
            If (Me.FileUploadDeleteOperationCompleted Is Nothing) Then
                Me.FileUploadDeleteOperationCompleted = AddressOf Me.OnFileUploadDeleteOperationCompleted
            End If
            Me.InvokeAsync("FileUploadDelete", New Object() {regcode}, Me.FileUploadDeleteOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises FileUploadDeleteCompleted when subscribed.
        ''' </summary>
        Private Sub OnFileUploadDeleteOperationCompleted(ByVal arg As Object)
            If (Not (Me.FileUploadDeleteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent FileUploadDeleteCompleted(Me, New FileUploadDeleteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends a password string and receives a DataSet; the password travels as an ordinary
        ''' element of the request body.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://lanrenex.com.au/userRegister/RegisterDS", RequestNamespace:="http://lanrenex.com.au/userRegister", ResponseNamespace:="http://lanrenex.com.au/userRegister", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function RegisterDS(ByVal passWord As String) As DataSet
            ' The serializer builds the DataSet from the reply, and this cast only retypes that
            ' object.
            Dim results() As Object = Me.Invoke("RegisterDS", New Object() {passWord})
            Return CType(results(0),DataSet)
        End Function
        
        ''' <summary>
        ''' Begin form of RegisterDS.
        ''' </summary>
        Public Function BeginRegisterDS(ByVal passWord As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("RegisterDS", New Object() {passWord}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Returns the DataSet of a finished RegisterDS call.
        ''' </summary>
        Public Function EndRegisterDS(ByVal asyncResult As System.IAsyncResult) As DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),DataSet)
        End Function
        
        Public Overloads Sub RegisterDSAsync(ByVal passWord As String)
            Me.RegisterDSAsync(passWord, Nothing)
        End Sub
        
        ''' <summary>
        ''' Asynchronous RegisterDS; the DataSet reaches subscribers inside Results.
        ''' </summary>
        Public Overloads Sub RegisterDSAsync(ByVal passWord As String, ByVal userState As Object)
            If (Me.RegisterDSOperationCompleted Is Nothing) Then
                Me.RegisterDSOperationCompleted = AddressOf Me.OnRegisterDSOperationCompleted
            End If
            Me.InvokeAsync("RegisterDS", New Object() {passWord}, Me.RegisterDSOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Publishes RegisterDS completion.
        ''' </summary>
        Private Sub OnRegisterDSOperationCompleted(ByVal arg As Object)
            If (Not (Me.RegisterDSCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent RegisterDSCompleted(Me, New RegisterDSCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same shape as RegisterDS, with a password in and a DataSet out, but it targets the
        ''' FileDS operation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://lanrenex.com.au/userRegister/FileDS", RequestNamespace:="http://lanrenex.com.au/userRegister", ResponseNamespace:="http://lanrenex.com.au/userRegister", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function FileDS(ByVal passWord As String) As DataSet
            ' The operation name string decides which method's metadata is used, so it must stay
            ' "FileDS".
            Dim results() As Object = Me.Invoke("FileDS", New Object() {passWord})
            Return CType(results(0),DataSet)
        End Function
        
        ''' <summary>
        ''' Begin form of FileDS.
        ''' </summary>
        Public Function BeginFileDS(ByVal passWord As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("FileDS", New Object() {passWord}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Returns the DataSet of a finished FileDS call.
        ''' </summary>
        Public Function EndFileDS(ByVal asyncResult As System.IAsyncResult) As DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),DataSet)
        End Function
        
        Public Overloads Sub FileDSAsync(ByVal passWord As String)
            Me.FileDSAsync(passWord, Nothing)
        End Sub
        
        ''' <summary>
        ''' Asynchronous FileDS.
        ''' </summary>
        Public Overloads Sub FileDSAsync(ByVal passWord As String, ByVal userState As Object)
            If (Me.FileDSOperationCompleted Is Nothing) Then
                Me.FileDSOperationCompleted = AddressOf Me.OnFileDSOperationCompleted
            End If
            Me.InvokeAsync("FileDS", New Object() {passWord}, Me.FileDSOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises FileDSCompleted when a handler exists.
        ''' </summary>
        Private Sub OnFileDSOperationCompleted(ByVal arg As Object)
            If (Not (Me.FileDSCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent FileDSCompleted(Me, New FileDSCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Third password-to-DataSet operation, aimed at LicenseDS.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://lanrenex.com.au/userRegister/LicenseDS", RequestNamespace:="http://lanrenex.com.au/userRegister", ResponseNamespace:="http://lanrenex.com.au/userRegister", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function LicenseDS(ByVal passWord As String) As DataSet
            ' One-element array holding the password.
            Dim results() As Object = Me.Invoke("LicenseDS", New Object() {passWord})
            Return CType(results(0),DataSet)
        End Function
        
        ''' <summary>
        ''' Begin form of LicenseDS.
        ''' </summary>
        Public Function BeginLicenseDS(ByVal passWord As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("LicenseDS", New Object() {passWord}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Returns the DataSet of a finished LicenseDS call.
        ''' </summary>
        Public Function EndLicenseDS(ByVal asyncResult As System.IAsyncResult) As DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),DataSet)
        End Function
        
        Public Overloads Sub LicenseDSAsync(ByVal passWord As String)
            Me.LicenseDSAsync(passWord, Nothing)
        End Sub
        
        ''' <summary>
        ''' Asynchronous LicenseDS.
        ''' </summary>
        Public Overloads Sub LicenseDSAsync(ByVal passWord As String, ByVal userState As Object)
            If (Me.LicenseDSOperationCompleted Is Nothing) Then
                Me.LicenseDSOperationCompleted = AddressOf Me.OnLicenseDSOperationCompleted
            End If
            Me.InvokeAsync("LicenseDS", New Object() {passWord}, Me.LicenseDSOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Publishes LicenseDS completion.
        ''' </summary>
        Private Sub OnLicenseDSOperationCompleted(ByVal arg As Object)
            If (Not (Me.LicenseDSCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent LicenseDSCompleted(Me, New LicenseDSCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends a request with no arguments and answers True or False, so a True reply shows that
        ''' the endpoint in Url answered this operation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://lanrenex.com.au/userRegister/Check", RequestNamespace:="http://lanrenex.com.au/userRegister", ResponseNamespace:="http://lanrenex.com.au/userRegister", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Check() As Boolean
            ' New Object(-1) {} is a zero-length array: -1 is the upper bound, so it holds no
            ' elements and the request body has no parameter elements.
            Dim results() As Object = Me.Invoke("Check", New Object(-1) {})
            ' The Boolean reply is at index 0 as for every other operation.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Begin form of Check with the same empty argument array.
        ''' </summary>
        Public Function BeginCheck(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("Check", New Object(-1) {}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Returns the Boolean of a finished Check call or rethrows its failure.
        ''' </summary>
        Public Function EndCheck(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub CheckAsync()
            Me.CheckAsync(Nothing)
        End Sub
        
        ''' <summary>
        ''' Asynchronous Check; the userState is the only value the caller supplies.
        ''' </summary>
        Public Overloads Sub CheckAsync(ByVal userState As Object)
            If (Me.CheckOperationCompleted Is Nothing) Then
                Me.CheckOperationCompleted = AddressOf Me.OnCheckOperationCompleted
            End If
            Me.InvokeAsync("Check", New Object(-1) {}, Me.CheckOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises CheckCompleted for a finished CheckAsync call.
        ''' </summary>
        Private Sub OnCheckOperationCompleted(ByVal arg As Object)
            If (Not (Me.CheckCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CheckCompleted(Me, New CheckCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Cancels the pending XxxAsync call that was started with this userState and makes the
        ''' base method callable from outside the class. A cancelled call still raises its completed
        ''' event, with Cancelled set.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Decides whether a URL names a web service on the local machine by two tests: the host
        ''' must be localhost, compared case-insensitively, and the port must be 1024 or above. The
        ''' constructor and the Url setter use this result to choose and withdraw default
        ''' credentials.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' A missing address counts as not local, so the constructor and the Url setter treat
            ' it like a remote endpoint.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' The Uri constructor throws on a relative or malformed address, and that exception
            ' reaches whichever caller asked.
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            ' Every address that fails either test ends here.
            Return false
        End Function
    End Class
    
End Namespace
