' Defines the XML-serializable message types for a search service. A SearchRequest carries query
' settings and per-source sub-requests such as WebRequest, and the response and result shapes are
' TranslationResponse, MobileWebResponse, NewsArticle and Error. Each property's Order attribute
' fixes the element sequence that XmlSerializer writes and expects. Value-type fields paired with
' an XxxSpecified flag are written only when that flag is True, and the serializer sets the flag
' when it reads the element. Every class implements INotifyPropertyChanged through the same
' RaisePropertyChanged helper, and every setter stores the value and then notifies even when the
' value has not changed.
Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Xml.Serialization

Namespace serviceBing
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.17020"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/LiveSearch/2008/03/Search")>  _
    Partial Public Class SearchRequest
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Protocol version string; the constructor presets it to "2.2" to match the DefaultValue
        ''' attribute on Version.
        ''' </summary>
        Private versionField As String
        
        ''' <summary>
        ''' Reference-type fields start as Nothing, and XmlSerializer writes no element for a
        ''' Nothing string, so an unset Market or UILanguage is simply absent from the request.
        ''' </summary>
        Private marketField As String
        
        Private uILanguageField As String
        
        Private queryField As String
        
        Private appIdField As String
        
        ''' <summary>
        ''' Written only when adultFieldSpecified is True; without that flag, an enum field left at
        ''' its default cannot be told apart from one deliberately set.
        ''' </summary>
        Private adultField As AdultOption
        
        ''' <summary>
        ''' Backing for AdultSpecified; XmlSerializer recognizes the Specified suffix and uses the
        ''' flag to decide whether Adult is emitted.
        ''' </summary>
        Private adultFieldSpecified As Boolean
        
        ''' <summary>
        ''' Latitude, longitude and radius each have their own Specified flag. For example, Latitude
        ''' = 47.6 with LatitudeSpecified left False sends no Latitude element, so a caller must set
        ''' each flag it needs.
        ''' </summary>
        Private latitudeField As Double
        
        Private latitudeFieldSpecified As Boolean
        
        Private longitudeField As Double
        
        Private longitudeFieldSpecified As Boolean
        
        Private radiusField As Double
        
        Private radiusFieldSpecified As Boolean
        
        ''' <summary>
        ''' Array fields default to Nothing, which the serializer writes as no wrapper element at
        ''' all, not as an empty list.
        ''' </summary>
        Private optionsField() As SearchOption
        
        Private sourcesField() As SourceType
        
        ''' <summary>
        ''' The per-source sub-request objects stay Nothing, and are left out of the XML, until a
        ''' caller assigns them.
        ''' </summary>
        Private webField As WebRequest
        
        Private imageField As ImageRequest
        
        Private phonebookField As PhonebookRequest
        
        Private videoField As VideoRequest
        
        Private newsField As NewsRequest
        
        Private mobileWebField As MobileWebRequest
        
        Private translationField As TranslationRequest
        
        ''' <summary>
        ''' Sets Version before any caller touches it, so a fresh request already holds the value
        ''' named by the DefaultValue attribute.
        ''' </summary>
        Public Sub New()
            MyBase.New
            Me.versionField = "2.2"
        End Sub
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0),  _
         System.ComponentModel.DefaultValueAttribute("2.2")>  _
        Public Property Version() As String
            Get
                Return Me.versionField
            End Get
            Set
                ' Because of DefaultValue("2.2"), the serializer leaves out the Version element
                ' while the value equals "2.2" and writes it for anything else, for example "2.1".
                Me.versionField = value
                ' Notification follows the store, so handlers that read Version see the new value;
                ' there is no equality test, so reassigning "2.2" still raises the event.
                Me.RaisePropertyChanged("Version")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property Market() As String
            Get
                Return Me.marketField
            End Get
            Set
                Me.marketField = value
                Me.RaisePropertyChanged("Market")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property UILanguage() As String
            Get
                Return Me.uILanguageField
            End Get
            Set
                Me.uILanguageField = value
                Me.RaisePropertyChanged("UILanguage")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property Query() As String
            Get
                Return Me.queryField
            End Get
            Set
                ' Query is sent exactly as assigned; no trimming, escaping or empty check happens
                ' here.
                Me.queryField = value
                Me.RaisePropertyChanged("Query")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property AppId() As String
            Get
                Return Me.appIdField
            End Get
            Set
                Me.appIdField = value
                Me.RaisePropertyChanged("AppId")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
        Public Property Adult() As AdultOption
            Get
                Return Me.adultField
            End Get
            Set
                ' Assigning Adult does not touch AdultSpecified; both must be set for the value to
                ' reach the XML.
                Me.adultField = value
                Me.RaisePropertyChanged("Adult")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property AdultSpecified() As Boolean
            Get
                Return Me.adultFieldSpecified
            End Get
            Set
                ' Setting this to False suppresses the Adult element even after Adult has been
                ' assigned.
                Me.adultFieldSpecified = value
                Me.RaisePropertyChanged("AdultSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
        Public Property Latitude() As Double
            Get
                Return Me.latitudeField
            End Get
            Set
                Me.latitudeField = value
                Me.RaisePropertyChanged("Latitude")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property LatitudeSpecified() As Boolean
            Get
                Return Me.latitudeFieldSpecified
            End Get
            Set
                Me.latitudeFieldSpecified = value
                Me.RaisePropertyChanged("LatitudeSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=7)>  _
        Public Property Longitude() As Double
            Get
                Return Me.longitudeField
            End Get
            Set
                Me.longitudeField = value
                Me.RaisePropertyChanged("Longitude")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property LongitudeSpecified() As Boolean
            Get
                Return Me.longitudeFieldSpecified
            End Get
            Set
                Me.longitudeFieldSpecified = value
                Me.RaisePropertyChanged("LongitudeSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=8)>  _
        Public Property Radius() As Double
            Get
                Return Me.radiusField
            End Get
            Set
                Me.radiusField = value
                Me.RaisePropertyChanged("Radius")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property RadiusSpecified() As Boolean
            Get
                Return Me.radiusFieldSpecified
            End Get
            Set
                Me.radiusFieldSpecified = value
                Me.RaisePropertyChanged("RadiusSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=9)>  _
        Public Property Options() As SearchOption()
            Get
                Return Me.optionsField
            End Get
            Set
                ' The array reference is stored as given, so later changes to its elements raise
                ' no notification and are still serialized from the same array.
                Me.optionsField = value
                Me.RaisePropertyChanged("Options")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=10)>  _
        Public Property Sources() As SourceType()
            Get
                Return Me.sourcesField
            End Get
            Set
                ' Serialized as one wrapper element holding one child per entry, in array order.
                Me.sourcesField = value
                Me.RaisePropertyChanged("Sources")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=11)>  _
        Public Property Web() As WebRequest
            Get
                Return Me.webField
            End Get
            Set
                ' Replacing the sub-request raises Web here, but edits to properties inside that
                ' WebRequest notify only that object's own subscribers.
                Me.webField = value
                Me.RaisePropertyChanged("Web")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=12)>  _
        Public Property Image() As ImageRequest
            Get
                Return Me.imageField
            End Get
            Set
                Me.imageField = value
                Me.RaisePropertyChanged("Image")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=13)>  _
        Public Property Phonebook() As PhonebookRequest
            Get
                Return Me.phonebookField
            End Get
            Set
                Me.phonebookField = value
                Me.RaisePropertyChanged("Phonebook")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=14)>  _
        Public Property Video() As VideoRequest
            Get
                Return Me.videoField
            End Get
            Set
                Me.videoField = value
                Me.RaisePropertyChanged("Video")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=15)>  _
        Public Property News() As NewsRequest
            Get
                Return Me.newsField
            End Get
            Set
                Me.newsField = value
                Me.RaisePropertyChanged("News")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=16)>  _
        Public Property MobileWeb() As MobileWebRequest
            Get
                Return Me.mobileWebField
            End Get
            Set
                Me.mobileWebField = value
                Me.RaisePropertyChanged("MobileWeb")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=17)>  _
        Public Property Translation() As TranslationRequest
            Get
                Return Me.translationField
            End Get
            Set
                Me.translationField = value
                Me.RaisePropertyChanged("Translation")
            End Set
        End Property
        
        ''' <summary>
        ''' Declaring the event gives Visual Basic a hidden PropertyChangedEvent backing field,
        ''' which RaisePropertyChanged reads directly.
        ''' </summary>
        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' The handler list is copied to a local before the Nothing test, so a subscriber
            ' removed on another thread between the test and the call cannot lead to invoking
            ' Nothing.
            Dim propertyChangedHandler As PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChangedHandler) Is Nothing) Then
                ' Handlers run synchronously on the setter's thread, and an exception thrown by
                ' one escapes from the property setter after the field has already changed.
                propertyChangedHandler(Me, New PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.17020"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/LiveSearch/2008/03/Search")>  _
    Partial Public Class WebRequest
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Offset and Count are unsigned, so negative values cannot be represented. Each is written
        ''' only when its Specified flag is True, so setting Count = 10 alone sends nothing until
        ''' CountSpecified is also set.
        ''' </summary>
        Private offsetField As UInteger
        
        Private offsetFieldSpecified As Boolean
        
        Private countField As UInteger
        
        Private countFieldSpecified As Boolean
        
        Private fileTypeField As String
        
        Private optionsField() As WebSearchOption
        
        ''' <summary>
        ''' Because the item attribute sets IsNullable to false, Nothing entries in this array
        ''' produce no item element.
        ''' </summary>
        Private searchTagsField() As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property Offset() As UInteger
            Get
                Return Me.offsetField
            End Get
            Set
                Me.offsetField = value
                Me.RaisePropertyChanged("Offset")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property OffsetSpecified() As Boolean
            Get
                Return Me.offsetFieldSpecified
            End Get
            Set
                Me.offsetFieldSpecified = value
                Me.RaisePropertyChanged("OffsetSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property Count() As UInteger
            Get
                Return Me.countField
            End Get
            Set
                Me.countField = value
                Me.RaisePropertyChanged("Count")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property CountSpecified() As Boolean
            Get
                Return Me.countFieldSpecified
            End Get
            Set
                ' Reading a response sets this to True when a Count element was present, which is
                ' the only way to tell a real zero from an absent value.
                Me.countFieldSpecified = value
                Me.RaisePropertyChanged("CountSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property FileType() As String
            Get
                Return Me.fileTypeField
            End Get
            Set
                Me.fileTypeField = value
                Me.RaisePropertyChanged("FileType")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=3)>  _
        Public Property Options() As WebSearchOption()
            Get
                Return Me.optionsField
            End Get
            Set
                ' Placed after FileType by Order 3; changing any Order value changes the element
                ' sequence the service receives.
                Me.optionsField = value
                Me.RaisePropertyChanged("Options")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=4), _
         System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
        Public Property SearchTags() As String()
            Get
                Return Me.searchTagsField
            End Get
            Set
                Me.searchTagsField = value
                Me.RaisePropertyChanged("SearchTags")
            End Set
        End Property
        
        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Same snapshot-then-invoke pattern as the other classes, so subscribers behave the same
        ''' on every type here.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChangedHandler As PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChangedHandler) Is Nothing) Then
                propertyChangedHandler(Me, New PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.17020"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/LiveSearch/2008/03/Search")>  _
    Partial Public Class [Error]
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' The class name is bracketed because Error is a reserved word in Visual Basic. The code
        ''' is paired with codeFieldSpecified, since 0 is also the unset default.
        ''' </summary>
        Private codeField As UInteger
        
        Private codeFieldSpecified As Boolean
        
        Private messageField As String
        
        ''' <summary>
        ''' Parameter and Value stay Nothing when the matching element is absent from the response.
        ''' </summary>
        Private parameterField As String
        
        Private valueField As String
        
        Private helpUrlField As String
        
        ''' <summary>
        ''' Holds the source type as text, unlike the typed values used in SearchRequest.Sources.
        ''' </summary>
        Private sourceTypeField As String
        
        ''' <summary>
        ''' Tracked like codeField: SourceTypeErrorCodeSpecified tells a reported zero from a
        ''' missing element.
        ''' </summary>
        Private sourceTypeErrorCodeField As UInteger
        
        Private sourceTypeErrorCodeFieldSpecified As Boolean
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property Code() As UInteger
            Get
                Return Me.codeField
            End Get
            Set
                Me.codeField = value
                Me.RaisePropertyChanged("Code")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property CodeSpecified() As Boolean
            Get
                ' Returns False on an Error that was built in code rather than read, until a
                ' caller sets it.
                Return Me.codeFieldSpecified
            End Get
            Set
                Me.codeFieldSpecified = value
                Me.RaisePropertyChanged("CodeSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property Message() As String
            Get
                Return Me.messageField
            End Get
            Set
                Me.messageField = value
                Me.RaisePropertyChanged("Message")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property Parameter() As String
            Get
                Return Me.parameterField
            End Get
            Set
                Me.parameterField = value
                Me.RaisePropertyChanged("Parameter")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property Value() As String
            Get
                Return Me.valueField
            End Get
            Set
                Me.valueField = value
                Me.RaisePropertyChanged("Value")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property HelpUrl() As String
            Get
                Return Me.helpUrlField
            End Get
            Set
                Me.helpUrlField = value
                Me.RaisePropertyChanged("HelpUrl")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
        Public Property SourceType() As String
            Get
                Return Me.sourceTypeField
            End Get
            Set
                Me.sourceTypeField = value
                Me.RaisePropertyChanged("SourceType")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
        Public Property SourceTypeErrorCode() As UInteger
            Get
                Return Me.sourceTypeErrorCodeField
            End Get
            Set
                Me.sourceTypeErrorCodeField = value
                Me.RaisePropertyChanged("SourceTypeErrorCode")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property SourceTypeErrorCodeSpecified() As Boolean
            Get
                Return Me.sourceTypeErrorCodeFieldSpecified
            End Get
            Set
                Me.sourceTypeErrorCodeFieldSpecified = value
                Me.RaisePropertyChanged("SourceTypeErrorCodeSpecified")
            End Set
        End Property
        
        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChangedHandler As PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChangedHandler) Is Nothing) Then
                ' Raised after every assignment, including ones the serializer makes while
                ' reading, so subscribers attached before deserialization see each element arrive.
                propertyChangedHandler(Me, New PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.17020"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/LiveSearch/2008/03/Search")>  _
    Partial Public Class TranslationResult
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Nothing when the response carried no TranslatedTerm element.
        ''' </summary>
        Private translatedTermField As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property TranslatedTerm() As String
            Get
                Return Me.translatedTermField
            End Get
            Set
                Me.translatedTermField = value
                Me.RaisePropertyChanged("TranslatedTerm")
            End Set
        End Property
        
        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChangedHandler As PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChangedHandler) Is Nothing) Then
                propertyChangedHandler(Me, New PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.17020"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/LiveSearch/2008/03/Search")>  _
    Partial Public Class TranslationResponse
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Items arrive in document order. An absent Results element leaves the array Nothing
        ''' rather than empty, so callers must check for Nothing before indexing.
        ''' </summary>
        Private resultsField() As TranslationResult
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=0), _
         System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
        Public Property Results() As TranslationResult()
            Get
                Return Me.resultsField
            End Get
            Set
                ' Replacing the array notifies once for Results; no per-item notification exists,
                ' because the field is a plain array and not an observable collection.
                Me.resultsField = value
                Me.RaisePropertyChanged("Results")
            End Set
        End Property
        
        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChangedHandler As PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChangedHandler) Is Nothing) Then
                propertyChangedHandler(Me, New PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.17020"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/LiveSearch/2008/03/Search")>  _
    Partial Public Class MobileWebResult
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private titleField As String
        
        Private descriptionField As String
        
        Private urlField As String
        
        Private displayUrlField As String
        
        ''' <summary>
        ''' The date and time are kept as the raw string from the XML, so no parsing or time-zone
        ''' conversion happens here.
        ''' </summary>
        Private dateTimeField As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property Title() As String
            Get
                Return Me.titleField
            End Get
            Set
                Me.titleField = value
                Me.RaisePropertyChanged("Title")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property Description() As String
            Get
                Return Me.descriptionField
            End Get
            Set
                Me.descriptionField = value
                Me.RaisePropertyChanged("Description")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property Url() As String
            Get
                Return Me.urlField
            End Get
            Set
                ' Url and DisplayUrl are separate fields, so each must be assigned on its own.
                Me.urlField = value
                Me.RaisePropertyChanged("Url")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property DisplayUrl() As String
            Get
                Return Me.displayUrlField
            End Get
            Set
                Me.displayUrlField = value
                Me.RaisePropertyChanged("DisplayUrl")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property DateTime() As String
            Get
                Return Me.dateTimeField
            End Get
            Set
                Me.dateTimeField = value
                Me.RaisePropertyChanged("DateTime")
            End Set
        End Property
        
        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChangedHandler As PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChangedHandler) Is Nothing) Then
                propertyChangedHandler(Me, New PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.17020"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/LiveSearch/2008/03/Search")>  _
    Partial Public Class MobileWebResponse
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' When reading, TotalSpecified False means the response had no Total, so a Total of 0 is
        ''' then not a real count.
        ''' </summary>
        Private totalField As UInteger
        
        Private totalFieldSpecified As Boolean
        
        Private offsetField As UInteger
        
        Private offsetFieldSpecified As Boolean
        
        ''' <summary>
        ''' Entries that are Nothing are not written, because the item attribute sets IsNullable to
        ''' false.
        ''' </summary>
        Private resultsField() As MobileWebResult
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property Total() As UInteger
            Get
                Return Me.totalField
            End Get
            Set
                Me.totalField = value
                Me.RaisePropertyChanged("Total")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property TotalSpecified() As Boolean
            Get
                Return Me.totalFieldSpecified
            End Get
            Set
                Me.totalFieldSpecified = value
                Me.RaisePropertyChanged("TotalSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property Offset() As UInteger
            Get
                Return Me.offsetField
            End Get
            Set
                Me.offsetField = value
                Me.RaisePropertyChanged("Offset")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property OffsetSpecified() As Boolean
            Get
                Return Me.offsetFieldSpecified
            End Get
            Set
                Me.offsetFieldSpecified = value
                Me.RaisePropertyChanged("OffsetSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=2), _
         System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
        Public Property Results() As MobileWebResult()
            Get
                Return Me.resultsField
            End Get
            Set
                ' The array is kept by reference, with no copy, so later edits to it are not
                ' announced.
                Me.resultsField = value
                Me.RaisePropertyChanged("Results")
            End Set
        End Property
        
        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChangedHandler As PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChangedHandler) Is Nothing) Then
                propertyChangedHandler(Me, New PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.17020"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/LiveSearch/2008/03/Search")>  _
    Partial Public Class NewsArticle
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private titleField As String
        
        Private urlField As String
        
        Private sourceField As String
        
        Private snippetField As String
        
        ''' <summary>
        ''' Kept as text with no date parsing, as in MobileWebResult.
        ''' </summary>
        Private dateField As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property Title() As String
            Get
                Return Me.titleField
            End Get
            Set
                Me.titleField = value
                Me.RaisePropertyChanged("Title")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property Url() As String
            Get
                Return Me.urlField
            End Get
            Set
                Me.urlField = value
                Me.RaisePropertyChanged("Url")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property Source() As String
            Get
                Return Me.sourceField
            End Get
            Set
                Me.sourceField = value
                Me.RaisePropertyChanged("Source")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property Snippet() As String
            Get
                Return Me.snippetField
            End Get
            Set
                Me.snippetField = value
                Me.RaisePropertyChanged("Snippet")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property [Date]() As String
            Get
                Return Me.dateField
            End Get
            Set
                ' The property is written [Date] because Date is a Visual Basic type keyword,
                ' while the notification below uses the plain name "Date" that bindings see.
                Me.dateField = value
                Me.RaisePropertyChanged("Date")
            End Set
        End Property
        
        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Snapshot of the handlers taken before the test, as in every class in this namespace,
            ' so a concurrent unsubscribe cannot cause a call on Nothing.
            Dim propertyChangedHandler As PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChangedHandler) Is Nothing) Then
                propertyChangedHandler(Me, New PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
End Namespace
