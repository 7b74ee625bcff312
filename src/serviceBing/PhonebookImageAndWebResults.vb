' Maps an XML response document onto plain objects for XmlSerializer, with one pair of classes per
' result kind: PhonebookResponse, RelatedSearchResponse, ImageResponse and WebResponse each hold a
' Results array of their item class, and WebResult also nests arrays of WebSearchTag and DeepLink.
' Every class keeps its data in private backing fields. Each field is reached through a property
' whose setter stores the value first and then calls that class's own RaisePropertyChanged, so a
' bound view sees each change, including the assignments XmlSerializer makes while reading.
' Optional numeric elements come as pairs: a value property plus a Boolean ...Specified property
' that records whether the element is present. Option Strict On below rules out implicit
' narrowing, so setting a UInteger property from an Integer needs an explicit conversion.
Option Strict On
Option Explicit On


Namespace serviceBing
    
    ''' <summary>
    ''' XmlTypeAttribute puts this type's elements in the given XML namespace, so input elements
    ''' must carry that namespace to bind here. Serializable allows runtime serialization,
    ''' DebuggerStepThrough makes the debugger step over these simple accessors, and
    ''' DesignerCategory("code") makes the IDE open the class as code.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.17020"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/LiveSearch/2008/03/Search")>  _
    Public Class PhonebookResult
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' The string fields stay Nothing until a setter runs or the matching element is read, so
        ''' callers must allow for Nothing on any of them. No setter trims, validates or checks the
        ''' format of these strings.
        ''' </summary>
        Private titleField As String
        
        Private urlField As String
        
        Private businessField As String
        
        Private phoneNumberField As String
        
        Private addressField As String
        
        Private cityField As String
        
        Private stateOrProvinceField As String
        
        Private countryOrRegionField As String
        
        Private postalCodeField As String
        
        ''' <summary>
        ''' A Double defaults to 0.0, so an unset latitude looks exactly like a real latitude of
        ''' 0.0. Only latitudeFieldSpecified tells the two apart.
        ''' </summary>
        Private latitudeField As Double
        
        ''' <summary>
        ''' XmlSerializer pairs this flag with Latitude by the name pattern LatitudeSpecified. On
        ''' reading it becomes True only when a Latitude element was present. On writing, the
        ''' Latitude element is emitted only while it is True.
        ''' </summary>
        Private latitudeFieldSpecified As Boolean
        
        Private longitudeField As Double
        
        Private longitudeFieldSpecified As Boolean
        
        Private uniqueIdField As String
        
        Private businessUrlField As String
        
        Private userRatingField As Double
        
        Private userRatingFieldSpecified As Boolean
        
        ''' <summary>
        ''' A UInteger holds 0 to 4294967295. Element text that is negative or larger than that
        ''' fails conversion while the document is read, and the XmlSerializer call reports an error
        ''' instead of storing a value.
        ''' </summary>
        Private reviewCountField As UInteger
        
        Private reviewCountFieldSpecified As Boolean
        
        Private displayUrlField As String
        
        ''' <summary>
        ''' Once one member of a type sets Order, XmlSerializer requires Order on every serialized
        ''' element member of that type, otherwise building the serializer throws. The numbers also
        ''' fix the sequence in which elements are written, here 0 through 15.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property Title() As String
            Get
                Return Me.titleField
            End Get
            Set
                ' The field is assigned before the event is raised, so a handler that reads Title
                ' back sees the new value. The event fires on every assignment, even when the new
                ' value equals the old one.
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
        Public Property Business() As String
            Get
                Return Me.businessField
            End Get
            Set
                Me.businessField = value
                Me.RaisePropertyChanged("Business")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property PhoneNumber() As String
            Get
                Return Me.phoneNumberField
            End Get
            Set
                Me.phoneNumberField = value
                Me.RaisePropertyChanged("PhoneNumber")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property Address() As String
            Get
                Return Me.addressField
            End Get
            Set
                Me.addressField = value
                Me.RaisePropertyChanged("Address")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
        Public Property City() As String
            Get
                Return Me.cityField
            End Get
            Set
                Me.cityField = value
                Me.RaisePropertyChanged("City")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
        Public Property StateOrProvince() As String
            Get
                Return Me.stateOrProvinceField
            End Get
            Set
                Me.stateOrProvinceField = value
                Me.RaisePropertyChanged("StateOrProvince")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=7)>  _
        Public Property CountryOrRegion() As String
            Get
                Return Me.countryOrRegionField
            End Get
            Set
                Me.countryOrRegionField = value
                Me.RaisePropertyChanged("CountryOrRegion")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=8)>  _
        Public Property PostalCode() As String
            Get
                Return Me.postalCodeField
            End Get
            Set
                Me.postalCodeField = value
                Me.RaisePropertyChanged("PostalCode")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=9)>  _
        Public Property Latitude() As Double
            Get
                Return Me.latitudeField
            End Get
            Set
                Me.latitudeField = value
                Me.RaisePropertyChanged("Latitude")
            End Set
        End Property
        
        ''' <summary>
        ''' XmlIgnore keeps this flag from being written as an element of its own. Its name ties it
        ''' to Latitude: setting Latitude = 47.6 alone leaves the flag False, and serializing then
        ''' drops the Latitude element. Set both to write it.
        ''' </summary>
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
        
        ''' <summary>
        ''' The Longitude flag is independent of the Latitude flag. A document may carry one
        ''' coordinate without the other, so check LatitudeSpecified and LongitudeSpecified
        ''' separately before using the pair.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=10)>  _
        Public Property Longitude() As Double
            Get
                Return Me.longitudeField
            End Get
            Set
                Me.longitudeField = value
                Me.RaisePropertyChanged("Longitude")
            End Set
        End Property
        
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
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=11)>  _
        Public Property UniqueId() As String
            Get
                Return Me.uniqueIdField
            End Get
            Set
                Me.uniqueIdField = value
                Me.RaisePropertyChanged("UniqueId")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=12)>  _
        Public Property BusinessUrl() As String
            Get
                Return Me.businessUrlField
            End Get
            Set
                Me.businessUrlField = value
                Me.RaisePropertyChanged("BusinessUrl")
            End Set
        End Property
        
        ''' <summary>
        ''' The setter stores any Double, including NaN and negative numbers. The only range is
        ''' whatever the incoming document supplies.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=13)>  _
        Public Property UserRating() As Double
            Get
                Return Me.userRatingField
            End Get
            Set
                Me.userRatingField = value
                Me.RaisePropertyChanged("UserRating")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property UserRatingSpecified() As Boolean
            Get
                Return Me.userRatingFieldSpecified
            End Get
            Set
                Me.userRatingFieldSpecified = value
                Me.RaisePropertyChanged("UserRatingSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Without ReviewCountSpecified, a count of 0 cannot be told apart from a missing element,
        ''' because both leave reviewCountField at 0.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=14)>  _
        Public Property ReviewCount() As UInteger
            Get
                Return Me.reviewCountField
            End Get
            Set
                Me.reviewCountField = value
                Me.RaisePropertyChanged("ReviewCount")
            End Set
        End Property
        
        ''' <summary>
        ''' Assigning ReviewCount does not touch this flag. Code that builds an object to write must
        ''' set ReviewCountSpecified = True itself, or the count is silently left out of the output.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property ReviewCountSpecified() As Boolean
            Get
                Return Me.reviewCountFieldSpecified
            End Get
            Set
                Me.reviewCountFieldSpecified = value
                Me.RaisePropertyChanged("ReviewCountSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' DisplayUrl holds the highest Order, 15. A new element member must take a distinct Order
        ''' value, because every member here already carries one.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=15)>  _
        Public Property DisplayUrl() As String
            Get
                Return Me.displayUrlField
            End Get
            Set
                Me.displayUrlField = value
                Me.RaisePropertyChanged("DisplayUrl")
            End Set
        End Property
        
        ''' <summary>
        ''' Visual Basic stores the subscribers of this event in a hidden field named
        ''' PropertyChangedEvent. RaisePropertyChanged below reads that field directly.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Each setter in this class calls this method after storing its value. Being Protected, it
        ''' is also open to derived classes that need to announce their own properties.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' The delegate is copied into a local first. If another thread removes the last
            ' handler between the check and the call, the local copy still holds a delegate, so
            ' the call cannot hit Nothing.
            Dim changedHandler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            ' With no subscribers the delegate is Nothing. The method then does nothing, which is
            ' the usual case while XmlSerializer fills a new object.
            If (Not (changedHandler) Is Nothing) Then
                ' The name is passed as a string literal by each setter. Renaming a property
                ' without changing its literal leaves bound listeners watching a name that no
                ' longer fires.
                changedHandler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    ''' <summary>
    ''' Holds one result set of PhonebookResult items, together with counts and a title. Unlike
    ''' ImageResponse and WebResponse it has two extra string elements, LocalSerpUrl and Title,
    ''' between Offset and Results, so Results sits at Order 4 here.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.17020"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/LiveSearch/2008/03/Search")>  _
    Public Class PhonebookResponse
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Total and Offset are optional UInteger elements. Each is paired with a Specified flag,
        ''' because 0 is a valid value and also the default.
        ''' </summary>
        Private totalField As UInteger
        
        Private totalFieldSpecified As Boolean
        
        Private offsetField As UInteger
        
        Private offsetFieldSpecified As Boolean
        
        Private localSerpUrlField As String
        
        Private titleField As String
        
        ''' <summary>
        ''' The array reference is stored as given. Changing an element of it in place raises no
        ''' PropertyChanged event; only assigning a new array through Results does.
        ''' </summary>
        Private resultsField() As PhonebookResult
        
        ''' <summary>
        ''' Total is read and written as-is. Nothing here relates it to Offset or to the length of
        ''' Results; a document may report a Total of 120 with only 10 items in Results.
        ''' </summary>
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
        
        ''' <summary>
        ''' When the Total element is absent, deserializing leaves this False and Total at 0.
        ''' Reading Total without checking this flag treats a missing count as zero.
        ''' </summary>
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
        
        ''' <summary>
        ''' Offset is stored independently of Total. Nothing checks that Offset is less than Total
        ''' or that Offset plus the number of Results stays within Total.
        ''' </summary>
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
        ''' The value is kept as raw text. It is not parsed into a Uri, so a malformed value only
        ''' shows up where a caller tries to use it.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property LocalSerpUrl() As String
            Get
                Return Me.localSerpUrlField
            End Get
            Set
                Me.localSerpUrlField = value
                Me.RaisePropertyChanged("LocalSerpUrl")
            End Set
        End Property
        
        ''' <summary>
        ''' PhonebookResponse has its own Title, separate from PhonebookResult.Title on each item.
        ''' The two are different elements at different levels of the document.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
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
        ''' XmlArray writes a wrapper Results element holding one child per item, named after the
        ''' item type. IsNullable false means a Nothing entry is left out rather than written as a
        ''' nil element, so an array of three with a Nothing in the middle reads back as two items.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=4),  _
         System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
        Public Property Results() As PhonebookResult()
            Get
                Return Me.resultsField
            End Get
            Set
                ' A document without a Results element leaves this property Nothing, not an empty
                ' array. Callers should test for Nothing before looping over it.
                Me.resultsField = value
                Me.RaisePropertyChanged("Results")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim changedHandler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (changedHandler) Is Nothing) Then
                changedHandler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    ''' <summary>
    ''' A plain title and URL pair, with the same attribute set, event pattern and Order rule as the
    ''' other item classes here.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.17020"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/LiveSearch/2008/03/Search")>  _
    Public Class RelatedSearchResult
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
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim changedHandler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (changedHandler) Is Nothing) Then
                changedHandler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    ''' <summary>
    ''' The only response class here with no Total, Offset or Title. Its sole element member,
    ''' Results, therefore takes Order 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.17020"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/LiveSearch/2008/03/Search")>  _
    Public Class RelatedSearchResponse
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private resultsField() As RelatedSearchResult
        
        ''' <summary>
        ''' As in the other responses, entries that are Nothing are skipped when writing, and an
        ''' absent wrapper element leaves the property Nothing.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=0),  _
         System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
        Public Property Results() As RelatedSearchResult()
            Get
                Return Me.resultsField
            End Get
            Set
                Me.resultsField = value
                Me.RaisePropertyChanged("Results")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim changedHandler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (changedHandler) Is Nothing) Then
                changedHandler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    ''' <summary>
    ''' One image entry, with three optional UInteger sizes (Width, Height and FileSize) that each
    ''' have their own Specified flag, plus a nested Thumbnail element written last at Order 8.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.17020"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/LiveSearch/2008/03/Search")>  _
    Public Class ImageResult
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private titleField As String
        
        Private mediaUrlField As String
        
        Private urlField As String
        
        Private displayUrlField As String
        
        Private widthField As UInteger
        
        Private widthFieldSpecified As Boolean
        
        Private heightField As UInteger
        
        Private heightFieldSpecified As Boolean
        
        ''' <summary>
        ''' Like width and height, fileSizeField defaults to 0. Only fileSizeFieldSpecified shows
        ''' whether a size was actually supplied.
        ''' </summary>
        Private fileSizeField As UInteger
        
        Private fileSizeFieldSpecified As Boolean
        
        ''' <summary>
        ''' ContentType is free text. Nothing here checks it against the file size, the dimensions
        ''' or the MediaUrl it belongs to.
        ''' </summary>
        Private contentTypeField As String
        
        Private thumbnailField As Thumbnail
        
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
        Public Property MediaUrl() As String
            Get
                Return Me.mediaUrlField
            End Get
            Set
                Me.mediaUrlField = value
                Me.RaisePropertyChanged("MediaUrl")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property Url() As String
            Get
                Return Me.urlField
            End Get
            Set
                Me.urlField = value
                Me.RaisePropertyChanged("Url")
            End Set
        End Property
        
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
        
        ''' <summary>
        ''' Width and Height keep separate Specified flags. An entry can carry a Width without a
        ''' Height, so working out an aspect ratio needs both flags True and a nonzero Height.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property Width() As UInteger
            Get
                Return Me.widthField
            End Get
            Set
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
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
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
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
        Public Property FileSize() As UInteger
            Get
                Return Me.fileSizeField
            End Get
            Set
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
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=7)>  _
        Public Property ContentType() As String
            Get
                Return Me.contentTypeField
            End Get
            Set
                Me.contentTypeField = value
                Me.RaisePropertyChanged("ContentType")
            End Set
        End Property
        
        ''' <summary>
        ''' The property shares its name with its type. Within this class the bare name Thumbnail as
        ''' a type is resolved from the declaration context. The element is written as a nested
        ''' object at Order 8, after every scalar member.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=8)>  _
        Public Property Thumbnail() As Thumbnail
            Get
                Return Me.thumbnailField
            End Get
            Set
                Me.thumbnailField = value
                Me.RaisePropertyChanged("Thumbnail")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim changedHandler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (changedHandler) Is Nothing) Then
                changedHandler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    ''' <summary>
    ''' Same shape as WebResponse: optional Total and Offset with Specified flags, followed by a
    ''' Results array of ImageResult items at Order 2.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.17020"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/LiveSearch/2008/03/Search")>  _
    Public Class ImageResponse
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private totalField As UInteger
        
        Private totalFieldSpecified As Boolean
        
        Private offsetField As UInteger
        
        Private offsetFieldSpecified As Boolean
        
        Private resultsField() As ImageResult
        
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
        ''' Assigning a new array here raises PropertyChanged("Results") on the ImageResponse, but
        ''' the ImageResult items inside raise events only on their own objects. A listener on the
        ''' response does not hear item changes.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=2),  _
         System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
        Public Property Results() As ImageResult()
            Get
                Return Me.resultsField
            End Get
            Set
                Me.resultsField = value
                Me.RaisePropertyChanged("Results")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim changedHandler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (changedHandler) Is Nothing) Then
                changedHandler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    ''' <summary>
    ''' A title and URL pair held in WebResult.DeepLinks. It uses the same store-then-notify setters
    ''' as every other class here.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.17020"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/LiveSearch/2008/03/Search")>  _
    Public Class DeepLink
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
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim changedHandler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (changedHandler) Is Nothing) Then
                changedHandler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    ''' <summary>
    ''' A name and value pair carried in WebResult.SearchTags. Both are kept as plain strings, with
    ''' no rule against duplicate names or empty values.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.17020"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/LiveSearch/2008/03/Search")>  _
    Public Class WebSearchTag
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private nameField As String
        
        Private valueField As String
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property Name() As String
            Get
                Return Me.nameField
            End Get
            Set
                Me.nameField = value
                Me.RaisePropertyChanged("Name")
            End Set
        End Property
        
        ''' <summary>
        ''' Inside this setter the lowercase value is the implicit setter parameter, which hides the
        ''' property of the same name. The assignment therefore stores the incoming argument,
        ''' whereas writing Me.Value there would call this setter again without end.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property Value() As String
            Get
                Return Me.valueField
            End Get
            Set
                Me.valueField = value
                Me.RaisePropertyChanged("Value")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim changedHandler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (changedHandler) Is Nothing) Then
                changedHandler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    ''' <summary>
    ''' One entry with text fields and two nested arrays, SearchTags and DeepLinks. Each array is
    ''' written as its own wrapper element, in the order set by Order 6 and Order 7.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.17020"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/LiveSearch/2008/03/Search")>  _
    Public Class WebResult
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private titleField As String
        
        Private descriptionField As String
        
        Private urlField As String
        
        Private cacheUrlField As String
        
        Private displayUrlField As String
        
        ''' <summary>
        ''' The value is kept as a String, not a System.DateTime, so any text in the element is
        ''' accepted as-is. Parsing, and dealing with formats it cannot read, is left to the caller.
        ''' </summary>
        Private dateTimeField As String
        
        ''' <summary>
        ''' Both array fields start as Nothing and stay Nothing when their wrapper element is
        ''' absent. An entry with no tags and an entry with an empty tag list can therefore look
        ''' different to a caller.
        ''' </summary>
        Private searchTagsField() As WebSearchTag
        
        Private deepLinksField() As DeepLink
        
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
        Public Property Description() As String
            Get
                Return Me.descriptionField
            End Get
            Set
                Me.descriptionField = value
                Me.RaisePropertyChanged("Description")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property Url() As String
            Get
                Return Me.urlField
            End Get
            Set
                Me.urlField = value
                Me.RaisePropertyChanged("Url")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property CacheUrl() As String
            Get
                Return Me.cacheUrlField
            End Get
            Set
                Me.cacheUrlField = value
                Me.RaisePropertyChanged("CacheUrl")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property DisplayUrl() As String
            Get
                Return Me.displayUrlField
            End Get
            Set
                Me.displayUrlField = value
                Me.RaisePropertyChanged("DisplayUrl")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
        Public Property DateTime() As String
            Get
                Return Me.dateTimeField
            End Get
            Set
                Me.dateTimeField = value
                Me.RaisePropertyChanged("DateTime")
            End Set
        End Property
        
        ''' <summary>
        ''' Written as a SearchTags wrapper holding WebSearchTag children. Entries that are Nothing
        ''' are skipped on output, so the length read back can be smaller than the length written.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=6),  _
         System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
        Public Property SearchTags() As WebSearchTag()
            Get
                Return Me.searchTagsField
            End Get
            Set
                Me.searchTagsField = value
                Me.RaisePropertyChanged("SearchTags")
            End Set
        End Property
        
        ''' <summary>
        ''' DeepLinks follows SearchTags at Order 7. If the two are swapped or renumbered, the
        ''' element sequence that is written changes with them.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=7),  _
         System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
        Public Property DeepLinks() As DeepLink()
            Get
                Return Me.deepLinksField
            End Get
            Set
                Me.deepLinksField = value
                Me.RaisePropertyChanged("DeepLinks")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim changedHandler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (changedHandler) Is Nothing) Then
                changedHandler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    ''' <summary>
    ''' Holds one page of WebResult items with optional Total and Offset counts. Its members and
    ''' Order numbers match ImageResponse, except for the item type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.17020"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/LiveSearch/2008/03/Search")>  _
    Public Class WebResponse
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private totalField As UInteger
        
        Private totalFieldSpecified As Boolean
        
        Private offsetField As UInteger
        
        Private offsetFieldSpecified As Boolean
        
        ''' <summary>
        ''' The array belongs to whoever assigns it. Two WebResponse objects given the same array
        ''' share every later in-place edit, and neither raises an event for those edits.
        ''' </summary>
        Private resultsField() As WebResult
        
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
        ''' Order 2 puts Results after Total and Offset. When TotalSpecified and OffsetSpecified are
        ''' both False, Results is the only element written.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=2),  _
         System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
        Public Property Results() As WebResult()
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
        ''' Each class here declares its own copy of this method rather than sharing a base class,
        ''' so a change to how notifications are raised has to be repeated in all ten classes.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim changedHandler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (changedHandler) Is Nothing) Then
                ' The PropertyChangedEventArgs carries only the property name. Listeners read the
                ' new value back from the sender, which is why every setter stores the field
                ' before this call.
                changedHandler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
End Namespace
