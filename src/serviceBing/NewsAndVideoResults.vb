' Defines the data classes that XmlSerializer maps to and from the news, video and instant-answer
' parts of a search service's XML reply. Each class keeps its values in private fields behind
' properties whose setters store the value and then raise PropertyChanged, so a bound view
' refreshes whenever a property is assigned. The response classes are the roots of the tree.
' NewsResponse holds NewsRelatedSearch and NewsResult arrays, each NewsResult holds NewsCollection
' items with NewsArticle arrays, VideoResponse holds VideoResult items that each carry a
' Thumbnail, and InstantAnswerResponse holds InstantAnswerResult items. Unsigned number members
' are paired with a Specified flag that decides whether their element takes part in the XML, and
' the Order values fix the element sequence within each type.
Option Strict On
Option Explicit On


Namespace serviceBing
    
    ''' <summary>
    ''' XmlType puts this type's child elements in the service's XML namespace, so elements under
    ''' another namespace are not matched and their properties stay unset. DebuggerStepThrough makes
    ''' the debugger step over these accessors. DesignerCategory("code") opens the class as code
    ''' rather than in a component designer.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.17020"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/LiveSearch/2008/03/Search")>  _
    Public Class NewsCollection
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private nameField As String
        
        ''' <summary>
        ''' Stays Nothing until assigned or read. A Nothing array writes no NewsArticles element at
        ''' all, while an empty array writes an empty wrapper element. On read, a missing wrapper
        ''' leaves this field Nothing.
        ''' </summary>
        Private newsArticlesField() As NewsArticle
        
        ''' <summary>
        ''' Once any serialized member of a type has an Order, XmlSerializer requires one on all of
        ''' them. The values fix the element sequence, so here Name is expected before NewsArticles.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property Name() As String
            Get
                Return Me.nameField
            End Get
            Set
                ' The value is stored before the event is raised, so a handler that reads Name
                ' back sees the new value. The event fires on every assignment, even when the
                ' value is unchanged.
                Me.nameField = value
                Me.RaisePropertyChanged("Name")
            End Set
        End Property
        
        ''' <summary>
        ''' The array is written as a NewsArticles wrapper holding one element per item, named after
        ''' the item type by default. Because IsNullable is False, null entries are skipped instead
        ''' of being written as nil elements.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false),  _
         System.Xml.Serialization.XmlArrayAttribute(Order:=1)>  _
        Public Property NewsArticles() As NewsArticle()
            Get
                ' Returns the stored array itself, so a caller who changes an entry changes this
                ' object's data without any PropertyChanged being raised.
                Return Me.newsArticlesField
            End Get
            Set
                ' Only replacing the whole array raises NewsArticles; assigning one element inside
                ' the existing array does not.
                Me.newsArticlesField = value
                Me.RaisePropertyChanged("NewsArticles")
            End Set
        End Property
        
        ''' <summary>
        ''' Declaring the event gives Visual Basic a hidden PropertyChangedEvent delegate field,
        ''' which RaisePropertyChanged reads directly instead of using RaiseEvent.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' The property name arrives as a plain string and must match the property exactly for data
        ''' binding to react. If a property is renamed and this string is not, bound views stay
        ''' stale.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Copying the delegate into a local first means a handler removed by another thread
            ' between the check and the call cannot turn the call into a null dereference.
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            ' With no subscribers the delegate field is Nothing and the call is skipped, so
            ' setters behave the same whether or not anything is bound.
            If (Not (propertyChanged) Is Nothing) Then
                ' Handlers run in subscription order on the calling thread. If a handler throws,
                ' the exception leaves the setter after the field has already changed, and later
                ' handlers do not run.
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    ''' <summary>
    ''' Represents one news hit whose elements are read in the sequence Title, Url, Source, Snippet,
    ''' Date, BreakingNews, NewsCollections (Order 0 through 6). BreakingNewsSpecified carries no
    ''' order because it is never written as XML.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.17020"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/LiveSearch/2008/03/Search")>  _
    Public Class NewsResult
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private titleField As String
        
        Private urlField As String
        
        Private sourceField As String
        
        Private snippetField As String
        
        ''' <summary>
        ''' Kept as the raw text of the element, so no date parsing or culture conversion happens
        ''' here, and text that is not a valid date is still accepted.
        ''' </summary>
        Private dateField As String
        
        ''' <summary>
        ''' Holds 0 to 4294967295. Element text that is negative, too large or not a number makes
        ''' deserialization throw rather than clamp.
        ''' </summary>
        Private breakingNewsField As UInteger
        
        ''' <summary>
        ''' XmlSerializer pairs this flag with BreakingNews through the Specified suffix on the
        ''' property name. On read it becomes True only when a BreakingNews element was present, and
        ''' on write the element is emitted only while the flag is True.
        ''' </summary>
        Private breakingNewsFieldSpecified As Boolean
        
        Private newsCollectionsField() As NewsCollection
        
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
        
        ''' <summary>
        ''' Brackets escape the Date keyword so the property can be named Date. The element name and
        ''' the notification string stay plain Date.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property [Date]() As String
            Get
                Return Me.dateField
            End Get
            Set
                Me.dateField = value
                Me.RaisePropertyChanged("Date")
            End Set
        End Property
        
        ''' <summary>
        ''' Assigning BreakingNews does not set BreakingNewsSpecified, so code that builds a result
        ''' by hand must set both. For example, with BreakingNews = 1 and the flag False, no
        ''' BreakingNews element is written, and a reader sees it as absent.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
        Public Property BreakingNews() As UInteger
            Get
                Return Me.breakingNewsField
            End Get
            Set
                Me.breakingNewsField = value
                Me.RaisePropertyChanged("BreakingNews")
            End Set
        End Property
        
        ''' <summary>
        ''' XmlIgnore keeps the flag itself out of the XML, while the serializer still consults it
        ''' through the naming pattern.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property BreakingNewsSpecified() As Boolean
            Get
                Return Me.breakingNewsFieldSpecified
            End Get
            Set
                ' The flag raises its own notification, separate from BreakingNews, so a view
                ' bound only to BreakingNews is not told when the value's presence changes.
                Me.breakingNewsFieldSpecified = value
                Me.RaisePropertyChanged("BreakingNewsSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Each NewsCollection item holds its own NewsArticles array, giving the nesting
        ''' NewsResponse, NewsResult, NewsCollection, NewsArticle. Null entries in this array are
        ''' skipped on write.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=6),  _
         System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
        Public Property NewsCollections() As NewsCollection()
            Get
                Return Me.newsCollectionsField
            End Get
            Set
                Me.newsCollectionsField = value
                Me.RaisePropertyChanged("NewsCollections")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Each class here keeps its own event and its own copy of this helper. A handler attached
        ''' to a NewsResult therefore hears nothing when a NewsCollection inside its array changes.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    ''' <summary>
    ''' A title and link pair for one related query, read in that order. Both are strings, so a
    ''' missing element leaves the property Nothing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.17020"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/LiveSearch/2008/03/Search"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class NewsRelatedSearch
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private titleField As String
        
        Private urlField As String
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property Title() As String
            Get
                Return Me.titleField
            End Get
            Set
                ' The setter applies no check, so any string, including Nothing, is stored and
                ' announced.
                Me.titleField = value
                Me.RaisePropertyChanged("Title")
            End Set
        End Property
        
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
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Same snapshot-then-invoke pattern as the other classes, so subscribers must attach to
        ''' each NewsRelatedSearch instance separately.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    ''' <summary>
    ''' Root of the news reply. The element sequence is Total, Offset, RelatedSearches, then
    ''' Results, fixed by Order 0 through 3.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.17020"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/LiveSearch/2008/03/Search"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class NewsResponse
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' When the reply has no Total element, this stays 0 and TotalSpecified stays False. That
        ''' pairing is the only way to tell a missing total from a reported 0.
        ''' </summary>
        Private totalField As UInteger
        
        Private totalFieldSpecified As Boolean
        
        ''' <summary>
        ''' Offset is independent of Total. Nothing here checks that Offset is below Total or that
        ''' Results holds any particular number of items.
        ''' </summary>
        Private offsetField As UInteger
        
        Private offsetFieldSpecified As Boolean
        
        ''' <summary>
        ''' Stays Nothing when the reply carries no RelatedSearches wrapper. Iterating it without a
        ''' check would throw a NullReferenceException.
        ''' </summary>
        Private relatedSearchesField() As NewsRelatedSearch
        
        Private resultsField() As NewsResult
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property Total() As UInteger
            Get
                Return Me.totalField
            End Get
            Set
                ' Setting Total in code leaves TotalSpecified unchanged. For example, Total = 50
                ' with the flag still False writes no Total element.
                Me.totalField = value
                Me.RaisePropertyChanged("Total")
            End Set
        End Property
        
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
        
        ''' <summary>
        ''' Wrapper and item elements follow the same rules as the other arrays: a Nothing array
        ''' writes no wrapper, and null entries are skipped.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=2),  _
         System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
        Public Property RelatedSearches() As NewsRelatedSearch()
            Get
                Return Me.relatedSearchesField
            End Get
            Set
                Me.relatedSearchesField = value
                Me.RaisePropertyChanged("RelatedSearches")
            End Set
        End Property
        
        ''' <summary>
        ''' Results is last in the sequence. Adding a new serialized member means picking an Order
        ''' that keeps the sequence the XML actually uses.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=3),  _
         System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
        Public Property Results() As NewsResult()
            Get
                Return Me.resultsField
            End Get
            Set
                Me.resultsField = value
                Me.RaisePropertyChanged("Results")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Notifications raised here cover only NewsResponse's own properties, not changes made
        ''' inside the NewsResult or NewsRelatedSearch objects it holds.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    ''' <summary>
    ''' One instant-answer item with six string elements in Order 0 to 5. With no value-type members
    ''' it needs no Specified flags, because Nothing already marks an absent element.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.17020"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/LiveSearch/2008/03/Search")>  _
    Public Class InstantAnswerResult
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private contentTypeField As String
        
        Private titleField As String
        
        Private clickThroughUrlField As String
        
        Private urlField As String
        
        Private attributionField As String
        
        ''' <summary>
        ''' Held as one string and not parsed into any structure in this class.
        ''' </summary>
        Private instantAnswerSpecificDataField As String
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property ContentType() As String
            Get
                Return Me.contentTypeField
            End Get
            Set
                Me.contentTypeField = value
                Me.RaisePropertyChanged("ContentType")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property Title() As String
            Get
                Return Me.titleField
            End Get
            Set
                Me.titleField = value
                Me.RaisePropertyChanged("Title")
            End Set
        End Property
        
        ''' <summary>
        ''' ClickThroughUrl and Url are stored separately and without validation. Either may be
        ''' Nothing while the other is set.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property ClickThroughUrl() As String
            Get
                Return Me.clickThroughUrlField
            End Get
            Set
                Me.clickThroughUrlField = value
                Me.RaisePropertyChanged("ClickThroughUrl")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property Url() As String
            Get
                Return Me.urlField
            End Get
            Set
                Me.urlField = value
                Me.RaisePropertyChanged("Url")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property Attribution() As String
            Get
                Return Me.attributionField
            End Get
            Set
                Me.attributionField = value
                Me.RaisePropertyChanged("Attribution")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
        Public Property InstantAnswerSpecificData() As String
            Get
                Return Me.instantAnswerSpecificDataField
            End Get
            Set
                Me.instantAnswerSpecificDataField = value
                Me.RaisePropertyChanged("InstantAnswerSpecificData")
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
    
    ''' <summary>
    ''' Wrapper whose only member is the Results array. A reply without a Results element leaves
    ''' Results Nothing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.17020"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/LiveSearch/2008/03/Search"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class InstantAnswerResponse
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private resultsField() As InstantAnswerResult
        
        <System.Xml.Serialization.XmlArrayAttribute(Order:=0),  _
         System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
        Public Property Results() As InstantAnswerResult()
            Get
                Return Me.resultsField
            End Get
            Set
                ' Replacing the array raises Results. Edits made through an existing reference to
                ' the array raise nothing.
                Me.resultsField = value
                Me.RaisePropertyChanged("Results")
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
    
    ''' <summary>
    ''' One video hit read in the sequence Title, PlayUrl, SourceTitle, RunTime,
    ''' ClickThroughPageUrl, StaticThumbnail. RunTimeSpecified records whether RunTime was present.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.17020"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/LiveSearch/2008/03/Search"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class VideoResult
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private titleField As String
        
        Private playUrlField As String
        
        Private sourceTitleField As String
        
        ''' <summary>
        ''' Stored exactly as the number read. No unit conversion or range check beyond the unsigned
        ''' 32-bit limit takes place.
        ''' </summary>
        Private runTimeField As UInteger
        
        ''' <summary>
        ''' False after a read that had no RunTime element, with RunTime left at 0. The element is
        ''' written back only while this is True.
        ''' </summary>
        Private runTimeFieldSpecified As Boolean
        
        Private clickThroughPageUrlField As String
        
        ''' <summary>
        ''' A Nothing thumbnail writes no StaticThumbnail element, so this reference member needs no
        ''' Specified flag.
        ''' </summary>
        Private staticThumbnailField As Thumbnail
        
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
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property PlayUrl() As String
            Get
                Return Me.playUrlField
            End Get
            Set
                Me.playUrlField = value
                Me.RaisePropertyChanged("PlayUrl")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property SourceTitle() As String
            Get
                Return Me.sourceTitleField
            End Get
            Set
                Me.sourceTitleField = value
                Me.RaisePropertyChanged("SourceTitle")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property RunTime() As UInteger
            Get
                Return Me.runTimeField
            End Get
            Set
                Me.runTimeField = value
                Me.RaisePropertyChanged("RunTime")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property RunTimeSpecified() As Boolean
            Get
                Return Me.runTimeFieldSpecified
            End Get
            Set
                Me.runTimeFieldSpecified = value
                Me.RaisePropertyChanged("RunTimeSpecified")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property ClickThroughPageUrl() As String
            Get
                Return Me.clickThroughPageUrlField
            End Get
            Set
                Me.clickThroughPageUrlField = value
                Me.RaisePropertyChanged("ClickThroughPageUrl")
            End Set
        End Property
        
        ''' <summary>
        ''' Replacing the thumbnail raises StaticThumbnail here. Changes to the Thumbnail's own
        ''' properties raise only on that Thumbnail, so a view watching the VideoResult alone does
        ''' not see them.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
        Public Property StaticThumbnail() As Thumbnail
            Get
                Return Me.staticThumbnailField
            End Get
            Set
                Me.staticThumbnailField = value
                Me.RaisePropertyChanged("StaticThumbnail")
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
    
    ''' <summary>
    ''' Describes one image through Url, ContentType and four unsigned numbers. Each number has its
    ''' own Specified flag, so any mix of Width, Height, FileSize and RunTime can be present or
    ''' absent.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.17020"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/LiveSearch/2008/03/Search"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class Thumbnail
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private urlField As String
        
        Private contentTypeField As String
        
        Private widthField As UInteger
        
        Private widthFieldSpecified As Boolean
        
        Private heightField As UInteger
        
        Private heightFieldSpecified As Boolean
        
        ''' <summary>
        ''' Example: a thumbnail element with Width 160 and Height 120 but no FileSize reads back
        ''' with WidthSpecified and HeightSpecified True, FileSizeSpecified False, and FileSize 0.
        ''' </summary>
        Private fileSizeField As UInteger
        
        Private fileSizeFieldSpecified As Boolean
        
        ''' <summary>
        ''' Separate from VideoResult's own RunTime pair; the two are neither synchronized nor
        ''' compared.
        ''' </summary>
        Private runTimeField As UInteger
        
        Private runTimeFieldSpecified As Boolean
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property Url() As String
            Get
                Return Me.urlField
            End Get
            Set
                Me.urlField = value
                Me.RaisePropertyChanged("Url")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property ContentType() As String
            Get
                Return Me.contentTypeField
            End Get
            Set
                Me.contentTypeField = value
                Me.RaisePropertyChanged("ContentType")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property Width() As UInteger
            Get
                Return Me.widthField
            End Get
            Set
                ' Width and WidthSpecified change independently. Setting Width to 0 with the flag
                ' True still writes a Width element holding 0.
                Me.widthField = value
                Me.RaisePropertyChanged("Width")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property WidthSpecified() As Boolean
            Get
                Return Me.widthFieldSpecified
            End Get
            Set
                Me.widthFieldSpecified = value
                Me.RaisePropertyChanged("WidthSpecified")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property Height() As UInteger
            Get
                Return Me.heightField
            End Get
            Set
                Me.heightField = value
                Me.RaisePropertyChanged("Height")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property HeightSpecified() As Boolean
            Get
                Return Me.heightFieldSpecified
            End Get
            Set
                Me.heightFieldSpecified = value
                Me.RaisePropertyChanged("HeightSpecified")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property FileSize() As UInteger
            Get
                Return Me.fileSizeField
            End Get
            Set
                ' Assigning FileSize leaves FileSizeSpecified as it was, so a hand-built thumbnail
                ' with only FileSize set writes no FileSize element.
                Me.fileSizeField = value
                Me.RaisePropertyChanged("FileSize")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property FileSizeSpecified() As Boolean
            Get
                Return Me.fileSizeFieldSpecified
            End Get
            Set
                Me.fileSizeFieldSpecified = value
                Me.RaisePropertyChanged("FileSizeSpecified")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
        Public Property RunTime() As UInteger
            Get
                Return Me.runTimeField
            End Get
            Set
                Me.runTimeField = value
                Me.RaisePropertyChanged("RunTime")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property RunTimeSpecified() As Boolean
            Get
                Return Me.runTimeFieldSpecified
            End Get
            Set
                Me.runTimeFieldSpecified = value
                Me.RaisePropertyChanged("RunTimeSpecified")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Each Thumbnail raises its own notifications, and nothing forwards them to the
        ''' VideoResult that holds it.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    ''' <summary>
    ''' Root of the video reply with the same Total, Offset and Results shape as NewsResponse but
    ''' without related searches. Results sits at Order 2 here rather than 3.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.17020"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/LiveSearch/2008/03/Search"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class VideoResponse
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private totalField As UInteger
        
        ''' <summary>
        ''' Follows the same presence rule as NewsResponse's total: False with Total at 0 means the
        ''' reply had no Total element.
        ''' </summary>
        Private totalFieldSpecified As Boolean
        
        Private offsetField As UInteger
        
        ''' <summary>
        ''' Set True by the serializer only when an Offset element was read. Code that assigns
        ''' Offset must set it too before writing.
        ''' </summary>
        Private offsetFieldSpecified As Boolean
        
        Private resultsField() As VideoResult
        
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
        
        ''' <summary>
        ''' The attributes are listed in a different order than on the other arrays, but attribute
        ''' order has no effect. The array still maps to a Results wrapper with null entries
        ''' skipped.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false),  _
         System.Xml.Serialization.XmlArrayAttribute(Order:=2)>  _
        Public Property Results() As VideoResult()
            Get
                Return Me.resultsField
            End Get
            Set
                Me.resultsField = value
                Me.RaisePropertyChanged("Results")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Raises only for VideoResponse's own members. Subscribers interested in individual
        ''' VideoResult items attach to each item.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
End Namespace
