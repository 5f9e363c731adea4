' Exposes each operation of a remote SOAP service as a blocking method and as an event-based
' asynchronous method. A blocking method packs its arguments into an object array, calls Invoke,
' and casts the reply array back into typed values. An Async overload calls InvokeAsync with a
' callback delegate created on first use. That callback turns the reply into a typed Completed
' event. Every call shares the endpoint Url and the credential setting, and a private flag records
' whether the caller has set credentials, so that changing the Url can reset default credentials
' that the constructor turned on.
Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace zalmeroData
    
    ''' <summary>
    ''' Client proxy bound to the QCDataServiceSoap binding; the base class handles serialization,
    ''' HTTP transport and fault handling, and this class only maps typed methods onto operation
    ''' names.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="QCDataServiceSoap", [Namespace]:="http://qcservice.example/QCData/")>  _
    Public Class QCDataService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Callback delegate for SendLabDataCheck8Async, left Nothing until the first asynchronous
        ''' call creates it and then reused for every later call; each of the following
        ''' OperationCompleted fields follows the same pattern for its own operation.
        ''' </summary>
        Private SendLabDataCheck8OperationCompleted As System.Threading.SendOrPostCallback
        
        Private SendResults8OperationCompleted As System.Threading.SendOrPostCallback
        
        Private SendResults8tOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ChartResultsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private CSSpecificationsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private CSSpecifications8OperationCompleted As System.Threading.SendOrPostCallback
        
        Private EquipmentOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ProcessOperationCompleted As System.Threading.SendOrPostCallback
        
        Private CheckOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getMessageOperationCompleted As System.Threading.SendOrPostCallback
        
        Private customSoapExceptionOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' True once credentials are meant to stay as they are, either because the caller set
        ''' UseDefaultCredentials or because the constructor found a non-local endpoint. False only
        ''' while the constructor's own choice for a local endpoint is in force, which the Url
        ''' setter may then undo.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        ''' <summary>
        ''' Sets the endpoint from application settings and, only for a localhost endpoint, turns on
        ''' default credentials without marking them as the caller's choice.
        ''' </summary>
        Public Sub New()
            MyBase.New
            ' Assigning through Me.Url runs the shadowed setter below, while the flag still holds
            ' its default False. The base Url is empty at this point, so the setter's credential
            ' reset cannot fire yet.
            Me.Url = My.MySettings.Default.QCSettings_zalmeroData_QCDataService
            ' For a localhost endpoint on a port of 1024 or higher, default credentials go on and
            ' the flag stays False, so a later move to a remote host switches them off again.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' For any other endpoint the credentials are left untouched and treated as
                ' explicit, so the Url setter will never change them.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Shadows the base Url so that changing the endpoint can undo default credentials that the
        ''' constructor enabled. Code holding this object through a base-class reference reaches the
        ''' base property directly and skips this logic.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' The check reads MyBase.Url before the assignment below, so it compares the old
                ' endpoint with the new one. For example, built for localhost on port 8080 with
                ' the flag False, then set to a remote host: all three tests pass and default
                ' credentials are switched off. Set afterwards to another localhost URL: the first
                ' test fails and nothing changes.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    MyBase.UseDefaultCredentials = false
                End If
                ' The assignment must come after the check; doing it first would make the check
                ' see the new URL as the old one.
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Shadows the base property so that any set, including setting False, marks the
        ''' credentials as explicit, after which Url changes leave them alone. Like Url, this only
        ''' works when called through this class's type.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        ''' <summary>
        ''' Raised once for each finished SendLabDataCheck8Async call, whether it succeeded, failed
        ''' or was cancelled. If no handler is attached at that moment, the reply is dropped without
        ''' creating event arguments.
        ''' </summary>
        Public Event SendLabDataCheck8Completed As SendLabDataCheck8CompletedEventHandler
        
        Public Event SendResults8Completed As SendResults8CompletedEventHandler
        
        Public Event SendResults8tCompleted As SendResults8tCompletedEventHandler
        
        Public Event ChartResultsCompleted As ChartResultsCompletedEventHandler
        
        Public Event CSSpecificationsCompleted As CSSpecificationsCompletedEventHandler
        
        Public Event CSSpecifications8Completed As CSSpecifications8CompletedEventHandler
        
        Public Event EquipmentCompleted As EquipmentCompletedEventHandler
        
        Public Event ProcessCompleted As ProcessCompletedEventHandler
        
        Public Event CheckCompleted As CheckCompletedEventHandler
        
        Public Event getMessageCompleted As getMessageCompletedEventHandler
        
        Public Event customSoapExceptionCompleted As customSoapExceptionCompletedEventHandler
        
        ''' <summary>
        ''' Wrapped document/literal call. The action string and the operation name passed to Invoke
        ''' must both match the service's SendLabDataCheck8 operation, or the server will not
        ''' dispatch it.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://qcservice.example/QCData/SendLabDataCheck8", RequestNamespace:="http://qcservice.example/QCData/", ResponseNamespace:="http://qcservice.example/QCData/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SendLabDataCheck8(ByVal LabTransfer As dsLabTransfer, ByRef myReturn As dsLabReturn, ByRef message As String) As Boolean
            ' myReturn and message are sent with the request as well as read back. The reply array
            ' holds the Boolean return value at index 0, then the ByRef values in parameter order.
            Dim results() As Object = Me.Invoke("SendLabDataCheck8", New Object() {LabTransfer, myReturn, message})
            ' Overwrites the caller's variables with the server's values from indexes 1 and 2. If
            ' the cast at index 0 below fails, these assignments have already happened.
            myReturn = CType(results(1),dsLabReturn)
            message = CType(results(2),String)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as userState, so this call cannot be told apart from other pending calls
        ''' made with Nothing, nor cancelled on its own by CancelAsync.
        ''' </summary>
        Public Overloads Sub SendLabDataCheck8Async(ByVal LabTransfer As dsLabTransfer, ByVal myReturn As dsLabReturn, ByVal message As String)
            Me.SendLabDataCheck8Async(LabTransfer, myReturn, message, Nothing)
        End Sub
        
        ''' <summary>
        ''' The asynchronous form takes myReturn and message ByVal. Their updated values come back
        ''' only in the Results array handed to the SendLabDataCheck8Completed event, not in the
        ''' caller's variables.
        ''' </summary>
        Public Overloads Sub SendLabDataCheck8Async(ByVal LabTransfer As dsLabTransfer, ByVal myReturn As dsLabReturn, ByVal message As String, ByVal userState As Object)
            ' Creates the callback only once, so repeated calls reuse a single delegate instead of
            ' allocating one per request.
            If (Me.SendLabDataCheck8OperationCompleted Is Nothing) Then
                Me.SendLabDataCheck8OperationCompleted = AddressOf Me.OnSendLabDataCheck8OperationCompleted
            End If
            ' Returns at once. The base class later calls the callback with an
            ' InvokeCompletedEventArgs carrying the reply, any error, the cancelled flag and this
            ' userState.
            Me.InvokeAsync("SendLabDataCheck8", New Object() {LabTransfer, myReturn, message}, Me.SendLabDataCheck8OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when the asynchronous operation finishes and turns the base class's completion data
        ''' into this operation's event.
        ''' </summary>
        Private Sub OnSendLabDataCheck8OperationCompleted(ByVal arg As Object)
            ' SendLabDataCheck8CompletedEvent is the delegate field that Visual Basic creates for
            ' the event, and it is Nothing when no handler is attached; testing it skips building
            ' arguments that nobody would receive.
            If (Not (Me.SendLabDataCheck8CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes the whole reply array, the error, the cancelled flag and the user state
                ' unchanged, so handlers see the same layout as the blocking method: the return
                ' value first, then the ByRef values.
                RaiseEvent SendLabDataCheck8Completed(Me, New SendLabDataCheck8CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends a results dataset with two strings and returns a dsTransfer. Nothing is passed
        ''' ByRef, so the reply array holds only the return value at index 0.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://qcservice.example/QCData/SendResults8", RequestNamespace:="http://qcservice.example/QCData/", ResponseNamespace:="http://qcservice.example/QCData/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SendResults8(ByVal resultsDataset As dsResultsTransfer, ByVal LabID As String, ByVal FileRegistration As String) As dsTransfer
            ' Arguments must be in the order the operation declares them; they are matched by
            ' position, not by name.
            Dim results() As Object = Me.Invoke("SendResults8", New Object() {resultsDataset, LabID, FileRegistration})
            Return CType(results(0),dsTransfer)
        End Function
        
        Public Overloads Sub SendResults8Async(ByVal resultsDataset As dsResultsTransfer, ByVal LabID As String, ByVal FileRegistration As String)
            Me.SendResults8Async(resultsDataset, LabID, FileRegistration, Nothing)
        End Sub
        
        Public Overloads Sub SendResults8Async(ByVal resultsDataset As dsResultsTransfer, ByVal LabID As String, ByVal FileRegistration As String, ByVal userState As Object)
            If (Me.SendResults8OperationCompleted Is Nothing) Then
                Me.SendResults8OperationCompleted = AddressOf Me.OnSendResults8OperationCompleted
            End If
            Me.InvokeAsync("SendResults8", New Object() {resultsDataset, LabID, FileRegistration}, Me.SendResults8OperationCompleted, userState)
        End Sub
        
        Private Sub OnSendResults8OperationCompleted(ByVal arg As Object)
            If (Not (Me.SendResults8CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SendResults8Completed(Me, New SendResults8CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes and returns the same types as SendResults8 but calls a distinct operation, so the
        ''' action string and the Invoke name must keep the trailing t, or the request reaches the
        ''' other operation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://qcservice.example/QCData/SendResults8t", RequestNamespace:="http://qcservice.example/QCData/", ResponseNamespace:="http://qcservice.example/QCData/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SendResults8t(ByVal resultsDataset As dsResultsTransfer, ByVal LabID As String, ByVal FileRegistration As String) As dsTransfer
            Dim results() As Object = Me.Invoke("SendResults8t", New Object() {resultsDataset, LabID, FileRegistration})
            Return CType(results(0),dsTransfer)
        End Function
        
        Public Overloads Sub SendResults8tAsync(ByVal resultsDataset As dsResultsTransfer, ByVal LabID As String, ByVal FileRegistration As String)
            Me.SendResults8tAsync(resultsDataset, LabID, FileRegistration, Nothing)
        End Sub
        
        Public Overloads Sub SendResults8tAsync(ByVal resultsDataset As dsResultsTransfer, ByVal LabID As String, ByVal FileRegistration As String, ByVal userState As Object)
            If (Me.SendResults8tOperationCompleted Is Nothing) Then
                Me.SendResults8tOperationCompleted = AddressOf Me.OnSendResults8tOperationCompleted
            End If
            Me.InvokeAsync("SendResults8t", New Object() {resultsDataset, LabID, FileRegistration}, Me.SendResults8tOperationCompleted, userState)
        End Sub
        
        Private Sub OnSendResults8tOperationCompleted(ByVal arg As Object)
            If (Not (Me.SendResults8tCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SendResults8tCompleted(Me, New SendResults8tCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The three Integer arguments are serialized as XML integers in the given order. The reply
        ''' is cast to an untyped DataSet, so callers must know the table layout the server returns.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://qcservice.example/QCData/ChartResults", RequestNamespace:="http://qcservice.example/QCData/", ResponseNamespace:="http://qcservice.example/QCData/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ChartResults(ByVal LabID As String, ByVal parName As String, ByVal eqID As Integer, ByVal CSID As Integer, ByVal iStep As Integer) As System.Data.DataSet
            ' The array order here must match the parameter order of ChartResultsAsync below,
            ' because both build the request from positions.
            Dim results() As Object = Me.Invoke("ChartResults", New Object() {LabID, parName, eqID, CSID, iStep})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub ChartResultsAsync(ByVal LabID As String, ByVal parName As String, ByVal eqID As Integer, ByVal CSID As Integer, ByVal iStep As Integer)
            Me.ChartResultsAsync(LabID, parName, eqID, CSID, iStep, Nothing)
        End Sub
        
        Public Overloads Sub ChartResultsAsync(ByVal LabID As String, ByVal parName As String, ByVal eqID As Integer, ByVal CSID As Integer, ByVal iStep As Integer, ByVal userState As Object)
            If (Me.ChartResultsOperationCompleted Is Nothing) Then
                Me.ChartResultsOperationCompleted = AddressOf Me.OnChartResultsOperationCompleted
            End If
            Me.InvokeAsync("ChartResults", New Object() {LabID, parName, eqID, CSID, iStep}, Me.ChartResultsOperationCompleted, userState)
        End Sub
        
        Private Sub OnChartResultsOperationCompleted(ByVal arg As Object)
            If (Not (Me.ChartResultsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ChartResultsCompleted(Me, New ChartResultsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns an untyped DataSet for a lab and registration code; CSSpecifications8 takes the
        ''' same inputs but returns the typed sqlControlStrips dataset.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://qcservice.example/QCData/CSSpecifications", RequestNamespace:="http://qcservice.example/QCData/", ResponseNamespace:="http://qcservice.example/QCData/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CSSpecifications(ByVal LabID As String, ByVal regCode As String) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("CSSpecifications", New Object() {LabID, regCode})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub CSSpecificationsAsync(ByVal LabID As String, ByVal regCode As String)
            Me.CSSpecificationsAsync(LabID, regCode, Nothing)
        End Sub
        
        Public Overloads Sub CSSpecificationsAsync(ByVal LabID As String, ByVal regCode As String, ByVal userState As Object)
            If (Me.CSSpecificationsOperationCompleted Is Nothing) Then
                Me.CSSpecificationsOperationCompleted = AddressOf Me.OnCSSpecificationsOperationCompleted
            End If
            Me.InvokeAsync("CSSpecifications", New Object() {LabID, regCode}, Me.CSSpecificationsOperationCompleted, userState)
        End Sub
        
        Private Sub OnCSSpecificationsOperationCompleted(ByVal arg As Object)
            If (Not (Me.CSSpecificationsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CSSpecificationsCompleted(Me, New CSSpecificationsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The cast expects the reply to deserialize as sqlControlStrips; a reply of another shape
        ''' causes an error at the cast or during deserialization, not a silent empty result.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://qcservice.example/QCData/CSSpecifications8", RequestNamespace:="http://qcservice.example/QCData/", ResponseNamespace:="http://qcservice.example/QCData/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CSSpecifications8(ByVal LabID As String, ByVal regCode As String) As sqlControlStrips
            Dim results() As Object = Me.Invoke("CSSpecifications8", New Object() {LabID, regCode})
            Return CType(results(0),sqlControlStrips)
        End Function
        
        Public Overloads Sub CSSpecifications8Async(ByVal LabID As String, ByVal regCode As String)
            Me.CSSpecifications8Async(LabID, regCode, Nothing)
        End Sub
        
        Public Overloads Sub CSSpecifications8Async(ByVal LabID As String, ByVal regCode As String, ByVal userState As Object)
            If (Me.CSSpecifications8OperationCompleted Is Nothing) Then
                Me.CSSpecifications8OperationCompleted = AddressOf Me.OnCSSpecifications8OperationCompleted
            End If
            Me.InvokeAsync("CSSpecifications8", New Object() {LabID, regCode}, Me.CSSpecifications8OperationCompleted, userState)
        End Sub
        
        Private Sub OnCSSpecifications8OperationCompleted(ByVal arg As Object)
            If (Not (Me.CSSpecifications8CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CSSpecifications8Completed(Me, New CSSpecifications8CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same request shape as CSSpecifications8, returning a sqlMasterEquipment dataset.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://qcservice.example/QCData/Equipment", RequestNamespace:="http://qcservice.example/QCData/", ResponseNamespace:="http://qcservice.example/QCData/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Equipment(ByVal LabID As String, ByVal regCode As String) As sqlMasterEquipment
            Dim results() As Object = Me.Invoke("Equipment", New Object() {LabID, regCode})
            Return CType(results(0),sqlMasterEquipment)
        End Function
        
        Public Overloads Sub EquipmentAsync(ByVal LabID As String, ByVal regCode As String)
            Me.EquipmentAsync(LabID, regCode, Nothing)
        End Sub
        
        Public Overloads Sub EquipmentAsync(ByVal LabID As String, ByVal regCode As String, ByVal userState As Object)
            If (Me.EquipmentOperationCompleted Is Nothing) Then
                Me.EquipmentOperationCompleted = AddressOf Me.OnEquipmentOperationCompleted
            End If
            Me.InvokeAsync("Equipment", New Object() {LabID, regCode}, Me.EquipmentOperationCompleted, userState)
        End Sub
        
        Private Sub OnEquipmentOperationCompleted(ByVal arg As Object)
            If (Not (Me.EquipmentCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent EquipmentCompleted(Me, New EquipmentCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same request shape again, returning a dsProcess dataset.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://qcservice.example/QCData/Process", RequestNamespace:="http://qcservice.example/QCData/", ResponseNamespace:="http://qcservice.example/QCData/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Process(ByVal LabID As String, ByVal regCode As String) As dsProcess
            Dim results() As Object = Me.Invoke("Process", New Object() {LabID, regCode})
            Return CType(results(0),dsProcess)
        End Function
        
        Public Overloads Sub ProcessAsync(ByVal LabID As String, ByVal regCode As String)
            Me.ProcessAsync(LabID, regCode, Nothing)
        End Sub
        
        Public Overloads Sub ProcessAsync(ByVal LabID As String, ByVal regCode As String, ByVal userState As Object)
            If (Me.ProcessOperationCompleted Is Nothing) Then
                Me.ProcessOperationCompleted = AddressOf Me.OnProcessOperationCompleted
            End If
            Me.InvokeAsync("Process", New Object() {LabID, regCode}, Me.ProcessOperationCompleted, userState)
        End Sub
        
        Private Sub OnProcessOperationCompleted(ByVal arg As Object)
            If (Not (Me.ProcessCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ProcessCompleted(Me, New ProcessCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes no arguments and returns the Boolean at index 0 of the reply. A fault or transport
        ''' error is thrown as an exception, not returned as False.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://qcservice.example/QCData/Check", RequestNamespace:="http://qcservice.example/QCData/", ResponseNamespace:="http://qcservice.example/QCData/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Check() As Boolean
            ' New Object(-1) {} declares an upper bound of -1, which gives an empty array, so the
            ' request carries no parameters.
            Dim results() As Object = Me.Invoke("Check", New Object(-1) {})
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub CheckAsync()
            Me.CheckAsync(Nothing)
        End Sub
        
        ''' <summary>
        ''' Only userState varies here; the empty argument array matches the blocking call.
        ''' </summary>
        Public Overloads Sub CheckAsync(ByVal userState As Object)
            If (Me.CheckOperationCompleted Is Nothing) Then
                Me.CheckOperationCompleted = AddressOf Me.OnCheckOperationCompleted
            End If
            Me.InvokeAsync("Check", New Object(-1) {}, Me.CheckOperationCompleted, userState)
        End Sub
        
        Private Sub OnCheckOperationCompleted(ByVal arg As Object)
            If (Not (Me.CheckCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CheckCompleted(Me, New CheckCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends a lab ID and a file registration string and returns the reply as an untyped
        ''' DataSet.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://qcservice.example/QCData/getMessage", RequestNamespace:="http://qcservice.example/QCData/", ResponseNamespace:="http://qcservice.example/QCData/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getMessage(ByVal LabID As String, ByVal FileRegistration As String) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("getMessage", New Object() {LabID, FileRegistration})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub getMessageAsync(ByVal LabID As String, ByVal FileRegistration As String)
            Me.getMessageAsync(LabID, FileRegistration, Nothing)
        End Sub
        
        Public Overloads Sub getMessageAsync(ByVal LabID As String, ByVal FileRegistration As String, ByVal userState As Object)
            If (Me.getMessageOperationCompleted Is Nothing) Then
                Me.getMessageOperationCompleted = AddressOf Me.OngetMessageOperationCompleted
            End If
            Me.InvokeAsync("getMessage", New Object() {LabID, FileRegistration}, Me.getMessageOperationCompleted, userState)
        End Sub
        
        Private Sub OngetMessageOperationCompleted(ByVal arg As Object)
            If (Not (Me.getMessageCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getMessageCompleted(Me, New getMessageCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns nothing, so the reply array from Invoke is ignored. A SOAP fault from the server
        ''' is raised by Invoke as a SoapException, so this call's only visible outcome is success
        ''' or an exception.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://qcservice.example/QCData/customSoapException", RequestNamespace:="http://qcservice.example/QCData/", ResponseNamespace:="http://qcservice.example/QCData/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub customSoapException(ByVal msg As String)
            Me.Invoke("customSoapException", New Object() {msg})
        End Sub
        
        Public Overloads Sub customSoapExceptionAsync(ByVal msg As String)
            Me.customSoapExceptionAsync(msg, Nothing)
        End Sub
        
        Public Overloads Sub customSoapExceptionAsync(ByVal msg As String, ByVal userState As Object)
            If (Me.customSoapExceptionOperationCompleted Is Nothing) Then
                Me.customSoapExceptionOperationCompleted = AddressOf Me.OncustomSoapExceptionOperationCompleted
            End If
            Me.InvokeAsync("customSoapException", New Object() {msg}, Me.customSoapExceptionOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' With no return value to deliver, the event uses plain AsyncCompletedEventArgs. Results
        ''' is not passed on, and handlers get only the error, the cancelled flag and the user
        ''' state.
        ''' </summary>
        Private Sub OncustomSoapExceptionOperationCompleted(ByVal arg As Object)
            If (Not (Me.customSoapExceptionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent customSoapExceptionCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Forwards to the base cancellation. userState must be the same object passed to an Async
        ''' call; calls started with the overloads that pass Nothing cannot be singled out here. A
        ''' cancelled call still raises its Completed event with Cancelled set.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Decides whether an endpoint counts as a local service, for the credential handling in
        ''' the constructor and the Url setter: the host must be localhost and the port must be 1024
        ''' or higher.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' Handles Nothing before parsing, because New Uri throws on a null string.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' Throws UriFormatException for a malformed or relative URL. From the constructor or
            ' the Url setter, that aborts construction or the assignment.
            Dim wsUri As System.Uri = New System.Uri(url)
            ' Uri.Port gives the scheme's default port when none is written, so a localhost http
            ' URL with no port reads as 80 and fails the test. The host comparison ignores case
            ' but is literal, so a loopback IP literal or the machine name does not count as
            ' local.
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
End Namespace
