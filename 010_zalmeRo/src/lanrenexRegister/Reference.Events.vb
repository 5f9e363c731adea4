' Defines the typed result objects and handler signatures for the asynchronous operations of a
' remote web service client in the lanrenexRegister namespace. Each CompletedEventArgs class
' extends AsyncCompletedEventArgs and keeps the Object array handed to its Friend constructor. Its
' read-only properties each take one fixed slot of that array and cast it to String, Boolean,
' DataSet, dsReturn or version. Every getter first calls RaiseExceptionIfNecessary, so reading any
' value from a failed or cancelled call throws instead of returning data. Each delegate types the
' e parameter of a completion handler to one of these classes, and the slot order in the array is
' the contract between the code that builds it and these getters.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace lanrenexRegister
    
    ''' <summary>
    ''' Result object for a finished DataService call, exposing slot 0 of the stored array as a
    ''' String through the single Result property.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class DataServiceCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the call's values by position from index 0. Assigning an array keeps a reference
        ''' rather than copying it, so later writes to the same array by its creator would show
        ''' through Result.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend, so only code in this assembly can construct these arguments. exception,
        ''' cancelled and userState go to the base class, which exposes them as Error, Cancelled and
        ''' UserState.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' MyBase.New has to be the first statement of the constructor, so the base state is
            ' set before the results array is stored.
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                ' RaiseExceptionIfNecessary throws TargetInvocationException wrapping Error when
                ' the call failed, and InvalidOperationException when it was cancelled, so control
                ' only reaches the cast after a normal completion.
                Me.RaiseExceptionIfNecessary
                ' CType from Object to String goes through the runtime conversion: a String comes
                ' back unchanged, Nothing stays Nothing, and another value type such as an Integer
                ' is turned into its text. A Nothing or empty array throws here, after the status
                ' check.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Result object for a Version2 call, with three string slots: 0 for Result, 1 for cmt and 2
    ''' for QcUrl.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class Version2CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Needs at least three elements before every property can be read, since the highest index
        ''' used below is 2.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Stores the array without checking its length or element types, so a short or mistyped
        ''' array only surfaces when a getter reads it.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                ' Each of the three getters repeats the status check on its own. No property
                ' returns partial data after an error, whichever one the handler reads first.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
        
        Public ReadOnly Property cmt() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' For a successful call with results = {"a", Nothing, "b"}, Result gives "a", cmt
                ' gives Nothing and QcUrl gives "b".
                Return CType(Me.results(1),String)
            End Get
        End Property
        
        Public ReadOnly Property QcUrl() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' Index 2 is the last slot read here. With a two-element array only this getter
                ' throws IndexOutOfRangeException, while Result and cmt still return their values.
                Return CType(Me.results(2),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Same three-slot layout as the Version2 and Version result objects: Result at 0, cmt at 1,
    ''' QcUrl at 2. As a distinct type, it pairs only with Version7CompletedEventHandler.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class Version7CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Positional array for the Version7 call; its slot order has to match the indices 0, 1 and
        ''' 2 used by the getters below.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Base arguments are forwarded unchanged, so Error, Cancelled and UserState report exactly
        ''' what the caller of this constructor passed.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                ' Throws on error or cancellation before slot 0 is touched, so a failed call never
                ' yields a half-filled Result.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
        
        Public ReadOnly Property cmt() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' cmt reads slot 1 on its own; reading it does not require reading Result first.
                Return CType(Me.results(1),String)
            End Get
        End Property
        
        Public ReadOnly Property QcUrl() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' QcUrl comes from slot 2. Changing the order of the values in the array would
                ' silently swap cmt and QcUrl, because both are strings and no cast would fail.
                Return CType(Me.results(2),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Result object for a Version9 call. Unlike the other version results, it exposes one slot
    ''' cast to the version type instead of three strings.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class Version9CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Only slot 0 is read, so a one-element array is enough for this class.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Keeps the array reference as given; the version object inside is whatever instance the
        ''' creator put in slot 0.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As version
            Get
                ' Checks for an error or cancellation first, so no version object is handed out
                ' from a failed call.
                Me.RaiseExceptionIfNecessary
                ' CType to a non-String type is a cast, not a text conversion. A slot holding any
                ' object that is not a version throws InvalidCastException.
                Return CType(Me.results(0),version)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Result object for a CallRegister call: a status string in slot 0 and errMessage in slot 1.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class CallRegisterCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Requires at least two elements for errMessage to be readable.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend construction keeps the slot layout under control of code in this assembly.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                ' The status check runs before the cast, so a transport or service exception
                ' reaches the handler through this getter, wrapped in TargetInvocationException.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
        
        ''' <summary>
        ''' Result and errMessage are read independently. Nothing here checks whether the two slots
        ''' agree, so the handler decides how the message relates to the status string.
        ''' </summary>
        Public ReadOnly Property errMessage() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' A Nothing slot gives Nothing rather than an empty string, so a handler that
                ' calls methods on errMessage needs to test for Nothing first.
                Return CType(Me.results(1),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Result object for a QCRegister2 call with three strings: Result at 0, errMessage at 1,
    ''' sLicenseOwner at 2.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class QCRegister2CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Needs at least three elements for sLicenseOwner to be readable.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Stores the values by reference; the base class keeps the error, cancellation flag and
        ''' user state.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                ' Same guard as every getter in this namespace: an error or cancellation throws
                ' before slot 0 is read.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
        
        Public ReadOnly Property errMessage() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' errMessage is slot 1 here, the same index as in the CallRegister and QCRegister
                ' results.
                Return CType(Me.results(1),String)
            End Get
        End Property
        
        ''' <summary>
        ''' sLicenseOwner extends the two-slot layout with a third string at index 2.
        ''' </summary>
        Public ReadOnly Property sLicenseOwner() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' A two-element array makes only this getter throw IndexOutOfRangeException;
                ' Result and errMessage still work.
                Return CType(Me.results(2),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Result object for a QCRegister3 call and the widest layout here: six slots, where 0 to 3 and
    ''' 5 are strings and slot 4 is a Boolean.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class QCRegister3CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Must hold at least six elements for dataService, at index 5, to be readable.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' The constructor accepts any length, so a short array only shows up as an exception in
        ''' the later getters.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                ' Every one of the six getters runs the same guard, so after a failure none of
                ' them returns data.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
        
        Public ReadOnly Property errMessage() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' Slots 0 to 2 repeat the QCRegister2 layout, so Result, errMessage and
                ' sLicenseOwner keep the same indices in both types.
                Return CType(Me.results(1),String)
            End Get
        End Property
        
        Public ReadOnly Property sLicenseOwner() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' sLicenseOwner is slot 2, as in QCRegister2CompletedEventArgs.
                Return CType(Me.results(2),String)
            End Get
        End Property
        
        ''' <summary>
        ''' fileCode adds a fourth string at index 3.
        ''' </summary>
        Public ReadOnly Property fileCode() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' A Nothing slot comes back as Nothing, while a non-string value is converted to
                ' its text.
                Return CType(Me.results(3),String)
            End Get
        End Property
        
        ''' <summary>
        ''' fileEnable is the only non-string slot in this class.
        ''' </summary>
        Public ReadOnly Property fileEnable() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' CType from Object to Boolean uses the runtime conversion. A boxed Boolean is
                ' unboxed, Nothing becomes False, and a string such as "True" is parsed; any other
                ' string throws InvalidCastException.
                Return CType(Me.results(4),Boolean)
            End Get
        End Property
        
        Public ReadOnly Property dataService() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' dataService follows the Boolean slot, so its index is 5. Inserting a value
                ' earlier in the array would shift this and every later getter.
                Return CType(Me.results(5),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Result object for a QCRegister4 call, returning a single dsReturn object from slot 0 instead
    ''' of separate strings.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class QCRegister4CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Only index 0 is used, so a single-element array is enough.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Keeps the array reference; the dsReturn instance is not copied.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As dsReturn
            Get
                ' The guard runs before the cast, so an exception from a failed call surfaces
                ' before any type check on the slot.
                Me.RaiseExceptionIfNecessary
                ' A plain cast: an object in slot 0 that is not a dsReturn throws
                ' InvalidCastException.
                Return CType(Me.results(0),dsReturn)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Result object for a QCRegisterWeb call with one string slot, which Result reads.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class QCRegisterWebCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Needs at least one element; an empty array throws IndexOutOfRangeException on the first
        ''' read of Result.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Base arguments pass through unchanged and the array is stored for the getter below.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                ' Reading Result on a cancelled call throws InvalidOperationException, so handlers
                ' should check Cancelled first if cancellation is expected.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Result object for a QCRegisterWebDS call, returning slot 0 as a dsReturn like
    ''' QCRegister4CompletedEventArgs.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class QCRegisterWebDSCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Single-slot layout; only index 0 is read.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Stores the array reference and hands error, cancellation and user state to the base
        ''' class.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As dsReturn
            Get
                ' If Error is set, the getter throws TargetInvocationException whose
                ' InnerException is that error.
                Me.RaiseExceptionIfNecessary
                ' A cast, so a slot holding any other type throws InvalidCastException.
                Return CType(Me.results(0),dsReturn)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Result object for a QCRegister call: status string at slot 0, errMessage at slot 1, the same
    ''' layout as CallRegisterCompletedEventArgs.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class QCRegisterCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' At least two elements are needed before errMessage can be read.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' The Friend constructor sets the base state first, then keeps the array.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                ' Same guard as every getter here: an error or cancellation throws before slot 0
                ' is read.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
        
        Public ReadOnly Property errMessage() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' errMessage is read on its own, with no check against what Result holds.
                Return CType(Me.results(1),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Result object for a RegisterStore call, exposing slot 0 as a Boolean.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class RegisterStoreCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Single Boolean slot; an empty array throws on read.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Keeps the array; the base class holds the completion status.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Boolean
            Get
                ' Only a normal completion gets past this line, so a False Result always comes
                ' from the data, never from a failed call.
                Me.RaiseExceptionIfNecessary
                ' When slot 0 is Nothing the conversion gives False, so a False Result cannot by
                ' itself tell an empty slot from a negative answer.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Result object for a RegisterStore2 call with the same one-Boolean layout as
    ''' RegisterStoreCompletedEventArgs.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class RegisterStore2CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' One element at index 0 is read; any further elements are ignored.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Stores the array reference as given.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Boolean
            Get
                ' The guard throws for an error or cancellation before the conversion is tried.
                Me.RaiseExceptionIfNecessary
                ' A string in slot 0 is parsed, so "False" gives False, while an unparseable
                ' string throws InvalidCastException.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Result object for a RegisterStoreUpdate call, another single Boolean slot.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class RegisterStoreUpdateCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds one positional value, read at index 0.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Base arguments are forwarded unchanged before the array is kept.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Boolean
            Get
                ' The status check comes before the conversion, so exceptions from the call take
                ' priority over conversion errors.
                Me.RaiseExceptionIfNecessary
                ' A Nothing slot yields False, as in the other Boolean results.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Result object for a KeyCode call: Result string at slot 0 and sErrMsg at slot 1.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class KeyCodeCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Needs at least two elements for sErrMsg to be readable.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Stores the array; nothing is checked at construction time.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                ' A failed call throws here, so sErrMsg only carries a message from a call that
                ' completed normally.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
        
        Public ReadOnly Property sErrMsg() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' The message sits at slot 1 under the name sErrMsg here, while other results use
                ' errMessage for the same index.
                Return CType(Me.results(1),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Result object for a CalcKeyCode call with the same two-string layout as
    ''' KeyCodeCompletedEventArgs.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class CalcKeyCodeCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' At least two elements are read, at indices 0 and 1.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend, so only code in this assembly constructs it.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                ' Guard first, then a string conversion of slot 0.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
        
        Public ReadOnly Property sErrMsg() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' sErrMsg at slot 1; a Nothing slot comes back as Nothing.
                Return CType(Me.results(1),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Result object for a Calc34KeyCode call, again Result at slot 0 and sErrMsg at slot 1.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class Calc34KeyCodeCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Two-element positional array.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Keeps the reference and sets the base completion state.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                ' Throws for an error or cancellation before the slot is read.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
        
        Public ReadOnly Property sErrMsg() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' Reads slot 1 independently of Result.
                Return CType(Me.results(1),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Result object for a SetVersion2 call, exposing one Boolean at slot 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SetVersion2CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Single Boolean slot.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Stores the array as passed.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Boolean
            Get
                ' A cancelled call throws InvalidOperationException here instead of returning
                ' False.
                Me.RaiseExceptionIfNecessary
                ' Nothing in slot 0 converts to False.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Result object for a SetVersion9 call, also a single Boolean slot.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SetVersion9CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Only index 0 is read.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Base arguments are forwarded, then the array is kept.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Boolean
            Get
                ' The guard separates a failed call from a False answer: failures throw, and only
                ' real data reaches the conversion.
                Me.RaiseExceptionIfNecessary
                ' Boxed Booleans are unboxed; strings are parsed or throw InvalidCastException.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Result object for a LicenseOwner call, whose Result is a Boolean at slot 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class LicenseOwnerCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' One positional value.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Keeps the array reference.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Boolean
            Get
                ' Throws before reading if the call failed or was cancelled.
                Me.RaiseExceptionIfNecessary
                ' A Nothing slot reads as False.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Result object for a FileUpload call: Result string at slot 0, errMessage at slot 1.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class FileUploadCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' At least two elements are needed.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Stores the array and sets the base state.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                ' Guard before the cast, as in every getter here.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
        
        Public ReadOnly Property errMessage() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' errMessage at slot 1; compare FileUploadGet, where the same property is at slot
                ' 2.
                Return CType(Me.results(1),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Result object for a FileUploadGet call: Result string at 0, enabled Boolean at 1, errMessage
    ''' string at 2.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class FileUploadGetCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Needs at least three elements for errMessage to be readable.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Keeps the three-slot array for the getters below.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                ' Every getter repeats this check, so a failed call exposes none of the three
                ' values.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
        
        ''' <summary>
        ''' enabled sits between the two strings, which pushes errMessage to index 2.
        ''' </summary>
        Public ReadOnly Property enabled() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' Nothing converts to False, so a missing flag reads as disabled.
                Return CType(Me.results(1),Boolean)
            End Get
        End Property
        
        ''' <summary>
        ''' Unlike FileUpload and FileUploadCalc, the message here is at index 2, because of the
        ''' Boolean before it.
        ''' </summary>
        Public ReadOnly Property errMessage() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' A two-element array makes only this getter throw IndexOutOfRangeException.
                Return CType(Me.results(2),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Result object for a FileUploadCalc call, with the same two-string layout as
    ''' FileUploadCompletedEventArgs.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class FileUploadCalcCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Two positional strings.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Stores the array reference without validation.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                ' Throws for an error or cancellation first.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
        
        Public ReadOnly Property errMessage() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' errMessage at slot 1.
                Return CType(Me.results(1),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Result object for a FileUploadStore call: a Boolean at slot 0 and errMessage string at slot
    ''' 1.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class FileUploadStoreCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Two elements are needed, of mixed types.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Keeps the array and forwards the base arguments.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Boolean
            Get
                ' Guard first; a failed call throws instead of reading False.
                Me.RaiseExceptionIfNecessary
                ' A Nothing slot gives False, so check errMessage to tell an empty answer from a
                ' negative one.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
        
        Public ReadOnly Property errMessage() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' errMessage is read from slot 1 regardless of the Boolean value.
                Return CType(Me.results(1),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Result object for a FileUploadDelete call, with a single string at slot 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class FileUploadDeleteCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' One-element layout.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Stores the array as given.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                ' A cancelled call throws InvalidOperationException here.
                Me.RaiseExceptionIfNecessary
                ' Runtime string conversion; Nothing stays Nothing.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Result object for a RegisterDS call, returning a System.Data.DataSet from slot 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class RegisterDSCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Single slot holding the DataSet.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Keeps the array reference, so the DataSet instance is the same object the creator
        ''' stored.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As System.Data.DataSet
            Get
                ' Throws before the cast if the call failed or was cancelled.
                Me.RaiseExceptionIfNecessary
                ' DataSet is a reference type: a Nothing slot returns Nothing, and any other type
                ' throws InvalidCastException.
                Return CType(Me.results(0),System.Data.DataSet)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Result object for a FileDS call, also a DataSet in slot 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class FileDSCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Only index 0 is read.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Base state is set first, then the array is kept.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As System.Data.DataSet
            Get
                ' Same guard as the other DataSet results.
                Me.RaiseExceptionIfNecessary
                ' Cast only; a handler should test for Nothing before reading Tables.
                Return CType(Me.results(0),System.Data.DataSet)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Result object for a LicenseDS call, the third DataSet result.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class LicenseDSCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' One positional DataSet.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Stores the array reference.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As System.Data.DataSet
            Get
                ' An error or cancellation throws here.
                Me.RaiseExceptionIfNecessary
                ' A slot holding anything other than a DataSet throws InvalidCastException.
                Return CType(Me.results(0),System.Data.DataSet)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Result object for a Check call, with a single Boolean at slot 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class CheckCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Single Boolean slot.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Keeps the array as passed.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Boolean
            Get
                ' Throws for an error or cancellation, so False only comes from completed data.
                Me.RaiseExceptionIfNecessary
                ' A Nothing slot converts to False.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    
    ''' <summary>
    ''' Each delegate below fixes the handler signature for one operation, with e typed to the
    ''' matching result class so the handler can read its typed properties without a cast.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub DataServiceCompletedEventHandler(ByVal sender As Object, ByVal e As DataServiceCompletedEventArgs)
    
    ''' <summary>
    ''' Names VersionCompletedEventArgs, which is declared further down; types in a namespace can be
    ''' used before their declaration, so this order is allowed.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub VersionCompletedEventHandler(ByVal sender As Object, ByVal e As VersionCompletedEventArgs)
    
    ''' <summary>
    ''' Pairs with the three-string Version2 result object.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub Version2CompletedEventHandler(ByVal sender As Object, ByVal e As Version2CompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub Version7CompletedEventHandler(ByVal sender As Object, ByVal e As Version7CompletedEventArgs)
    
    ''' <summary>
    ''' Pairs with the result object whose Result is a version instance rather than a string.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub Version9CompletedEventHandler(ByVal sender As Object, ByVal e As Version9CompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub CallRegisterCompletedEventHandler(ByVal sender As Object, ByVal e As CallRegisterCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub QCRegister2CompletedEventHandler(ByVal sender As Object, ByVal e As QCRegister2CompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub QCRegister3CompletedEventHandler(ByVal sender As Object, ByVal e As QCRegister3CompletedEventArgs)
    
    ''' <summary>
    ''' QCRegister4 and QCRegisterWebDS handlers both receive a dsReturn, but through different
    ''' argument types, so one handler method cannot serve both unless it takes a common base type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub QCRegister4CompletedEventHandler(ByVal sender As Object, ByVal e As QCRegister4CompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub QCRegisterWebCompletedEventHandler(ByVal sender As Object, ByVal e As QCRegisterWebCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub QCRegisterWebDSCompletedEventHandler(ByVal sender As Object, ByVal e As QCRegisterWebDSCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub QCRegisterCompletedEventHandler(ByVal sender As Object, ByVal e As QCRegisterCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub RegisterStoreCompletedEventHandler(ByVal sender As Object, ByVal e As RegisterStoreCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub RegisterStore2CompletedEventHandler(ByVal sender As Object, ByVal e As RegisterStore2CompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub RegisterStoreUpdateCompletedEventHandler(ByVal sender As Object, ByVal e As RegisterStoreUpdateCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub KeyCodeCompletedEventHandler(ByVal sender As Object, ByVal e As KeyCodeCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub CalcKeyCodeCompletedEventHandler(ByVal sender As Object, ByVal e As CalcKeyCodeCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub Calc34KeyCodeCompletedEventHandler(ByVal sender As Object, ByVal e As Calc34KeyCodeCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub SetVersion2CompletedEventHandler(ByVal sender As Object, ByVal e As SetVersion2CompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub SetVersion9CompletedEventHandler(ByVal sender As Object, ByVal e As SetVersion9CompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub LicenseOwnerCompletedEventHandler(ByVal sender As Object, ByVal e As LicenseOwnerCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub FileUploadCompletedEventHandler(ByVal sender As Object, ByVal e As FileUploadCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub FileUploadGetCompletedEventHandler(ByVal sender As Object, ByVal e As FileUploadGetCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub FileUploadCalcCompletedEventHandler(ByVal sender As Object, ByVal e As FileUploadCalcCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub FileUploadStoreCompletedEventHandler(ByVal sender As Object, ByVal e As FileUploadStoreCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub FileUploadDeleteCompletedEventHandler(ByVal sender As Object, ByVal e As FileUploadDeleteCompletedEventArgs)
    
    ''' <summary>
    ''' This handler and the next two receive DataSet results, each through its own argument type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub RegisterDSCompletedEventHandler(ByVal sender As Object, ByVal e As RegisterDSCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub FileDSCompletedEventHandler(ByVal sender As Object, ByVal e As FileDSCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub LicenseDSCompletedEventHandler(ByVal sender As Object, ByVal e As LicenseDSCompletedEventArgs)
    
    ''' <summary>
    ''' Last handler, paired with the single-Boolean Check result object.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub CheckCompletedEventHandler(ByVal sender As Object, ByVal e As CheckCompletedEventArgs)
    
    ''' <summary>
    ''' Result object for a Version call, with the same three-string layout as Version2 and
    ''' Version7: Result at 0, cmt at 1, QcUrl at 2.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class VersionCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Needs at least three elements for QcUrl to be readable.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend constructor; it stores the array and forwards the base arguments.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                ' The guard throws before any slot is read if the call failed or was cancelled.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
        
        Public ReadOnly Property cmt() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' cmt reads slot 1 and returns Nothing if that slot is empty.
                Return CType(Me.results(1),String)
            End Get
        End Property
        
        Public ReadOnly Property QcUrl() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' QcUrl reads slot 2; a shorter array makes only this getter throw
                ' IndexOutOfRangeException.
                Return CType(Me.results(2),String)
            End Get
        End Property
    End Class
End Namespace
