' Holds a nested result tree in the shape XmlSerializer reads and writes. InsuranceScoreResult
' contains AdditionalDevelopedData, which groups a ProcessingStatus (with its
' AttributesProcessStatus rows) and an array of AttributesEntities; each entity's
' AttributesEntityResult items carry NameValuePairExt attributes. Each setter stores its value and
' then raises PropertyChanged with the property's name. Nothing is validated or parsed, so dates,
' codes and identifiers stay as the exact strings found in the XML. The serialization attributes,
' not the member names alone, fix element names, wrapper elements and order.
Option Strict On
Option Explicit On


Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Partial Public Class NameValuePairExt
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' One named entry inside an AttributesEntityResult. It holds four plain strings and an
        ''' optional nested array, and none of them is checked, trimmed or converted. Each class in
        ''' this file keeps its data in a private field like this one and exposes it only through a
        ''' property of matching name.
        ''' </summary>
        Private nameField As String
        
        Private descriptionField As String
        
        Private sourceField As String
        
        Private valueField As String
        
        ''' <summary>
        ''' Stays Nothing until something assigns it. XmlSerializer sets it through the property
        ''' when the AdditionalData wrapper element is read.
        ''' </summary>
        Private additionalDataField() As AdditionalDataStruct
        
        '''<remarks/>
        Public Property Name() As String
            Get
                Return Me.nameField
            End Get
            Set
                ' The field is written before the event is raised, so a handler that reads Name
                ' back during the notification already sees the new value.
                Me.nameField = value
                ' There is no equality check, so the event fires on every assignment, even when
                ' the value is unchanged. The string must match the property name exactly because
                ' listeners compare against it; renaming the property without updating this
                ' literal silently breaks those listeners.
                Me.RaisePropertyChanged("Name")
            End Set
        End Property
        
        '''<remarks/>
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
        <System.Xml.Serialization.XmlArrayItemAttribute("Result", IsNullable:=false)>  _
        Public Property AdditionalData() As AdditionalDataStruct()
            Get
                ' Returns the stored array itself, not a copy. Replacing or editing elements in
                ' place changes this object but raises no PropertyChanged, because only the setter
                ' below raises one.
                Return Me.additionalDataField
            End Get
            Set
                ' The XmlArrayItem setting writes this array as an AdditionalData wrapper holding
                ' one Result element per item. Because IsNullable is false, Nothing entries are
                ' skipped instead of being written as nil elements.
                Me.additionalDataField = value
                Me.RaisePropertyChanged("AdditionalData")
            End Set
        End Property
        
        ''' <summary>
        ''' Visual Basic backs this event with a hidden field named PropertyChangedEvent, which
        ''' RaisePropertyChanged reads directly.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Copies the delegate to a local first. If another thread removes the last handler
            ' between the test and the call, the local copy is still a valid delegate, so the call
            ' cannot hit Nothing.
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            ' With no subscribers the delegate is Nothing and the notification is dropped. That is
            ' the normal case while XmlSerializer fills a freshly created object.
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Partial Public Class AttributesEntityResult
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' One result for an entity, tying a model name to a message code, message text and a list
        ''' of attributes. The code does not check that the message fields are consistent with the
        ''' attribute list.
        ''' </summary>
        Private modelNameField As String
        
        Private messageCodeField As String
        
        Private messageField As String
        
        ''' <summary>
        ''' Serialized inside an Attributes wrapper, one Attribute element per NameValuePairExt.
        ''' Nothing entries are left out because IsNullable is false.
        ''' </summary>
        Private attributesField() As NameValuePairExt
        
        '''<remarks/>
        Public Property ModelName() As String
            Get
                Return Me.modelNameField
            End Get
            Set
                Me.modelNameField = value
                Me.RaisePropertyChanged("ModelName")
            End Set
        End Property
        
        '''<remarks/>
        Public Property MessageCode() As String
            Get
                Return Me.messageCodeField
            End Get
            Set
                Me.messageCodeField = value
                Me.RaisePropertyChanged("MessageCode")
            End Set
        End Property
        
        '''<remarks/>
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
        <System.Xml.Serialization.XmlArrayItemAttribute("Attribute", IsNullable:=false)>  _
        Public Property Attributes() As NameValuePairExt()
            Get
                ' Same by-reference behaviour as the other array getters: edits to the returned
                ' elements raise no notification here.
                Return Me.attributesField
            End Get
            Set
                Me.attributesField = value
                Me.RaisePropertyChanged("Attributes")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Each class repeats this helper because each inherits straight from Object with no shared
        ''' base. Any change to how notifications are raised must be copied into every class in this
        ''' file.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Partial Public Class AttributesEntities
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' One entity in the developed data, identified by several independent string keys plus its
        ''' per-model Results. The code does not enforce any of the keys, so any of them may be
        ''' Nothing or empty after deserialization.
        ''' </summary>
        Private entityTypeField As String
        
        Private idField As String
        
        Private uniqueIdField As String
        
        Private participantNumberField As String
        
        ''' <summary>
        ''' The field name follows the property name VIN with only its first letter lowered. The
        ''' literal in the setter below must stay "VIN" to match the property.
        ''' </summary>
        Private vINField As String
        
        Private resultsField() As AttributesEntityResult
        
        '''<remarks/>
        Public Property EntityType() As String
            Get
                Return Me.entityTypeField
            End Get
            Set
                Me.entityTypeField = value
                Me.RaisePropertyChanged("EntityType")
            End Set
        End Property
        
        '''<remarks/>
        Public Property Id() As String
            Get
                Return Me.idField
            End Get
            Set
                Me.idField = value
                Me.RaisePropertyChanged("Id")
            End Set
        End Property
        
        '''<remarks/>
        Public Property UniqueId() As String
            Get
                Return Me.uniqueIdField
            End Get
            Set
                Me.uniqueIdField = value
                Me.RaisePropertyChanged("UniqueId")
            End Set
        End Property
        
        '''<remarks/>
        Public Property ParticipantNumber() As String
            Get
                Return Me.participantNumberField
            End Get
            Set
                Me.participantNumberField = value
                Me.RaisePropertyChanged("ParticipantNumber")
            End Set
        End Property
        
        '''<remarks/>
        Public Property VIN() As String
            Get
                Return Me.vINField
            End Get
            Set
                Me.vINField = value
                Me.RaisePropertyChanged("VIN")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayItemAttribute("Result", IsNullable:=false)>  _
        Public Property Results() As AttributesEntityResult()
            Get
                ' Written as a Results wrapper containing Result elements. The element name
                ' matches the one NameValuePairExt uses for its own nested array, but the two are
                ' told apart by their enclosing wrapper and item type.
                Return Me.resultsField
            End Get
            Set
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
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Partial Public Class AttributesProcessStatus
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' A single status row. The model name, name and status code are kept as text, so a
        ''' numeric-looking status code such as "0" compares as a string, not a number.
        ''' </summary>
        Private modelNameField As String
        
        Private nameField As String
        
        Private statusCodeField As String
        
        '''<remarks/>
        Public Property ModelName() As String
            Get
                Return Me.modelNameField
            End Get
            Set
                Me.modelNameField = value
                Me.RaisePropertyChanged("ModelName")
            End Set
        End Property
        
        '''<remarks/>
        Public Property Name() As String
            Get
                Return Me.nameField
            End Get
            Set
                Me.nameField = value
                Me.RaisePropertyChanged("Name")
            End Set
        End Property
        
        '''<remarks/>
        Public Property StatusCode() As String
            Get
                Return Me.statusCodeField
            End Get
            Set
                Me.statusCodeField = value
                Me.RaisePropertyChanged("StatusCode")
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
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Partial Public Class ProcessingStatus
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Both dates are kept as raw strings in whatever format the XML carries. Sorting or
        ''' comparing them compares text, so "2" sorts after "10".
        ''' </summary>
        Private orderDateField As String
        
        Private scoringDateField As String
        
        ''' <summary>
        ''' Read from and written to a ProcessStatus wrapper with one Status element per row.
        ''' </summary>
        Private processStatusField() As AttributesProcessStatus
        
        '''<remarks/>
        Public Property OrderDate() As String
            Get
                Return Me.orderDateField
            End Get
            Set
                Me.orderDateField = value
                Me.RaisePropertyChanged("OrderDate")
            End Set
        End Property
        
        '''<remarks/>
        Public Property ScoringDate() As String
            Get
                Return Me.scoringDateField
            End Get
            Set
                Me.scoringDateField = value
                Me.RaisePropertyChanged("ScoringDate")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayItemAttribute("Status", IsNullable:=false)>  _
        Public Property ProcessStatus() As AttributesProcessStatus()
            Get
                Return Me.processStatusField
            End Get
            Set
                Me.processStatusField = value
                Me.RaisePropertyChanged("ProcessStatus")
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
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Partial Public Class AdditionalDevelopedData
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Groups the processing status with the entity list. Either may be Nothing when its
        ''' element is absent, so readers must test both before walking down the tree.
        ''' </summary>
        Private processingStatusField As ProcessingStatus
        
        Private entitiesField() As AttributesEntities
        
        '''<remarks/>
        Public Property ProcessingStatus() As ProcessingStatus
            Get
                Return Me.processingStatusField
            End Get
            Set
                Me.processingStatusField = value
                Me.RaisePropertyChanged("ProcessingStatus")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayItemAttribute("Entity", IsNullable:=false)>  _
        Public Property Entities() As AttributesEntities()
            Get
                ' Each array item becomes an Entity element inside an Entities wrapper. An empty
                ' array still writes the empty wrapper, while Nothing writes no wrapper at all.
                Return Me.entitiesField
            End Get
            Set
                Me.entitiesField = value
                Me.RaisePropertyChanged("Entities")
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
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Partial Public Class ScoreSubjectSource
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' An enum is a value type, so this field can never be Nothing. If the source attribute is
        ''' missing on read, it keeps the enum's default value. With no companion Specified flag,
        ''' XmlSerializer writes the attribute on every save.
        ''' </summary>
        Private sourceField As subjectSourceTypeEnum
        
        ''' <summary>
        ''' Typed as an XML Schema IDREF and written as an attribute, so its text is expected to
        ''' name an ID-typed value elsewhere in the same document. Nothing here resolves or checks
        ''' that reference.
        ''' </summary>
        Private refField As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property source() As subjectSourceTypeEnum
            Get
                Return Me.sourceField
            End Get
            Set
                Me.sourceField = value
                ' The lowercase literal matches the lowercase property name; listeners comparing
                ' names are case-sensitive, so "Source" here would not match.
                Me.RaisePropertyChanged("source")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute(DataType:="IDREF")>  _
        Public Property ref() As String
            Get
                Return Me.refField
            End Get
            Set
                Me.refField = value
                Me.RaisePropertyChanged("ref")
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
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Partial Public Class InsuranceScoreResult
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' The outer result object. Its members carry explicit Order values, so XmlSerializer
        ''' writes them in the sequence 0 through 8 regardless of how the properties are declared.
        ''' </summary>
        Private subjectSourceField() As ScoreSubjectSource
        
        Private idField As String
        
        Private orderIdField As String
        
        Private referenceNumberField As String
        
        Private searchDatasetField() As String
        
        Private modelsField() As InsuranceScoringModelResult
        
        Private additionalDevelopedDataField As AdditionalDevelopedData
        
        Private messagesField() As InsuranceReportMessage
        
        Private transactionDetailsExField As TransactionDetailsEx
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("SubjectSource", Order:=0)>  _
        Public Property SubjectSource() As ScoreSubjectSource()
            Get
                ' XmlElement on an array means no wrapper: each item is written as its own
                ' SubjectSource element directly under the result. Order 0 places them before
                ' every other child.
                Return Me.subjectSourceField
            End Get
            Set
                Me.subjectSourceField = value
                Me.RaisePropertyChanged("SubjectSource")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property Id() As String
            Get
                ' Once any member of a class carries Order, XmlSerializer requires an Order on all
                ' its serialized members and fails when the serializer is built otherwise. A new
                ' property here needs its own Order value.
                Return Me.idField
            End Get
            Set
                Me.idField = value
                Me.RaisePropertyChanged("Id")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property OrderId() As String
            Get
                Return Me.orderIdField
            End Get
            Set
                Me.orderIdField = value
                Me.RaisePropertyChanged("OrderId")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property ReferenceNumber() As String
            Get
                Return Me.referenceNumberField
            End Get
            Set
                Me.referenceNumberField = value
                Me.RaisePropertyChanged("ReferenceNumber")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=4),  _
         System.Xml.Serialization.XmlArrayItemAttribute("LexID", IsNullable:=false)>  _
        Public Property SearchDataset() As String()
            Get
                ' Each string becomes one item element inside the SearchDataset wrapper. Nothing
                ' strings are skipped because IsNullable is false, so a round trip can shorten the
                ' array.
                Return Me.searchDatasetField
            End Get
            Set
                Me.searchDatasetField = value
                Me.RaisePropertyChanged("SearchDataset")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=5),  _
         System.Xml.Serialization.XmlArrayItemAttribute("Model", IsNullable:=false)>  _
        Public Property Models() As InsuranceScoringModelResult()
            Get
                ' Fifth in the sequence. Model results are wrapped in Models, and their own
                ' contents are defined by InsuranceScoringModelResult.
                Return Me.modelsField
            End Get
            Set
                Me.modelsField = value
                Me.RaisePropertyChanged("Models")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
        Public Property AdditionalDevelopedData() As AdditionalDevelopedData
            Get
                ' The property shares its name with its type. XmlSerializer writes it as an
                ' AdditionalDevelopedData element in position 6, holding the status and entity
                ' subtree.
                Return Me.additionalDevelopedDataField
            End Get
            Set
                Me.additionalDevelopedDataField = value
                Me.RaisePropertyChanged("AdditionalDevelopedData")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=7),  _
         System.Xml.Serialization.XmlArrayItemAttribute("Message", IsNullable:=false)>  _
        Public Property Messages() As InsuranceReportMessage()
            Get
                ' Read and written as a Messages wrapper with one Message element per item, placed
                ' after the developed data and before the transaction details.
                Return Me.messagesField
            End Get
            Set
                Me.messagesField = value
                Me.RaisePropertyChanged("Messages")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=8)>  _
        Public Property TransactionDetailsEx() As TransactionDetailsEx
            Get
                ' Last in the element order, Order 8. Reading XML whose children come in a
                ' different order can leave members Nothing, because the reader expects this
                ' sequence.
                Return Me.transactionDetailsExField
            End Get
            Set
                Me.transactionDetailsExField = value
                Me.RaisePropertyChanged("TransactionDetailsEx")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Same local-copy pattern as the other classes; the copy keeps the Nothing test and
            ' the call working on a single delegate value.
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
End Namespace
