' Defines the XML-serializable data exchanged with a remote search service through WCF. It covers
' request options for the translation, mobile web, news, video, phonebook and image sources, and
' the top-level SearchResponse with its query echo, spelling results, per-source sub-responses and
' errors. It also holds the message wrappers and the completion arguments used when a search call
' is made. Every class that implements INotifyPropertyChanged keeps its values in private fields
' behind properties whose setters raise PropertyChanged. XmlElement Order values, the *Specified
' flags and a DefaultValue decide which elements are written and read. A reply reaches callers
' through SearchResponse1.parameters or, for asynchronous calls, through
' SearchCompletedEventArgs.Result.
Option Strict On
Option Explicit On


Namespace serviceBing
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.17020"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/LiveSearch/2008/03/Search")>  _
    Partial Public Class SpellResult
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Backing store for Value; it stays Nothing until it is assigned or until a Value element
        ''' is read from the XML.
        ''' </summary>
        Private valueField As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property Value() As String
            Get
                ' No trimming or checking is done on the way out, and a SpellResult read without a
                ' Value element returns Nothing.
                Return Me.valueField
            End Get
            Set
                Me.valueField = value
                ' Raised after the field is written, so a handler that reads Value sees the new
                ' text. It fires on every assignment, even when the text is unchanged. The string
                ' must match the property name exactly, or name-based bindings will not refresh.
                Me.RaisePropertyChanged("Value")
            End Set
        End Property
        
        ''' <summary>
        ''' Subscribers are kept in the implicit PropertyChangedEvent delegate field that
        ''' RaisePropertyChanged reads; with no subscribers that field is Nothing.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Copying the delegate into a local first means the null check and the call use the
            ' same snapshot. A handler removed on another thread between the two steps therefore
            ' cannot turn the call into a NullReferenceException, but a handler added after the
            ' copy misses this notification.
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            ' With no subscribers the method simply returns, which is why every setter can call it
            ' unconditionally.
            If (Not (propertyChanged) Is Nothing) Then
                ' Handlers run synchronously on the setter's thread. An exception thrown by a
                ' handler propagates out of the property setter after the field has already
                ' changed.
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.17020"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/LiveSearch/2008/03/Search")>  _
    Partial Public Class SpellResponse
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Count reported alongside the spelling results; being unsigned, it ranges from 0 to
        ''' 4294967295 and cannot hold a negative value.
        ''' </summary>
        Private totalField As UInteger
        
        ''' <summary>
        ''' Set to True by XmlSerializer when it reads a Total element, and left False when the
        ''' element is absent.
        ''' </summary>
        Private totalFieldSpecified As Boolean
        
        ''' <summary>
        ''' XmlArray places the results inside one wrapper element with one child per SpellResult.
        ''' IsNullable false on the items means Nothing entries are left out rather than written as
        ''' nil elements. A reply without the wrapper leaves this array Nothing, not empty.
        ''' </summary>
        Private resultsField() As SpellResult
        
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
                ' TotalSpecified is the XmlSerializer companion flag for Total and is itself kept
                ' out of the XML by XmlIgnore. When it is False, Total is not written, and a Total
                ' of 0 cannot be told apart from a missing element, so test this flag before
                ' trusting Total.
                Return Me.totalFieldSpecified
            End Get
            Set
                Me.totalFieldSpecified = value
                Me.RaisePropertyChanged("TotalSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=1),  _
         System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
        Public Property Results() As SpellResult()
            Get
                Return Me.resultsField
            End Get
            Set
                ' The array reference is stored as given, so replacing items inside the array
                ' later changes this object without raising PropertyChanged; only assigning a
                ' whole array notifies.
                Me.resultsField = value
                Me.RaisePropertyChanged("Results")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            ' The event and this helper belong to each class separately, so a listener on a
            ' SpellResponse hears nothing when one of its SpellResult items changes its Value.
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.17020"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/LiveSearch/2008/03/Search")>  _
    Partial Public Class Query
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' The three query strings are independent of one another, and any of them stays Nothing
        ''' when its element is missing from the reply.
        ''' </summary>
        Private searchTermsField As String
        
        ''' <summary>
        ''' Order 1 places AlteredQuery between SearchTerms and AlterationOverrideQuery.
        ''' XmlSerializer writes and expects this sequence, and once Order is set on one member,
        ''' every serialized member of the class needs an explicit Order.
        ''' </summary>
        Private alteredQueryField As String
        
        Private alterationOverrideQueryField As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property SearchTerms() As String
            Get
                Return Me.searchTermsField
            End Get
            Set
                Me.searchTermsField = value
                Me.RaisePropertyChanged("SearchTerms")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property AlteredQuery() As String
            Get
                Return Me.alteredQueryField
            End Get
            Set
                Me.alteredQueryField = value
                Me.RaisePropertyChanged("AlteredQuery")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property AlterationOverrideQuery() As String
            Get
                Return Me.alterationOverrideQueryField
            End Get
            Set
                Me.alterationOverrideQueryField = value
                Me.RaisePropertyChanged("AlterationOverrideQuery")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.17020"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/LiveSearch/2008/03/Search")>  _
    Partial Public Class SearchResponse
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Version is the first element of a search reply (Order 0); the twelve members after it
        ''' follow in the fixed sequence Order 1 through 12.
        ''' </summary>
        Private versionField As String
        
        ''' <summary>
        ''' Echo of the query as the reply describes it; Nothing when no Query element came back.
        ''' </summary>
        Private queryField As Query
        
        Private spellField As SpellResponse
        
        ''' <summary>
        ''' Each per-source sub-response stays Nothing unless the reply carried that source's
        ''' element, so a source must be null-checked before its members are read.
        ''' </summary>
        Private webField As WebResponse
        
        Private imageField As ImageResponse
        
        Private relatedSearchField As RelatedSearchResponse
        
        Private phonebookField As PhonebookResponse
        
        Private videoField As VideoResponse
        
        Private instantAnswerField As InstantAnswerResponse
        
        Private newsField As NewsResponse
        
        Private mobileWebField As MobileWebResponse
        
        Private translationField As TranslationResponse
        
        ''' <summary>
        ''' Error is a Visual Basic keyword, so the brackets only escape the type name. Errors is
        ''' written last (Order 12) inside one wrapper element, and it is Nothing rather than empty
        ''' when no such element is present.
        ''' </summary>
        Private errorsField() As [Error]
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property Version() As String
            Get
                Return Me.versionField
            End Get
            Set
                Me.versionField = value
                Me.RaisePropertyChanged("Version")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property Query() As Query
            Get
                Return Me.queryField
            End Get
            Set
                Me.queryField = value
                ' Assigning a new Query replaces the whole object and raises Query here. Changes
                ' made later through that Query object's own setters raise only the Query's event,
                ' not this one.
                Me.RaisePropertyChanged("Query")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property Spell() As SpellResponse
            Get
                Return Me.spellField
            End Get
            Set
                Me.spellField = value
                ' Spell follows Query at Order 2; once read, its Total and Results obey the
                ' Specified and array rules of SpellResponse.
                Me.RaisePropertyChanged("Spell")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property Web() As WebResponse
            Get
                Return Me.webField
            End Get
            Set
                Me.webField = value
                Me.RaisePropertyChanged("Web")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property Image() As ImageResponse
            Get
                Return Me.imageField
            End Get
            Set
                Me.imageField = value
                Me.RaisePropertyChanged("Image")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
        Public Property RelatedSearch() As RelatedSearchResponse
            Get
                Return Me.relatedSearchField
            End Get
            Set
                Me.relatedSearchField = value
                Me.RaisePropertyChanged("RelatedSearch")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
        Public Property Phonebook() As PhonebookResponse
            Get
                Return Me.phonebookField
            End Get
            Set
                Me.phonebookField = value
                Me.RaisePropertyChanged("Phonebook")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=7)>  _
        Public Property Video() As VideoResponse
            Get
                Return Me.videoField
            End Get
            Set
                Me.videoField = value
                Me.RaisePropertyChanged("Video")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=8)>  _
        Public Property InstantAnswer() As InstantAnswerResponse
            Get
                Return Me.instantAnswerField
            End Get
            Set
                Me.instantAnswerField = value
                Me.RaisePropertyChanged("InstantAnswer")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=9)>  _
        Public Property News() As NewsResponse
            Get
                Return Me.newsField
            End Get
            Set
                Me.newsField = value
                Me.RaisePropertyChanged("News")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=10)>  _
        Public Property MobileWeb() As MobileWebResponse
            Get
                Return Me.mobileWebField
            End Get
            Set
                Me.mobileWebField = value
                Me.RaisePropertyChanged("MobileWeb")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=11)>  _
        Public Property Translation() As TranslationResponse
            Get
                Return Me.translationField
            End Get
            Set
                Me.translationField = value
                Me.RaisePropertyChanged("Translation")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=12),  _
         System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
        Public Property Errors() As [Error]()
            Get
                Return Me.errorsField
            End Get
            Set
                Me.errorsField = value
                ' Errors and the source properties are stored independently, and nothing in this
                ' class ties them together, so a reply can carry both errors and results; inspect
                ' Errors even when some sources are filled.
                Me.RaisePropertyChanged("Errors")
            End Set
        End Property
        
        ''' <summary>
        ''' Only changes to SearchResponse's own thirteen properties are announced here, each under
        ''' its own property name.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.17020"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/LiveSearch/2008/03/Search")>  _
    Partial Public Class TranslationRequest
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Both language codes are plain string elements in Order 0 and 1. A Nothing value leaves
        ''' its element out, and as reference types they need no Specified flag.
        ''' </summary>
        Private sourceLanguageField As String
        
        Private targetLanguageField As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property SourceLanguage() As String
            Get
                Return Me.sourceLanguageField
            End Get
            Set
                Me.sourceLanguageField = value
                Me.RaisePropertyChanged("SourceLanguage")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property TargetLanguage() As String
            Get
                Return Me.targetLanguageField
            End Get
            Set
                Me.targetLanguageField = value
                Me.RaisePropertyChanged("TargetLanguage")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.17020"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/LiveSearch/2008/03/Search")>  _
    Partial Public Class MobileWebRequest
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Offset and Count pair with OffsetSpecified and CountSpecified, and a value is written
        ''' only when its flag is True. For example, Offset = 20 with OffsetSpecified left False
        ''' sends no Offset element at all, while also setting OffsetSpecified = True writes an
        ''' Offset element holding 20.
        ''' </summary>
        Private offsetField As UInteger
        
        Private offsetFieldSpecified As Boolean
        
        ''' <summary>
        ''' Count is unsigned. Under Option Strict an Integer has to be converted explicitly, and
        ''' CUInt of a negative number throws OverflowException instead of wrapping around.
        ''' </summary>
        Private countField As UInteger
        
        Private countFieldSpecified As Boolean
        
        ''' <summary>
        ''' Options is written as one wrapper element with a child per MobileWebSearchOption value.
        ''' It carries no XmlArrayItem attribute, so the child element names come from the item
        ''' type's XML name.
        ''' </summary>
        Private optionsField() As MobileWebSearchOption
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property Offset() As UInteger
            Get
                Return Me.offsetField
            End Get
            Set
                ' Assigning Offset does not touch OffsetSpecified; both assignments are needed to
                ' send a value, and each raises its own PropertyChanged.
                Me.offsetField = value
                Me.RaisePropertyChanged("Offset")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property OffsetSpecified() As Boolean
            Get
                ' On reading, XmlSerializer sets this flag to True when an Offset element is
                ' present, so after deserializing it reflects what the XML actually held.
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
                Me.countFieldSpecified = value
                Me.RaisePropertyChanged("CountSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=2)>  _
        Public Property Options() As MobileWebSearchOption()
            Get
                ' A Nothing array writes no Options element, while an empty array writes an empty
                ' Options wrapper.
                Return Me.optionsField
            End Get
            Set
                Me.optionsField = value
                Me.RaisePropertyChanged("Options")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.17020"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/LiveSearch/2008/03/Search")>  _
    Partial Public Class NewsRequest
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private offsetField As UInteger
        
        Private offsetFieldSpecified As Boolean
        
        ''' <summary>
        ''' Starting the field at 10 means a new request, and one read from XML without a Count
        ''' element, both hold 10. This initial value must match the DefaultValue attribute on
        ''' Count.
        ''' </summary>
        Private countField As UInteger = 10
        
        Private locationOverrideField As String
        
        Private categoryField As String
        
        Private sortByField As NewsSortOption
        
        ''' <summary>
        ''' SortBy is a value type, so this flag decides whether it is sent. Left False, the field
        ''' still holds its type's default value, but no SortBy element is written.
        ''' </summary>
        Private sortByFieldSpecified As Boolean
        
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
        <System.ComponentModel.DefaultValueAttribute(GetType(UInteger), "10"),  _
         System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property Count() As UInteger
            Get
                ' NewsRequest has no CountSpecified. With DefaultValue 10, XmlSerializer omits
                ' Count whenever it equals 10: Count = 10 sends nothing, Count = 25 sends 25, and
                ' Count = 0 sends 0 because 0 differs from the default.
                Return Me.countField
            End Get
            Set
                Me.countField = value
                Me.RaisePropertyChanged("Count")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property LocationOverride() As String
            Get
                ' LocationOverride is written at Order 2 only when it is not Nothing; no format
                ' checking happens here.
                Return Me.locationOverrideField
            End Get
            Set
                Me.locationOverrideField = value
                Me.RaisePropertyChanged("LocationOverride")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property Category() As String
            Get
                Return Me.categoryField
            End Get
            Set
                Me.categoryField = value
                Me.RaisePropertyChanged("Category")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property SortBy() As NewsSortOption
            Get
                Return Me.sortByField
            End Get
            Set
                Me.sortByField = value
                Me.RaisePropertyChanged("SortBy")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property SortBySpecified() As Boolean
            Get
                ' When reading a request back, check SortBySpecified rather than SortBy itself,
                ' because an unset SortBy still holds a valid-looking default.
                Return Me.sortByFieldSpecified
            End Get
            Set
                Me.sortByFieldSpecified = value
                Me.RaisePropertyChanged("SortBySpecified")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.17020"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/LiveSearch/2008/03/Search")>  _
    Partial Public Class VideoRequest
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' The paging, count and sort members follow the same Specified convention as the news and
        ''' mobile web requests; Filters, as a reference-type array, is written whenever it is not
        ''' Nothing.
        ''' </summary>
        Private offsetField As UInteger
        
        Private offsetFieldSpecified As Boolean
        
        Private countField As UInteger
        
        Private countFieldSpecified As Boolean
        
        ''' <summary>
        ''' Filters holds free-form strings sent as repeated items inside a Filters wrapper element.
        ''' Nothing entries are skipped because the items are not nullable, and the strings pass
        ''' through unchanged.
        ''' </summary>
        Private filtersField() As String
        
        Private sortByField As VideoSortOption
        
        Private sortByFieldSpecified As Boolean
        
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
                Me.countFieldSpecified = value
                Me.RaisePropertyChanged("CountSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=2),  _
         System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
        Public Property Filters() As String()
            Get
                Return Me.filtersField
            End Get
            Set
                ' The caller's array reference is kept as is, so edit a copy and reassign it
                ' whenever listeners must be told of the change.
                Me.filtersField = value
                Me.RaisePropertyChanged("Filters")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property SortBy() As VideoSortOption
            Get
                Return Me.sortByField
            End Get
            Set
                Me.sortByField = value
                Me.RaisePropertyChanged("SortBy")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property SortBySpecified() As Boolean
            Get
                Return Me.sortByFieldSpecified
            End Get
            Set
                Me.sortByFieldSpecified = value
                Me.RaisePropertyChanged("SortBySpecified")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.17020"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/LiveSearch/2008/03/Search")>  _
    Partial Public Class PhonebookRequest
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Nine fields map to six XML elements, Offset, Count, FileType, SortBy, LocId and
        ''' Category, at Order 0 to 5. The three Boolean flags are kept out of the XML by XmlIgnore.
        ''' </summary>
        Private offsetField As UInteger
        
        Private offsetFieldSpecified As Boolean
        
        Private countField As UInteger
        
        Private countFieldSpecified As Boolean
        
        Private fileTypeField As String
        
        Private sortByField As PhonebookSortOption
        
        Private sortByFieldSpecified As Boolean
        
        ''' <summary>
        ''' LocId and Category are optional strings written after SortBy at Order 4 and 5, and each
        ''' is left out when it is Nothing.
        ''' </summary>
        Private locIdField As String
        
        Private categoryField As String
        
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
                ' As in the other requests, the unsigned Count is written only when CountSpecified
                ' is also True.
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
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property SortBy() As PhonebookSortOption
            Get
                Return Me.sortByField
            End Get
            Set
                Me.sortByField = value
                Me.RaisePropertyChanged("SortBy")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property SortBySpecified() As Boolean
            Get
                Return Me.sortByFieldSpecified
            End Get
            Set
                Me.sortByFieldSpecified = value
                Me.RaisePropertyChanged("SortBySpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property LocId() As String
            Get
                Return Me.locIdField
            End Get
            Set
                Me.locIdField = value
                Me.RaisePropertyChanged("LocId")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
        Public Property Category() As String
            Get
                Return Me.categoryField
            End Get
            Set
                Me.categoryField = value
                Me.RaisePropertyChanged("Category")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.17020"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/LiveSearch/2008/03/Search")>  _
    Partial Public Class ImageRequest
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Same offset and count pairing as the other requests, with Filters written at Order 2 as
        ''' a wrapper of non-nullable string items.
        ''' </summary>
        Private offsetField As UInteger
        
        Private offsetFieldSpecified As Boolean
        
        Private countField As UInteger
        
        Private countFieldSpecified As Boolean
        
        Private filtersField() As String
        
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
                Me.countFieldSpecified = value
                Me.RaisePropertyChanged("CountSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=2),  _
         System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
        Public Property Filters() As String()
            Get
                Return Me.filtersField
            End Get
            Set
                Me.filtersField = value
                Me.RaisePropertyChanged("Filters")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="SearchRequest", WrapperNamespace:="http://schemas.microsoft.com/LiveSearch/2008/03/Search", IsWrapped:=true)>  _
    Partial Public Class SearchRequest1
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://schemas.microsoft.com/LiveSearch/2008/03/Search", Order:=0)>  _
        Public parameters As SearchRequest
        
        '''<remarks/>
        Public Sub New()
            ' SearchRequest1 is a WCF message contract. With IsWrapped true, its single body
            ' member is placed inside a SearchRequest wrapper element in the shared search
            ' namespace. This constructor leaves parameters Nothing until it is assigned.
            MyBase.New
        End Sub
        
        '''<remarks/>
        Public Sub New(ByVal parameters As SearchRequest)
            MyBase.New
            ' The argument becomes the only body member (Order 0) serialized inside the wrapper.
            Me.parameters = parameters
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="SearchResponse", WrapperNamespace:="http://schemas.microsoft.com/LiveSearch/2008/03/Search", IsWrapped:=true)>  _
    Partial Public Class SearchResponse1
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://schemas.microsoft.com/LiveSearch/2008/03/Search", Order:=0)>  _
        Public parameters As SearchResponse
        
        '''<remarks/>
        Public Sub New()
            ' SearchResponse1 mirrors SearchRequest1 for the reply: parameters holds the
            ' SearchResponse found inside the SearchResponse wrapper element.
            MyBase.New
        End Sub
        
        '''<remarks/>
        Public Sub New(ByVal parameters As SearchResponse)
            MyBase.New
            Me.parameters = parameters
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Partial Public Class SearchCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Raw values from the asynchronous call; Result expects element 0 to hold the
        ''' SearchResponse.
        ''' </summary>
        Private results() As Object
        
        Public Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' The base class keeps the error, the cancel flag and the user state that
            ' RaiseExceptionIfNecessary checks later.
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As SearchResponse
            Get
                ' Throws before any result is touched: a TargetInvocationException wrapping the
                ' call's error when one was recorded, or an InvalidOperationException when the
                ' operation was cancelled. Result therefore never hands back data from a failed or
                ' cancelled call.
                Me.RaiseExceptionIfNecessary
                ' CType only converts the stored Object. A Nothing element yields Nothing, and an
                ' element of another type throws InvalidCastException. A Nothing results array
                ' throws NullReferenceException, and an empty one throws IndexOutOfRangeException.
                Return CType(Me.results(0),SearchResponse)
            End Get
        End Property
    End Class
    
End Namespace
