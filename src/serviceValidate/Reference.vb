' Holds a WCF client for one operation that sends a PIN string and gets a string reply, offered in
' blocking, Begin/End and event-based forms. The string goes straight to the channel without a
' wrapper message. TestPinAsync packs the PIN into an object array, and ClientBase.InvokeAsync
' runs it through OnBeginTestPin and OnEndTestPin. OnTestPinCompleted then raises TestPinCompleted
' with a TestPinCompletedEventArgs, whose Result reads the reply back out of the first array
' element.
Option Strict On
Option Explicit On


Namespace serviceValidate
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute(ConfigurationName:="serviceValidate.ValidatePin", [Namespace]:="http://licensing.example/services/TestPin.svc")>  _
    Public Interface ValidatePin
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="http://licensing.example/services/TestPin.svc/ValidatePin/TestPin", ReplyAction:="http://licensing.example/services/TestPin.svc/ValidatePin/TestPinResponse")>  _
        Function TestPin(ByVal strPin As String) As String
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(AsyncPattern:=true, Action:="http://licensing.example/services/TestPin.svc/ValidatePin/TestPin", ReplyAction:="http://licensing.example/services/TestPin.svc/ValidatePin/TestPinResponse")>  _
        Function BeginTestPin(ByVal strPin As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        
        ''' <summary>
        ''' Has no operation attribute of its own; it is paired with BeginTestPin and must receive
        ''' the IAsyncResult that BeginTestPin returned.
        ''' </summary>
        Function EndTestPin(ByVal result As System.IAsyncResult) As String
    End Interface
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Public Class TestPinCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the array built by OnEndTestPin, whose only element is the reply string; it may be
        ''' Nothing when the call failed.
        ''' </summary>
        Private results() As Object
        
        Public Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Throws before the array is read if the call failed or was cancelled. A failure
                ' surfaces as a TargetInvocationException wrapping Error, and a cancellation as an
                ' InvalidOperationException.
                Me.RaiseExceptionIfNecessary
                ' A reply of Nothing from the service comes back as Nothing here.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Public Class ValidatePinClient
        Inherits System.ServiceModel.ClientBase(Of Mp3Downloader.serviceValidate.ValidatePin)
        Implements Mp3Downloader.serviceValidate.ValidatePin
        
        ''' <summary>
        ''' Stays Nothing until the first TestPinAsync call, then holds OnBeginTestPin for reuse.
        ''' </summary>
        Private onBeginTestPinDelegate As System.ServiceModel.ClientBase(Of Mp3Downloader.serviceValidate.ValidatePin).BeginOperationDelegate
        
        Private onEndTestPinDelegate As System.ServiceModel.ClientBase(Of Mp3Downloader.serviceValidate.ValidatePin).EndOperationDelegate
        
        Private onTestPinCompletedDelegate As System.Threading.SendOrPostCallback
        
        '''<remarks/>
        Public Sub New()
            ' Reads the endpoint for contract serviceValidate.ValidatePin from the application
            ' configuration.
            MyBase.New
        End Sub
        
        '''<remarks/>
        Public Sub New(ByVal endpointConfigurationName As String)
            MyBase.New(endpointConfigurationName)
        End Sub
        
        '''<remarks/>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            ' Uses the named configuration endpoint but overrides its address with the given
            ' string.
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        '''<remarks/>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        '''<remarks/>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            ' Sets up binding and address in code with no configuration entry.
            MyBase.New(binding, remoteAddress)
        End Sub
        
        '''<remarks/>
        Public Function TestPin(ByVal strPin As String) As String Implements Mp3Downloader.serviceValidate.ValidatePin.TestPin
            ' Blocks until the service replies and rethrows any fault or communication error.
            Return MyBase.Channel.TestPin(strPin)
        End Function
        
        '''<remarks/>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function BeginTestPin(ByVal strPin As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult Implements Mp3Downloader.serviceValidate.ValidatePin.BeginTestPin
            ' Returns at once; pass the IAsyncResult it yields to EndTestPin to get the reply.
            Return MyBase.Channel.BeginTestPin(strPin, callback, asyncState)
        End Function
        
        '''<remarks/>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function EndTestPin(ByVal result As System.IAsyncResult) As String Implements Mp3Downloader.serviceValidate.ValidatePin.EndTestPin
            Return MyBase.Channel.EndTestPin(result)
        End Function
        
        Private Function OnBeginTestPin(ByVal inValues() As Object, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Index 0 always holds the PIN, because TestPinAsync builds a one-element array.
            Dim strPin As String = CType(inValues(0),String)
            Return Me.BeginTestPin(strPin, callback, asyncState)
        End Function
        
        Private Function OnEndTestPin(ByVal result As System.IAsyncResult) As Object()
            Dim retVal As String = Me.EndTestPin(result)
            ' This array becomes e.Results in OnTestPinCompleted and then the results field of the
            ' event arguments.
            Return New Object() {retVal}
        End Function
        
        ''' <summary>
        ''' Posted by ClientBase on the synchronization context captured in TestPinAsync, so
        ''' handlers may touch UI state when the call started on a UI thread.
        ''' </summary>
        Private Sub OnTestPinCompleted(ByVal state As Object)
            ' Skips building the event arguments when no handler is attached to TestPinCompleted.
            If (Not (Me.TestPinCompletedEvent) Is Nothing) Then
                Dim e As System.ServiceModel.ClientBase(Of Mp3Downloader.serviceValidate.ValidatePin).InvokeAsyncCompletedEventArgs = CType(state,System.ServiceModel.ClientBase(Of Mp3Downloader.serviceValidate.ValidatePin).InvokeAsyncCompletedEventArgs)
                RaiseEvent TestPinCompleted(Me, New TestPinCompletedEventArgs(e.Results, e.Error, e.Cancelled, e.UserState))
            End If
        End Sub
        
        '''<remarks/>
        Public Event TestPinCompleted As System.EventHandler(Of TestPinCompletedEventArgs)
        
        '''<remarks/>
        Public Overloads Sub TestPinAsync(ByVal strPin As String)
            ' Passes Nothing as user state.
            Me.TestPinAsync(strPin, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub TestPinAsync(ByVal strPin As String, ByVal userState As Object)
            ' The three delegates are created on first use and then kept for every later call on
            ' this client.
            If (Me.onBeginTestPinDelegate Is Nothing) Then
                Me.onBeginTestPinDelegate = AddressOf Me.OnBeginTestPin
            End If
            If (Me.onEndTestPinDelegate Is Nothing) Then
                Me.onEndTestPinDelegate = AddressOf Me.OnEndTestPin
            End If
            If (Me.onTestPinCompletedDelegate Is Nothing) Then
                Me.onTestPinCompletedDelegate = AddressOf Me.OnTestPinCompleted
            End If
            ' InvokeAsync returns immediately; the reply or error arrives only through
            ' TestPinCompleted.
            MyBase.InvokeAsync(Me.onBeginTestPinDelegate, New Object() {strPin}, Me.onEndTestPinDelegate, Me.onTestPinCompletedDelegate, userState)
        End Sub
    End Class
End Namespace
