' Defines the search option and source-type enumerations, and a WCF client for one Search
' operation in both blocking and asynchronous forms. The contract interface sends and receives the
' wrapper messages SearchRequest1 and SearchResponse1, whose parameters field carries the
' SearchRequest or SearchResponse body. The public Search, BeginSearch and EndSearch methods wrap
' and unwrap that field, so callers deal only with the bodies. SearchAsync passes through
' ClientBase.InvokeAsync using three delegates created on first use. OnBeginSearch starts the
' call, OnEndSearch packs the reply into a one-element array, and OnSearchCompleted turns the
' outcome into a SearchCompleted event.
Option Strict On
Option Explicit On

Namespace serviceBing
    
    ''' <summary>
    ''' No member of this or any other enum here carries an XmlEnum attribute, so XmlSerializer
    ''' writes each member by its name. Renaming a member therefore changes the value sent to the
    ''' service.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.17020"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/LiveSearch/2008/03/Search")>  _
    Public Enum AdultOption
        
        '''<remarks/>
        Off
        
        '''<remarks/>
        Moderate
        
        '''<remarks/>
        Strict
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.17020"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/LiveSearch/2008/03/Search")>  _
    Public Enum MobileWebSearchOption
        
        '''<remarks/>
        DisableHostCollapsing
        
        '''<remarks/>
        DisableQueryAlterations
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.17020"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/LiveSearch/2008/03/Search")>  _
    Public Enum NewsSortOption
        
        '''<remarks/>
        Relevance
        
        '''<remarks/>
        [Date]
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.17020"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/LiveSearch/2008/03/Search")>  _
    Public Enum PhonebookSortOption
        
        '''<remarks/>
        [Default]
        
        '''<remarks/>
        Relevance
        
        '''<remarks/>
        Distance
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.17020"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/LiveSearch/2008/03/Search")>  _
    Public Enum SearchOption
        
        '''<remarks/>
        DisableLocationDetection
        
        '''<remarks/>
        EnableHighlighting
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.17020"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/LiveSearch/2008/03/Search")>  _
    Public Enum SourceType
        
        '''<remarks/>
        Spell
        
        '''<remarks/>
        Web
        
        '''<remarks/>
        Image
        
        '''<remarks/>
        RelatedSearch
        
        '''<remarks/>
        Phonebook
        
        '''<remarks/>
        Showtimes
        
        '''<remarks/>
        Weather
        
        '''<remarks/>
        Video
        
        '''<remarks/>
        Ad
        
        '''<remarks/>
        XRank
        
        '''<remarks/>
        InstantAnswer
        
        '''<remarks/>
        News
        
        '''<remarks/>
        QueryLocation
        
        '''<remarks/>
        MobileWeb
        
        '''<remarks/>
        Translation
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.17020"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/LiveSearch/2008/03/Search")>  _
    Public Enum VideoSortOption
        
        '''<remarks/>
        Relevance
        
        '''<remarks/>
        [Date]
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.17020"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/LiveSearch/2008/03/Search")>  _
    Public Enum WebSearchOption
        
        '''<remarks/>
        DisableHostCollapsing
        
        '''<remarks/>
        DisableQueryAlterations
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute(ConfigurationName:="serviceBing.BingPortType", [Namespace]:="http://schemas.microsoft.com/LiveSearch/2008/03/Search")>  _
    Public Interface BingPortType
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="http://schemas.microsoft.com/LiveSearch/2008/03/Search/Search", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function Search(ByVal request As Mp3Downloader.serviceBing.SearchRequest1) As Mp3Downloader.serviceBing.SearchResponse1
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(AsyncPattern:=true, Action:="http://schemas.microsoft.com/LiveSearch/2008/03/Search/Search", ReplyAction:="*")>  _
        Function BeginSearch(ByVal request As SearchRequest1, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        
        ''' <summary>
        ''' Has no operation attribute of its own; WCF pairs it with BeginSearch under the
        ''' asynchronous pattern, so it must receive the IAsyncResult that BeginSearch returned.
        ''' </summary>
        Function EndSearch(ByVal result As System.IAsyncResult) As SearchResponse1
    End Interface
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Public Class BingPortTypeClient
        Inherits System.ServiceModel.ClientBase(Of Mp3Downloader.serviceBing.BingPortType)
        Implements Mp3Downloader.serviceBing.BingPortType
        
        ''' <summary>
        ''' Stays Nothing until the first SearchAsync call, which sets it to OnBeginSearch; later
        ''' calls reuse the same delegate.
        ''' </summary>
        Private onBeginSearchDelegate As System.ServiceModel.ClientBase(Of Mp3Downloader.serviceBing.BingPortType).BeginOperationDelegate
        
        ''' <summary>
        ''' Set to OnEndSearch on first SearchAsync, after which it is reused.
        ''' </summary>
        Private onEndSearchDelegate As System.ServiceModel.ClientBase(Of Mp3Downloader.serviceBing.BingPortType).EndOperationDelegate
        
        ''' <summary>
        ''' Set to OnSearchCompleted on first SearchAsync; ClientBase posts it when the call
        ''' finishes.
        ''' </summary>
        Private onSearchCompletedDelegate As System.Threading.SendOrPostCallback
        
        '''<remarks/>
        Public Sub New()
            ' ClientBase looks up the endpoint for the contract name serviceBing.BingPortType in
            ' the application configuration.
            MyBase.New
        End Sub
        
        '''<remarks/>
        Public Sub New(ByVal endpointConfigurationName As String)
            ' Picks the configuration endpoint by its name instead of by contract.
            MyBase.New(endpointConfigurationName)
        End Sub
        
        '''<remarks/>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            ' Keeps the binding from the named configuration endpoint but sends to the given
            ' address.
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        '''<remarks/>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        '''<remarks/>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            ' Builds the client entirely in code, with no configuration file needed.
            MyBase.New(binding, remoteAddress)
        End Sub
        
        '''<remarks/>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function serviceBing_BingPortType_Search(ByVal request As Mp3Downloader.serviceBing.SearchRequest1) As Mp3Downloader.serviceBing.SearchResponse1 Implements Mp3Downloader.serviceBing.BingPortType.Search
            ' Hands the wrapper message unchanged to the channel proxy that ClientBase created.
            Return MyBase.Channel.Search(request)
        End Function
        
        '''<remarks/>
        Public Function Search(ByVal parameters As SearchRequest) As SearchResponse
            ' The contract operation only accepts the wrapper, so the body is placed into a new
            ' SearchRequest1.
            Dim inValue As SearchRequest1 = New SearchRequest1()
            inValue.parameters = parameters
            ' The cast makes the call resolve to the interface method taking SearchRequest1
            ' instead of this overload taking SearchRequest.
            Dim retVal As SearchResponse1 = CType(Me,BingPortType).Search(inValue)
            ' Returns only the body, so a reply whose parameters field is Nothing reaches the
            ' caller as Nothing.
            Return retVal.parameters
        End Function
        
        '''<remarks/>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function serviceBing_BingPortType_BeginSearch(ByVal request As Mp3Downloader.serviceBing.SearchRequest1, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult Implements Mp3Downloader.serviceBing.BingPortType.BeginSearch
            ' Starts the call on the channel and returns at once; the callback fires when the
            ' reply or a failure arrives.
            Return MyBase.Channel.BeginSearch(request, callback, asyncState)
        End Function
        
        '''<remarks/>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function BeginSearch(ByVal parameters As SearchRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Dim inValue As SearchRequest1 = New SearchRequest1()
            inValue.parameters = parameters
            ' Routes through the interface for the same reason as in Search, keeping the wrapping
            ' in one place.
            Return CType(Me,BingPortType).BeginSearch(inValue, callback, asyncState)
        End Function
        
        '''<remarks/>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function serviceBing_BingPortType_EndSearch(ByVal result As System.IAsyncResult) As Mp3Downloader.serviceBing.SearchResponse1 Implements Mp3Downloader.serviceBing.BingPortType.EndSearch
            ' Blocks until the call begun with this IAsyncResult finishes, and rethrows any fault
            ' or communication error from it.
            Return MyBase.Channel.EndSearch(result)
        End Function
        
        '''<remarks/>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function EndSearch(ByVal result As System.IAsyncResult) As SearchResponse
            ' Must receive the IAsyncResult from BeginSearch; the wrapper is then unwrapped just
            ' as in Search.
            Dim retVal As SearchResponse1 = CType(Me,BingPortType).EndSearch(result)
            Return retVal.parameters
        End Function
        
        ''' <summary>
        ''' inValues is the array SearchAsync built, so index 0 always holds the request; the cast
        ''' fails if another type is put there.
        ''' </summary>
        Private Function OnBeginSearch(ByVal inValues() As Object, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Dim request As SearchRequest = CType(inValues(0),SearchRequest)
            Return Me.BeginSearch(request, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' ClientBase calls this once the call ends and hands the returned array to
        ''' OnSearchCompleted as e.Results.
        ''' </summary>
        Private Function OnEndSearch(ByVal result As System.IAsyncResult) As Object()
            Dim retVal As SearchResponse = Me.EndSearch(result)
            Return New Object() {retVal}
        End Function
        
        ''' <summary>
        ''' ClientBase posts this through the AsyncOperation created in InvokeAsync, so it runs on
        ''' the synchronization context that was current when SearchAsync was called, such as a UI
        ''' thread.
        ''' </summary>
        Private Sub OnSearchCompleted(ByVal state As Object)
            ' SearchCompletedEvent is the hidden field behind the SearchCompleted event; when no
            ' handler is attached, the event arguments are not built at all.
            If (Not (Me.SearchCompletedEvent) Is Nothing) Then
                Dim e As System.ServiceModel.ClientBase(Of Mp3Downloader.serviceBing.BingPortType).InvokeAsyncCompletedEventArgs = CType(state,System.ServiceModel.ClientBase(Of Mp3Downloader.serviceBing.BingPortType).InvokeAsyncCompletedEventArgs)
                ' The error, cancellation flag and caller's userState pass through unchanged, so
                ' handlers must check Error before using the results.
                RaiseEvent SearchCompleted(Me, New SearchCompletedEventArgs(e.Results, e.Error, e.Cancelled, e.UserState))
            End If
        End Sub
        
        '''<remarks/>
        Public Event SearchCompleted As System.EventHandler(Of SearchCompletedEventArgs)
        
        '''<remarks/>
        Public Overloads Sub SearchAsync(ByVal parameters As SearchRequest)
            ' Calls the full overload with no user state, so handlers get Nothing as UserState.
            Me.SearchAsync(parameters, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SearchAsync(ByVal parameters As SearchRequest, ByVal userState As Object)
            ' Each delegate is created once per client and reused, so repeated asynchronous calls
            ' do not allocate new ones.
            If (Me.onBeginSearchDelegate Is Nothing) Then
                Me.onBeginSearchDelegate = AddressOf Me.OnBeginSearch
            End If
            If (Me.onEndSearchDelegate Is Nothing) Then
                Me.onEndSearchDelegate = AddressOf Me.OnEndSearch
            End If
            If (Me.onSearchCompletedDelegate Is Nothing) Then
                Me.onSearchCompletedDelegate = AddressOf Me.OnSearchCompleted
            End If
            ' The request is packed as the only element of the array that OnBeginSearch unpacks.
            ' InvokeAsync returns at once, and the result comes back only through the
            ' SearchCompleted event.
            MyBase.InvokeAsync(Me.onBeginSearchDelegate, New Object() {parameters}, Me.onEndSearchDelegate, Me.onSearchCompletedDelegate, userState)
        End Sub
    End Class
End Namespace
