' A SOAP client for a QC data web service, with one remote operation per public method. Each
' operation comes in three forms: a blocking function that calls Invoke with the operation name
' and an argument array, then unpacks the returned object array; two Async overloads that start
' InvokeAsync with a completion callback created on first use; and a private handler that turns
' the completion data into the matching Completed event. The endpoint URL comes from application
' settings. A flag records whether UseDefaultCredentials was chosen by the caller or applied
' automatically, and the shadowed Url and UseDefaultCredentials properties keep that flag current.
' Set Url and credentials before calling an operation, because each call reads them when it
' starts.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace localhost
    
    ''' <summary>
    ''' The binding attribute maps these methods to the QCDataServiceSoap binding in the service
    ''' namespace, and the base class handles SOAP serialization and HTTP transport. An instance
    ''' keeps URL and credential state that every call reads, so changing them mid-use affects later
    ''' calls only.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="QCDataServiceSoap", [Namespace]:="http://qcdata.example/QCData/")>  _
    Public Class QCDataService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Each OperationCompleted field holds the callback passed to InvokeAsync for one
        ''' operation. It stays Nothing until the first async call of that operation, is then
        ''' created once and reused for every later call.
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
        ''' This is false only when the constructor turned default credentials on by itself for a
        ''' localhost endpoint. A caller's assignment to UseDefaultCredentials sets it to true, and
        ''' from then on a URL change no longer resets the credentials.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        ''' <summary>
        ''' Loads the endpoint and decides the starting credential mode; IsLocalFileSystemWebService
        ''' must be able to parse the configured URL.
        ''' </summary>
        Public Sub New()
            MyBase.New
            ' Assigning through the shadowed Url setter runs its credential check, and at this
            ' point the base URL is still unset.
            Me.Url = My.MySettings.Default.QCSettings_localhost_QCDataService
            ' For a localhost endpoint on port 1024 or above, default Windows credentials are used
            ' automatically.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                ' The shadowed UseDefaultCredentials setter on the line above has just set the
                ' flag to true, so this reset must come after it to mark the choice as automatic.
                ' If these two lines were swapped, the flag would stay true.
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' Remote endpoints count as explicitly configured, so a later URL change never
                ' touches their credentials.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Shadows the base Url so that moving away from a localhost endpoint can undo default
        ''' credentials that the constructor applied.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' This writes to the base property directly so that the explicit-set flag
                    ' stays false.
                    MyBase.UseDefaultCredentials = false
                End If
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Shadows the base property so that any assignment by a caller, true or false, marks the
        ''' credential choice as explicit.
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
        ''' Each Completed event fires only for calls started by the matching Async method, through
        ''' the OperationCompleted callback. The handler receives the results, any error, the cancel
        ''' state and the caller's userState.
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
        ''' Document/literal wrapped: the parameters are serialized as child elements of one request
        ''' element named after the operation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://qcdata.example/QCData/SendLabDataCheck8", RequestNamespace:="http://qcdata.example/QCData/", ResponseNamespace:="http://qcdata.example/QCData/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SendLabDataCheck8(ByVal LabTransfer As dsLabTransfer, ByRef myReturn As dsLabReturn, ByRef message As String) As Boolean
            ' The order of the array must match the parameter order of the operation. The current
            ' values of myReturn and message are sent as well, because they are in/out parameters.
            Dim results() As Object = Me.Invoke("SendLabDataCheck8", New Object() {LabTransfer, myReturn, message})
            ' Invoke returns the return value at index 0 and then the ByRef parameters in
            ' declaration order, so indexes 1 and 2 are written back to the caller's variables.
            myReturn = CType(results(1),dsLabReturn)
            message = CType(results(2),String)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Starts the call with no userState, so the completion event cannot tell this call apart
        ''' from others started the same way.
        ''' </summary>
        Public Overloads Sub SendLabDataCheck8Async(ByVal LabTransfer As dsLabTransfer, ByVal myReturn As dsLabReturn, ByVal message As String)
            Me.SendLabDataCheck8Async(LabTransfer, myReturn, message, Nothing)
        End Sub
        
        ''' <summary>
        ''' Here myReturn and message are ByVal, so they are only sent. Their updated values come
        ''' back through SendLabDataCheck8CompletedEventArgs and are not written to the caller's
        ''' variables.
        ''' </summary>
        Public Overloads Sub SendLabDataCheck8Async(ByVal LabTransfer As dsLabTransfer, ByVal myReturn As dsLabReturn, ByVal message As String, ByVal userState As Object)
            ' Create the delegate once so that repeated calls reuse the same callback instance.
            If (Me.SendLabDataCheck8OperationCompleted Is Nothing) Then
                Me.SendLabDataCheck8OperationCompleted = AddressOf Me.OnSendLabDataCheck8OperationCompleted
            End If
            Me.InvokeAsync("SendLabDataCheck8", New Object() {LabTransfer, myReturn, message}, Me.SendLabDataCheck8OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when the async call finishes, with an InvokeCompletedEventArgs boxed as Object.
        ''' </summary>
        Private Sub OnSendLabDataCheck8OperationCompleted(ByVal arg As Object)
            ' SendLabDataCheck8CompletedEvent is the backing delegate VB creates for the event.
            ' When no handler is attached, the result and any error are dropped without notice.
            If (Not (Me.SendLabDataCheck8CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results keeps the same layout as in the blocking call: the Boolean at index 0,
                ' then myReturn and message.
                RaiseEvent SendLabDataCheck8Completed(Me, New SendLabDataCheck8CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://qcdata.example/QCData/SendResults8", RequestNamespace:="http://qcdata.example/QCData/", ResponseNamespace:="http://qcdata.example/QCData/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SendResults8(ByVal resultsDataset As dsResultsTransfer, ByVal LabID As String, ByVal FileRegistration As String) As dsTransfer
            ' The request carries the dataset with LabID and FileRegistration, and the reply is
            ' read as a dsTransfer. A reply of another type makes CType throw
            ' InvalidCastException.
            Dim results() As Object = Me.Invoke("SendResults8", New Object() {resultsDataset, LabID, FileRegistration})
            Return CType(results(0),dsTransfer)
        End Function
        
        Public Overloads Sub SendResults8Async(ByVal resultsDataset As dsResultsTransfer, ByVal LabID As String, ByVal FileRegistration As String)
            Me.SendResults8Async(resultsDataset, LabID, FileRegistration, Nothing)
        End Sub
        
        ''' <summary>
        ''' Same lazy callback setup as the other Async methods, keyed to the SendResults8
        ''' operation.
        ''' </summary>
        Public Overloads Sub SendResults8Async(ByVal resultsDataset As dsResultsTransfer, ByVal LabID As String, ByVal FileRegistration As String, ByVal userState As Object)
            If (Me.SendResults8OperationCompleted Is Nothing) Then
                Me.SendResults8OperationCompleted = AddressOf Me.OnSendResults8OperationCompleted
            End If
            Me.InvokeAsync("SendResults8", New Object() {resultsDataset, LabID, FileRegistration}, Me.SendResults8OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises SendResults8Completed only when a handler is attached.
        ''' </summary>
        Private Sub OnSendResults8OperationCompleted(ByVal arg As Object)
            If (Not (Me.SendResults8CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SendResults8Completed(Me, New SendResults8CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://qcdata.example/QCData/SendResults8t", RequestNamespace:="http://qcdata.example/QCData/", ResponseNamespace:="http://qcdata.example/QCData/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SendResults8t(ByVal resultsDataset As dsResultsTransfer, ByVal LabID As String, ByVal FileRegistration As String) As dsTransfer
            ' Same signature and result handling as SendResults8, but it calls the separate
            ' SendResults8t operation on the server.
            Dim results() As Object = Me.Invoke("SendResults8t", New Object() {resultsDataset, LabID, FileRegistration})
            Return CType(results(0),dsTransfer)
        End Function
        
        Public Overloads Sub SendResults8tAsync(ByVal resultsDataset As dsResultsTransfer, ByVal LabID As String, ByVal FileRegistration As String)
            Me.SendResults8tAsync(resultsDataset, LabID, FileRegistration, Nothing)
        End Sub
        
        ''' <summary>
        ''' Uses its own callback field and event, so completions of SendResults8 and SendResults8t
        ''' never mix.
        ''' </summary>
        Public Overloads Sub SendResults8tAsync(ByVal resultsDataset As dsResultsTransfer, ByVal LabID As String, ByVal FileRegistration As String, ByVal userState As Object)
            If (Me.SendResults8tOperationCompleted Is Nothing) Then
                Me.SendResults8tOperationCompleted = AddressOf Me.OnSendResults8tOperationCompleted
            End If
            Me.InvokeAsync("SendResults8t", New Object() {resultsDataset, LabID, FileRegistration}, Me.SendResults8tOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises SendResults8tCompleted only when a handler is attached.
        ''' </summary>
        Private Sub OnSendResults8tOperationCompleted(ByVal arg As Object)
            If (Not (Me.SendResults8tCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SendResults8tCompleted(Me, New SendResults8tCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://qcdata.example/QCData/ChartResults", RequestNamespace:="http://qcdata.example/QCData/", ResponseNamespace:="http://qcdata.example/QCData/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ChartResults(ByVal LabID As String, ByVal parName As String, ByVal eqID As Integer, ByVal CSID As Integer, ByVal iStep As Integer) As System.Data.DataSet
            ' The three Integers go on the wire as SOAP integers, in the order LabID, parName,
            ' eqID, CSID, iStep. The reply is read as an untyped DataSet.
            Dim results() As Object = Me.Invoke("ChartResults", New Object() {LabID, parName, eqID, CSID, iStep})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub ChartResultsAsync(ByVal LabID As String, ByVal parName As String, ByVal eqID As Integer, ByVal CSID As Integer, ByVal iStep As Integer)
            Me.ChartResultsAsync(LabID, parName, eqID, CSID, iStep, Nothing)
        End Sub
        
        ''' <summary>
        ''' The five arguments are packed in the same order as in the blocking ChartResults.
        ''' </summary>
        Public Overloads Sub ChartResultsAsync(ByVal LabID As String, ByVal parName As String, ByVal eqID As Integer, ByVal CSID As Integer, ByVal iStep As Integer, ByVal userState As Object)
            If (Me.ChartResultsOperationCompleted Is Nothing) Then
                Me.ChartResultsOperationCompleted = AddressOf Me.OnChartResultsOperationCompleted
            End If
            Me.InvokeAsync("ChartResults", New Object() {LabID, parName, eqID, CSID, iStep}, Me.ChartResultsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises ChartResultsCompleted only when a handler is attached.
        ''' </summary>
        Private Sub OnChartResultsOperationCompleted(ByVal arg As Object)
            If (Not (Me.ChartResultsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ChartResultsCompleted(Me, New ChartResultsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://qcdata.example/QCData/CSSpecifications", RequestNamespace:="http://qcdata.example/QCData/", ResponseNamespace:="http://qcdata.example/QCData/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CSSpecifications(ByVal LabID As String, ByVal regCode As String) As System.Data.DataSet
            ' Returns a plain DataSet. CSSpecifications8 takes the same two inputs but returns the
            ' typed sqlControlStrips.
            Dim results() As Object = Me.Invoke("CSSpecifications", New Object() {LabID, regCode})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub CSSpecificationsAsync(ByVal LabID As String, ByVal regCode As String)
            Me.CSSpecificationsAsync(LabID, regCode, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the CSSpecifications operation; the result arrives through
        ''' CSSpecificationsCompleted.
        ''' </summary>
        Public Overloads Sub CSSpecificationsAsync(ByVal LabID As String, ByVal regCode As String, ByVal userState As Object)
            If (Me.CSSpecificationsOperationCompleted Is Nothing) Then
                Me.CSSpecificationsOperationCompleted = AddressOf Me.OnCSSpecificationsOperationCompleted
            End If
            Me.InvokeAsync("CSSpecifications", New Object() {LabID, regCode}, Me.CSSpecificationsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises CSSpecificationsCompleted only when a handler is attached.
        ''' </summary>
        Private Sub OnCSSpecificationsOperationCompleted(ByVal arg As Object)
            If (Not (Me.CSSpecificationsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CSSpecificationsCompleted(Me, New CSSpecificationsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://qcdata.example/QCData/CSSpecifications8", RequestNamespace:="http://qcdata.example/QCData/", ResponseNamespace:="http://qcdata.example/QCData/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CSSpecifications8(ByVal LabID As String, ByVal regCode As String) As sqlControlStrips
            ' The reply is read as sqlControlStrips, a different result type from CSSpecifications
            ' for the same LabID and regCode.
            Dim results() As Object = Me.Invoke("CSSpecifications8", New Object() {LabID, regCode})
            Return CType(results(0),sqlControlStrips)
        End Function
        
        Public Overloads Sub CSSpecifications8Async(ByVal LabID As String, ByVal regCode As String)
            Me.CSSpecifications8Async(LabID, regCode, Nothing)
        End Sub
        
        ''' <summary>
        ''' Has its own callback field, separate from CSSpecifications.
        ''' </summary>
        Public Overloads Sub CSSpecifications8Async(ByVal LabID As String, ByVal regCode As String, ByVal userState As Object)
            If (Me.CSSpecifications8OperationCompleted Is Nothing) Then
                Me.CSSpecifications8OperationCompleted = AddressOf Me.OnCSSpecifications8OperationCompleted
            End If
            Me.InvokeAsync("CSSpecifications8", New Object() {LabID, regCode}, Me.CSSpecifications8OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises CSSpecifications8Completed only when a handler is attached.
        ''' </summary>
        Private Sub OnCSSpecifications8OperationCompleted(ByVal arg As Object)
            If (Not (Me.CSSpecifications8CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CSSpecifications8Completed(Me, New CSSpecifications8CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://qcdata.example/QCData/Equipment", RequestNamespace:="http://qcdata.example/QCData/", ResponseNamespace:="http://qcdata.example/QCData/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Equipment(ByVal LabID As String, ByVal regCode As String) As sqlMasterEquipment
            ' Same inputs as the specification calls; the reply is read as sqlMasterEquipment.
            Dim results() As Object = Me.Invoke("Equipment", New Object() {LabID, regCode})
            Return CType(results(0),sqlMasterEquipment)
        End Function
        
        Public Overloads Sub EquipmentAsync(ByVal LabID As String, ByVal regCode As String)
            Me.EquipmentAsync(LabID, regCode, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the Equipment operation with the caller's userState.
        ''' </summary>
        Public Overloads Sub EquipmentAsync(ByVal LabID As String, ByVal regCode As String, ByVal userState As Object)
            If (Me.EquipmentOperationCompleted Is Nothing) Then
                Me.EquipmentOperationCompleted = AddressOf Me.OnEquipmentOperationCompleted
            End If
            Me.InvokeAsync("Equipment", New Object() {LabID, regCode}, Me.EquipmentOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises EquipmentCompleted only when a handler is attached.
        ''' </summary>
        Private Sub OnEquipmentOperationCompleted(ByVal arg As Object)
            If (Not (Me.EquipmentCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent EquipmentCompleted(Me, New EquipmentCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://qcdata.example/QCData/Process", RequestNamespace:="http://qcdata.example/QCData/", ResponseNamespace:="http://qcdata.example/QCData/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Process(ByVal LabID As String, ByVal regCode As String) As dsProcess
            ' The reply is read as dsProcess.
            Dim results() As Object = Me.Invoke("Process", New Object() {LabID, regCode})
            Return CType(results(0),dsProcess)
        End Function
        
        Public Overloads Sub ProcessAsync(ByVal LabID As String, ByVal regCode As String)
            Me.ProcessAsync(LabID, regCode, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the Process operation with the caller's userState.
        ''' </summary>
        Public Overloads Sub ProcessAsync(ByVal LabID As String, ByVal regCode As String, ByVal userState As Object)
            If (Me.ProcessOperationCompleted Is Nothing) Then
                Me.ProcessOperationCompleted = AddressOf Me.OnProcessOperationCompleted
            End If
            Me.InvokeAsync("Process", New Object() {LabID, regCode}, Me.ProcessOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises ProcessCompleted only when a handler is attached.
        ''' </summary>
        Private Sub OnProcessOperationCompleted(ByVal arg As Object)
            If (Not (Me.ProcessCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ProcessCompleted(Me, New ProcessCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://qcdata.example/QCData/Check", RequestNamespace:="http://qcdata.example/QCData/", ResponseNamespace:="http://qcdata.example/QCData/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Check() As Boolean
            ' New Object(-1) {} is an array with upper bound -1, that is, zero elements, because
            ' the operation takes no parameters. The Boolean result is at index 0.
            Dim results() As Object = Me.Invoke("Check", New Object(-1) {})
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub CheckAsync()
            Me.CheckAsync(Nothing)
        End Sub
        
        ''' <summary>
        ''' Check has no arguments, so userState is the only thing a caller can use to tell its
        ''' calls apart.
        ''' </summary>
        Public Overloads Sub CheckAsync(ByVal userState As Object)
            If (Me.CheckOperationCompleted Is Nothing) Then
                Me.CheckOperationCompleted = AddressOf Me.OnCheckOperationCompleted
            End If
            Me.InvokeAsync("Check", New Object(-1) {}, Me.CheckOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises CheckCompleted only when a handler is attached.
        ''' </summary>
        Private Sub OnCheckOperationCompleted(ByVal arg As Object)
            If (Not (Me.CheckCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CheckCompleted(Me, New CheckCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://qcdata.example/QCData/getMessage", RequestNamespace:="http://qcdata.example/QCData/", ResponseNamespace:="http://qcdata.example/QCData/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getMessage(ByVal LabID As String, ByVal FileRegistration As String) As System.Data.DataSet
            ' The reply is read as an untyped DataSet, keyed by LabID and FileRegistration like
            ' the result uploads.
            Dim results() As Object = Me.Invoke("getMessage", New Object() {LabID, FileRegistration})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub getMessageAsync(ByVal LabID As String, ByVal FileRegistration As String)
            Me.getMessageAsync(LabID, FileRegistration, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the getMessage operation with the caller's userState.
        ''' </summary>
        Public Overloads Sub getMessageAsync(ByVal LabID As String, ByVal FileRegistration As String, ByVal userState As Object)
            If (Me.getMessageOperationCompleted Is Nothing) Then
                Me.getMessageOperationCompleted = AddressOf Me.OngetMessageOperationCompleted
            End If
            Me.InvokeAsync("getMessage", New Object() {LabID, FileRegistration}, Me.getMessageOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises getMessageCompleted only when a handler is attached.
        ''' </summary>
        Private Sub OngetMessageOperationCompleted(ByVal arg As Object)
            If (Not (Me.getMessageCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getMessageCompleted(Me, New getMessageCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://qcdata.example/QCData/customSoapException", RequestNamespace:="http://qcdata.example/QCData/", ResponseNamespace:="http://qcdata.example/QCData/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub customSoapException(ByVal msg As String)
            ' The operation returns nothing, so the result of Invoke is ignored. A SOAP fault from
            ' the server reaches the caller as a SoapException thrown by Invoke.
            Me.Invoke("customSoapException", New Object() {msg})
        End Sub
        
        Public Overloads Sub customSoapExceptionAsync(ByVal msg As String)
            Me.customSoapExceptionAsync(msg, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the customSoapException operation; any fault shows up in the Error property of
        ''' the completion event.
        ''' </summary>
        Public Overloads Sub customSoapExceptionAsync(ByVal msg As String, ByVal userState As Object)
            If (Me.customSoapExceptionOperationCompleted Is Nothing) Then
                Me.customSoapExceptionOperationCompleted = AddressOf Me.OncustomSoapExceptionOperationCompleted
            End If
            Me.InvokeAsync("customSoapException", New Object() {msg}, Me.customSoapExceptionOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' With no return value, the handler builds a plain AsyncCompletedEventArgs with just the
        ''' error, the cancel flag and userState.
        ''' </summary>
        Private Sub OncustomSoapExceptionOperationCompleted(ByVal arg As Object)
            If (Not (Me.customSoapExceptionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent customSoapExceptionCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Passes straight to the base. The userState must be the same object that was given to the
        ''' Async call you want to cancel.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Returns True only for a localhost host on port 1024 or above. This result drives the
        ''' credential defaults in the constructor and in the Url setter.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' Nothing or an empty URL counts as not local, so no Uri is built for it.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' A relative or malformed URL makes the Uri constructor throw UriFormatException,
            ' which would escape from the constructor or the Url setter.
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
End Namespace
