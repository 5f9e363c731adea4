' Calls a remote SOAP diagnostics service over HTTP. Each operation has a blocking method that
' hands its arguments to the base protocol's Invoke by operation name and casts the returned
' object array back to a typed value. Each also has a Begin/End pair built on IAsyncResult, and an
' Async method whose completion arrives through a cached SendOrPostCallback that raises a matching
' Completed event. The endpoint is read from application settings at construction. The shadowed
' Url and UseDefaultCredentials properties share one flag, so default credentials switched on
' automatically for a localhost endpoint on a high port are switched off again when the endpoint
' moves elsewhere, unless the caller set the credentials choice directly.
Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace localhostDiagnostic
    
    ''' <summary>
    ''' Arguments are sent by position, so the values in every parameter array must stay in the same
    ''' order as the method's own parameters. The string given to Invoke, BeginInvoke and
    ''' InvokeAsync must name the synchronous method that carries the SOAP attribute, so renaming
    ''' such a method without changing that string breaks all three call styles.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="QCDiagServiceSoap", [Namespace]:="http://zalmero.com/QCDiagnostics")>  _
    Public Class QCDiagService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Holds one completion callback per operation. Each is created on the first Async call for
        ''' its operation and reused by every later call, so repeated calls do not build a new
        ''' delegate.
        ''' </summary>
        Private existsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private diagnosticOperationCompleted As System.Threading.SendOrPostCallback
        
        Private standardDeviationOperationCompleted As System.Threading.SendOrPostCallback
        
        Private addSQLDiagnosticOperationCompleted As System.Threading.SendOrPostCallback
        
        Private updateDiagnosticOperationCompleted As System.Threading.SendOrPostCallback
        
        Private deleteDiagnosticOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getDiagnosticsDSOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getControlStripsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getResultsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' False only after the constructor turned default credentials on for a local endpoint, and
        ''' while it stays False, moving Url to a non-local endpoint turns them back off. A
        ''' non-local URL at construction, or any assignment through UseDefaultCredentials, sets it
        ''' to True, and nothing sets it back to False.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        '''<remarks/>
        Public Sub New()
            MyBase.New
            ' Assigning through Me.Url runs the shadowed setter below. At this point the flag
            ' still has its default of False, so that setter's decision rests only on the old and
            ' new URL values.
            Me.Url = Global.zalmeRo.My.MySettings.Default.zalmeRo_localhostDiagnostic_QCDiagService
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                ' Marks the credentials as chosen automatically, so a later move to a remote Url
                ' can undo them.
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' A non-local starting endpoint leaves credentials at the base class value and
                ' permanently disables the automatic reset in the Url setter.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Declared Shadows rather than Overrides, so this setter runs only when the object is
        ''' reached through a QCDiagService reference. Code holding it as SoapHttpClientProtocol
        ''' sets the base Url directly and skips the credential reset.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Writes the base property directly so the flag stays False; going through
                    ' Me.UseDefaultCredentials would mark the choice as the caller's.
                    MyBase.UseDefaultCredentials = false
                End If
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Also shadowed, so only assignments made through this type mark the credentials choice as
        ''' explicit.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                ' From here on, the Url setter never changes default credentials for this
                ' instance.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        '''<remarks/>
        Public Event existsCompleted As existsCompletedEventHandler
        
        '''<remarks/>
        Public Event diagnosticCompleted As diagnosticCompletedEventHandler
        
        '''<remarks/>
        Public Event standardDeviationCompleted As standardDeviationCompletedEventHandler
        
        '''<remarks/>
        Public Event addSQLDiagnosticCompleted As addSQLDiagnosticCompletedEventHandler
        
        '''<remarks/>
        Public Event updateDiagnosticCompleted As updateDiagnosticCompletedEventHandler
        
        '''<remarks/>
        Public Event deleteDiagnosticCompleted As deleteDiagnosticCompletedEventHandler
        
        '''<remarks/>
        Public Event getDiagnosticsDSCompleted As getDiagnosticsDSCompletedEventHandler
        
        '''<remarks/>
        Public Event getControlStripsCompleted As getControlStripsCompletedEventHandler
        
        '''<remarks/>
        Public Event getResultsCompleted As getResultsCompletedEventHandler
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://zalmero.com/QCDiagnostics/exists", RequestNamespace:="http://zalmero.com/QCDiagnostics", ResponseNamespace:="http://zalmero.com/QCDiagnostics", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function exists() As Boolean
            ' New Object(-1) {} is a zero-length array because exists takes no parameters. Invoke
            ' returns the response parts as an object array, with the return value at index 0.
            Dim results() As Object = Me.Invoke("exists", New Object(-1) {})
            ' The first element is cast to Boolean; a response part of another type makes CType
            ' throw here.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function Beginexists(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Starts the same request without blocking and passes callback and asyncState to the
            ' base class. The returned IAsyncResult must later be given to Endexists to obtain the
            ' value.
            Return Me.BeginInvoke("exists", New Object(-1) {}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function Endexists(ByVal asyncResult As System.IAsyncResult) As Boolean
            ' EndInvoke waits if the request is still running and rethrows any failure of the
            ' call, so errors from a Beginexists request surface here rather than at the Begin
            ' call.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub existsAsync()
            ' Passes Nothing as userState, so handlers of existsCompleted see Nothing as the user
            ' state for this call.
            Me.existsAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub existsAsync(ByVal userState As Object)
            ' Builds the callback only once per instance; later calls reuse the cached delegate.
            If (Me.existsOperationCompleted Is Nothing) Then
                Me.existsOperationCompleted = AddressOf Me.OnexistsOperationCompleted
            End If
            ' Returns at once. When the response or an error arrives, the base class calls
            ' OnexistsOperationCompleted with the results, error, cancellation flag and userState
            ' of this call.
            Me.InvokeAsync("exists", New Object(-1) {}, Me.existsOperationCompleted, userState)
        End Sub
        
        Private Sub OnexistsOperationCompleted(ByVal arg As Object)
            ' existsCompletedEvent is the backing delegate Visual Basic creates for the
            ' existsCompleted event. When no handler is attached, nothing is raised and the
            ' result, including any error, goes unreported.
            If (Not (Me.existsCompletedEvent) Is Nothing) Then
                ' The base class passes the callback argument as Object, so it is cast back to
                ' InvokeCompletedEventArgs to reach its parts.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Hands the raw Results array to existsCompletedEventArgs unchanged, together with
                ' the error, cancellation flag and userState, so reading the Boolean is left to
                ' that type.
                RaiseEvent existsCompleted(Me, New existsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://zalmero.com/QCDiagnostics/diagnostic", RequestNamespace:="http://zalmero.com/QCDiagnostics", ResponseNamespace:="http://zalmero.com/QCDiagnostics", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function diagnostic(ByVal dsInput As System.Data.DataSet, ByVal controlStripID As Integer, ByVal VariantID As Integer, ByRef msg As String) As DiagnosticsDataSet
            ' msg travels both ways: its current value is sent as the fourth parameter, and the
            ' value the service returns replaces it.
            Dim results() As Object = Me.Invoke("diagnostic", New Object() {dsInput, controlStripID, VariantID, msg})
            ' The response holds the return value at index 0 and the returned msg at index 1.
            ' Swapping these indices would send the data set into a String cast and fail.
            msg = CType(results(1),String)
            Return CType(results(0),DiagnosticsDataSet)
        End Function
        
        '''<remarks/>
        Public Function Begindiagnostic(ByVal dsInput As System.Data.DataSet, ByVal controlStripID As Integer, ByVal VariantID As Integer, ByVal msg As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The Begin form takes msg ByVal, so nothing is written back here; the returned text
            ' is recovered through the ByRef msg of Enddiagnostic.
            Return Me.BeginInvoke("diagnostic", New Object() {dsInput, controlStripID, VariantID, msg}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function Enddiagnostic(ByVal asyncResult As System.IAsyncResult, ByRef msg As String) As DiagnosticsDataSet
            ' Reads the response exactly as diagnostic does: the data set at index 0 and the
            ' updated msg at index 1.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            msg = CType(results(1),String)
            Return CType(results(0),DiagnosticsDataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub diagnosticAsync(ByVal dsInput As System.Data.DataSet, ByVal controlStripID As Integer, ByVal VariantID As Integer, ByVal msg As String)
            ' Passes Nothing as userState, like the other single-call shortcuts.
            Me.diagnosticAsync(dsInput, controlStripID, VariantID, msg, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub diagnosticAsync(ByVal dsInput As System.Data.DataSet, ByVal controlStripID As Integer, ByVal VariantID As Integer, ByVal msg As String, ByVal userState As Object)
            If (Me.diagnosticOperationCompleted Is Nothing) Then
                Me.diagnosticOperationCompleted = AddressOf Me.OndiagnosticOperationCompleted
            End If
            ' msg is sent ByVal; the updated text comes back only inside the Results array passed
            ' to diagnosticCompletedEventArgs.
            Me.InvokeAsync("diagnostic", New Object() {dsInput, controlStripID, VariantID, msg}, Me.diagnosticOperationCompleted, userState)
        End Sub
        
        Private Sub OndiagnosticOperationCompleted(ByVal arg As Object)
            ' As with exists, no event is raised and the result is not reported when no
            ' diagnosticCompleted handler is attached.
            If (Not (Me.diagnosticCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent diagnosticCompleted(Me, New diagnosticCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://zalmero.com/QCDiagnostics/standardDeviation", RequestNamespace:="http://zalmero.com/QCDiagnostics", ResponseNamespace:="http://zalmero.com/QCDiagnostics", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function standardDeviation(ByVal labDetailsID As Integer, ByVal eqID As Integer, ByVal csid As Integer, ByVal days As Integer) As String
            ' The four integers go out in declaration order. The service's answer is returned as
            ' the String it arrives as, so any parsing into a number is left to the caller.
            Dim results() As Object = Me.Invoke("standardDeviation", New Object() {labDetailsID, eqID, csid, days})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Function BeginstandardDeviation(ByVal labDetailsID As Integer, ByVal eqID As Integer, ByVal csid As Integer, ByVal days As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Sends the same four values in the same order as the blocking call;
            ' EndstandardDeviation reads the String at index 0.
            Return Me.BeginInvoke("standardDeviation", New Object() {labDetailsID, eqID, csid, days}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndstandardDeviation(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub standardDeviationAsync(ByVal labDetailsID As Integer, ByVal eqID As Integer, ByVal csid As Integer, ByVal days As Integer)
            Me.standardDeviationAsync(labDetailsID, eqID, csid, days, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub standardDeviationAsync(ByVal labDetailsID As Integer, ByVal eqID As Integer, ByVal csid As Integer, ByVal days As Integer, ByVal userState As Object)
            If (Me.standardDeviationOperationCompleted Is Nothing) Then
                Me.standardDeviationOperationCompleted = AddressOf Me.OnstandardDeviationOperationCompleted
            End If
            ' Shares one cached callback across all standardDeviationAsync calls; results are told
            ' apart only by the userState each call passes.
            Me.InvokeAsync("standardDeviation", New Object() {labDetailsID, eqID, csid, days}, Me.standardDeviationOperationCompleted, userState)
        End Sub
        
        Private Sub OnstandardDeviationOperationCompleted(ByVal arg As Object)
            If (Not (Me.standardDeviationCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent standardDeviationCompleted(Me, New standardDeviationCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://zalmero.com/QCDiagnostics/addSQLDiagnostic", RequestNamespace:="http://zalmero.com/QCDiagnostics", ResponseNamespace:="http://zalmero.com/QCDiagnostics", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function addSQLDiagnostic(ByVal dta As sqlDiagnosticDataset) As String
            ' The whole typed data set is serialized into the request, and the String result at
            ' index 0 is returned as received.
            Dim results() As Object = Me.Invoke("addSQLDiagnostic", New Object() {dta})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Function BeginaddSQLDiagnostic(ByVal dta As sqlDiagnosticDataset, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Requests started here must be finished with EndaddSQLDiagnostic, which rethrows any
            ' failure of the call.
            Return Me.BeginInvoke("addSQLDiagnostic", New Object() {dta}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndaddSQLDiagnostic(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub addSQLDiagnosticAsync(ByVal dta As sqlDiagnosticDataset)
            Me.addSQLDiagnosticAsync(dta, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub addSQLDiagnosticAsync(ByVal dta As sqlDiagnosticDataset, ByVal userState As Object)
            If (Me.addSQLDiagnosticOperationCompleted Is Nothing) Then
                Me.addSQLDiagnosticOperationCompleted = AddressOf Me.OnaddSQLDiagnosticOperationCompleted
            End If
            ' Completion is reported only through addSQLDiagnosticCompleted; without a handler the
            ' outcome is not seen.
            Me.InvokeAsync("addSQLDiagnostic", New Object() {dta}, Me.addSQLDiagnosticOperationCompleted, userState)
        End Sub
        
        Private Sub OnaddSQLDiagnosticOperationCompleted(ByVal arg As Object)
            If (Not (Me.addSQLDiagnosticCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent addSQLDiagnosticCompleted(Me, New addSQLDiagnosticCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://zalmero.com/QCDiagnostics/updateDiagnostic", RequestNamespace:="http://zalmero.com/QCDiagnostics", ResponseNamespace:="http://zalmero.com/QCDiagnostics", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function updateDiagnostic(ByVal dta As sqlDiagnosticDataset.QCDiagCorrelationsDataTable, ByVal diagID As Integer) As String
            ' Sends only one table of the typed data set, followed by diagID, in that order.
            Dim results() As Object = Me.Invoke("updateDiagnostic", New Object() {dta, diagID})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Function BeginupdateDiagnostic(ByVal dta As sqlDiagnosticDataset.QCDiagCorrelationsDataTable, ByVal diagID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("updateDiagnostic", New Object() {dta, diagID}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndupdateDiagnostic(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub updateDiagnosticAsync(ByVal dta As sqlDiagnosticDataset.QCDiagCorrelationsDataTable, ByVal diagID As Integer)
            Me.updateDiagnosticAsync(dta, diagID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub updateDiagnosticAsync(ByVal dta As sqlDiagnosticDataset.QCDiagCorrelationsDataTable, ByVal diagID As Integer, ByVal userState As Object)
            If (Me.updateDiagnosticOperationCompleted Is Nothing) Then
                Me.updateDiagnosticOperationCompleted = AddressOf Me.OnupdateDiagnosticOperationCompleted
            End If
            ' Same argument order as the blocking call; completion goes through
            ' OnupdateDiagnosticOperationCompleted.
            Me.InvokeAsync("updateDiagnostic", New Object() {dta, diagID}, Me.updateDiagnosticOperationCompleted, userState)
        End Sub
        
        Private Sub OnupdateDiagnosticOperationCompleted(ByVal arg As Object)
            If (Not (Me.updateDiagnosticCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent updateDiagnosticCompleted(Me, New updateDiagnosticCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://zalmero.com/QCDiagnostics/deleteDiagnostic", RequestNamespace:="http://zalmero.com/QCDiagnostics", ResponseNamespace:="http://zalmero.com/QCDiagnostics", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function deleteDiagnostic(ByVal Id As Integer) As String
            ' Id is the only argument; the String result is returned without interpretation.
            Dim results() As Object = Me.Invoke("deleteDiagnostic", New Object() {Id})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Function BegindeleteDiagnostic(ByVal Id As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("deleteDiagnostic", New Object() {Id}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EnddeleteDiagnostic(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub deleteDiagnosticAsync(ByVal Id As Integer)
            Me.deleteDiagnosticAsync(Id, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub deleteDiagnosticAsync(ByVal Id As Integer, ByVal userState As Object)
            If (Me.deleteDiagnosticOperationCompleted Is Nothing) Then
                Me.deleteDiagnosticOperationCompleted = AddressOf Me.OndeleteDiagnosticOperationCompleted
            End If
            ' Uses the cached deleteDiagnostic callback, built on the first call, for every later
            ' request.
            Me.InvokeAsync("deleteDiagnostic", New Object() {Id}, Me.deleteDiagnosticOperationCompleted, userState)
        End Sub
        
        Private Sub OndeleteDiagnosticOperationCompleted(ByVal arg As Object)
            If (Not (Me.deleteDiagnosticCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent deleteDiagnosticCompleted(Me, New deleteDiagnosticCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://zalmero.com/QCDiagnostics/getDiagnosticsDS", RequestNamespace:="http://zalmero.com/QCDiagnostics", ResponseNamespace:="http://zalmero.com/QCDiagnostics", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getDiagnosticsDS() As sqlDiagnosticDataset
            ' Takes no arguments; the response is deserialized into the typed
            ' sqlDiagnosticDataset, which is read at index 0.
            Dim results() As Object = Me.Invoke("getDiagnosticsDS", New Object(-1) {})
            Return CType(results(0),sqlDiagnosticDataset)
        End Function
        
        '''<remarks/>
        Public Function BegingetDiagnosticsDS(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("getDiagnosticsDS", New Object(-1) {}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndgetDiagnosticsDS(ByVal asyncResult As System.IAsyncResult) As sqlDiagnosticDataset
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),sqlDiagnosticDataset)
        End Function
        
        '''<remarks/>
        Public Overloads Sub getDiagnosticsDSAsync()
            Me.getDiagnosticsDSAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub getDiagnosticsDSAsync(ByVal userState As Object)
            If (Me.getDiagnosticsDSOperationCompleted Is Nothing) Then
                Me.getDiagnosticsDSOperationCompleted = AddressOf Me.OngetDiagnosticsDSOperationCompleted
            End If
            ' An empty argument array, as in the blocking call; the data set reaches handlers
            ' inside the Results array.
            Me.InvokeAsync("getDiagnosticsDS", New Object(-1) {}, Me.getDiagnosticsDSOperationCompleted, userState)
        End Sub
        
        Private Sub OngetDiagnosticsDSOperationCompleted(ByVal arg As Object)
            If (Not (Me.getDiagnosticsDSCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getDiagnosticsDSCompleted(Me, New getDiagnosticsDSCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://zalmero.com/QCDiagnostics/getControlStrips", RequestNamespace:="http://zalmero.com/QCDiagnostics", ResponseNamespace:="http://zalmero.com/QCDiagnostics", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getControlStrips() As sqlControlStripsDataSet
            ' Same shape as getDiagnosticsDS, but the value at index 0 is cast to
            ' sqlControlStripsDataSet.
            Dim results() As Object = Me.Invoke("getControlStrips", New Object(-1) {})
            Return CType(results(0),sqlControlStripsDataSet)
        End Function
        
        '''<remarks/>
        Public Function BegingetControlStrips(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("getControlStrips", New Object(-1) {}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndgetControlStrips(ByVal asyncResult As System.IAsyncResult) As sqlControlStripsDataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),sqlControlStripsDataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub getControlStripsAsync()
            Me.getControlStripsAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub getControlStripsAsync(ByVal userState As Object)
            If (Me.getControlStripsOperationCompleted Is Nothing) Then
                Me.getControlStripsOperationCompleted = AddressOf Me.OngetControlStripsOperationCompleted
            End If
            ' Completion is reported through getControlStripsCompleted; without a handler the data
            ' set is not delivered.
            Me.InvokeAsync("getControlStrips", New Object(-1) {}, Me.getControlStripsOperationCompleted, userState)
        End Sub
        
        Private Sub OngetControlStripsOperationCompleted(ByVal arg As Object)
            If (Not (Me.getControlStripsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getControlStripsCompleted(Me, New getControlStripsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://zalmero.com/QCDiagnostics/getResults", RequestNamespace:="http://zalmero.com/QCDiagnostics", ResponseNamespace:="http://zalmero.com/QCDiagnostics", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getResults() As ProcessResultsDataset
            ' Takes no arguments; the response at index 0 is cast to ProcessResultsDataset.
            Dim results() As Object = Me.Invoke("getResults", New Object(-1) {})
            Return CType(results(0),ProcessResultsDataset)
        End Function
        
        '''<remarks/>
        Public Function BegingetResults(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("getResults", New Object(-1) {}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndgetResults(ByVal asyncResult As System.IAsyncResult) As ProcessResultsDataset
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),ProcessResultsDataset)
        End Function
        
        '''<remarks/>
        Public Overloads Sub getResultsAsync()
            Me.getResultsAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub getResultsAsync(ByVal userState As Object)
            If (Me.getResultsOperationCompleted Is Nothing) Then
                Me.getResultsOperationCompleted = AddressOf Me.OngetResultsOperationCompleted
            End If
            ' Uses the cached getResults callback; as with every Async method here, the call
            ' returns before the response arrives.
            Me.InvokeAsync("getResults", New Object(-1) {}, Me.getResultsOperationCompleted, userState)
        End Sub
        
        Private Sub OngetResultsOperationCompleted(ByVal arg As Object)
            ' As with the other completion handlers, nothing is raised when no getResultsCompleted
            ' handler is attached.
            If (Not (Me.getResultsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getResultsCompleted(Me, New getResultsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' Forwards to the base class, which cancels the pending Async call started with this
            ' same userState object.
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Treats a URL as local only when its host equals localhost in any letter case and its
        ''' port is 1024 or above. Both the constructor and the Url setter rely on this test.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' Nothing counts as not local, so a base Url that was never set does not reach the Uri
            ' constructor.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' The Uri constructor throws for a string that is not an absolute URI, so a relative
            ' or malformed URL fails here rather than returning False.
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            ' Any other host, or localhost on a port below 1024, falls through to False.
            Return false
        End Function
    End Class
    
End Namespace
