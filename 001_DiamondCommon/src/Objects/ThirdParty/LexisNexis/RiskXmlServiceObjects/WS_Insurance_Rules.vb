' Defines the data types that XmlSerializer reads and writes as elements in the
' urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1 namespace for an insurance payment history report
' and its rule items. InsurancePaymentHistoryReportResult gathers a response header, search
' criteria, models and a consumer disclosure. The header in turn holds a status, identifiers,
' WsException entries, a transaction cap and disclaimers. Item, ItemReason and Parameter describe
' separate name, status, reason and value records. Every setter stores its backing field first and
' then raises PropertyChanged with the property name, so a listener that reads the property sees
' the new value. No member validates input, so each object is plain mutable state shared by the
' serializer and its callers.
Imports System.Xml
Imports System.Xml.Serialization
Imports System.ComponentModel

Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects
''' <summary>
''' The attributes mark the class serializable, make the debugger step over its members and place
''' its XML type in the rule-plan namespace. It holds one disclaimer as a code and message pair, and
''' InsPaymentHistoryResponseHeader.Disclaimers writes each instance as a Disclaimer element.
''' </summary>
<System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")> _
Public Class InsPaymentHistoryResultDisclaimer
  Implements System.ComponentModel.INotifyPropertyChanged

  ''' <summary>
  ''' A null value leaves the Code element out when written, since string members are emitted only
  ''' when set.
  ''' </summary>
  Private codeField As String

  Private messageField As String

  '''<remarks/>
  Public Property Code() As String
    Get
      Return Me.codeField
    End Get
    Set(ByVal value As String)
      Me.codeField = value
      ' The event fires on every assignment, even when the new value equals the old one, so
      ' handlers can see repeated notifications.
      Me.RaisePropertyChanged("Code")
    End Set
  End Property

  '''<remarks/>
  Public Property Message() As String
    Get
      Return Me.messageField
    End Get
    Set(ByVal value As String)
      Me.messageField = value
      Me.RaisePropertyChanged("Message")
    End Set
  End Property

  ''' <summary>
  ''' Also raised while XmlSerializer fills a new instance, because it assigns through these public
  ''' setters.
  ''' </summary>
  Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

  Protected Sub RaisePropertyChanged(ByVal propertyName As String)
    ' RaiseEvent does nothing when no handler is attached, so no null check is needed. The name is
    ' passed exactly as the setter spells it, so a misspelt name would not match any property.
    RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
  End Sub
End Class

'''<remarks/>
<System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")> _
Public Class InsPaymentHistoryTransactionCap
  Implements System.ComponentModel.INotifyPropertyChanged

  ''' <summary>
  ''' Maximum and Count are value types, so each is paired with a Specified flag that tells
  ''' XmlSerializer whether its element is present at all.
  ''' </summary>
  Private maximumField As Integer

  ''' <summary>
  ''' Stays False until a caller or the deserializer sets it. While it is False, Maximum is not
  ''' written even if it holds a non-zero value.
  ''' </summary>
  Private maximumFieldSpecified As Boolean

  Private countField As Integer

  Private countFieldSpecified As Boolean

  ''' <summary>
  ''' Starts False to match the DefaultValue on AllowAboveMax, so a new instance is written without
  ''' an AllowAboveMax element.
  ''' </summary>
  Private allowAboveMaxField As Boolean = False

  '''<remarks/>
  Public Property Maximum() As Integer
    Get
      Return Me.maximumField
    End Get
    Set(ByVal value As Integer)
      ' Assigning Maximum does not touch MaximumSpecified. For example, Maximum = 50 with
      ' MaximumSpecified left False produces no Maximum element, so request-building code must set
      ' both.
      Me.maximumField = value
      Me.RaisePropertyChanged("Maximum")
    End Set
  End Property

  '''<remarks/>
  <System.Xml.Serialization.XmlIgnoreAttribute()> _
  Public Property MaximumSpecified() As Boolean
    Get
      Return Me.maximumFieldSpecified
    End Get
    Set(ByVal value As Boolean)
      ' When reading XML, XmlSerializer sets this True only if a Maximum element was present. A
      ' False here therefore separates a missing element from an explicit 0.
      Me.maximumFieldSpecified = value
      Me.RaisePropertyChanged("MaximumSpecified")
    End Set
  End Property

  '''<remarks/>
  Public Property Count() As Integer
    Get
      Return Me.countField
    End Get
    Set(ByVal value As Integer)
      ' As with Maximum, the value is written only when CountSpecified is True.
      Me.countField = value
      Me.RaisePropertyChanged("Count")
    End Set
  End Property

  '''<remarks/>
  <System.Xml.Serialization.XmlIgnoreAttribute()> _
  Public Property CountSpecified() As Boolean
    Get
      Return Me.countFieldSpecified
    End Get
    Set(ByVal value As Boolean)
      ' Count = 0 with CountSpecified True writes a Count element containing 0, while
      ' CountSpecified False omits the element.
      Me.countFieldSpecified = value
      Me.RaisePropertyChanged("CountSpecified")
    End Set
  End Property

  '''<remarks/>
  <System.ComponentModel.DefaultValueAttribute(False)> _
  Public Property AllowAboveMax() As Boolean
    Get
      Return Me.allowAboveMaxField
    End Get
    Set(ByVal value As Boolean)
      ' With DefaultValueAttribute(False), the serializer skips this element whenever the value is
      ' False, so only True is ever written. When reading, an absent element leaves the initial
      ' False.
      Me.allowAboveMaxField = value
      Me.RaisePropertyChanged("AllowAboveMax")
    End Set
  End Property

  Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

  Protected Sub RaisePropertyChanged(ByVal propertyName As String)
    ' Protected, so a derived class can raise the event for members it adds.
    RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
  End Sub
End Class

'''<remarks/>
<System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")> _
Public Class InsPaymentHistoryResponseHeader
  Implements System.ComponentModel.INotifyPropertyChanged

  ''' <summary>
  ''' Status is an integer and so relies on StatusSpecified, while the string, array and object
  ''' members are simply left out when null.
  ''' </summary>
  Private statusField As Integer

  ''' <summary>
  ''' The deserializer sets this only when a Status element is present. Check it before reading
  ''' Status, because an absent status and a status of 0 both leave Status at 0.
  ''' </summary>
  Private statusFieldSpecified As Boolean

  Private messageField As String

  Private queryIdField As String

  Private transactionIdField As String

  ''' <summary>
  ''' Serialized as an Exceptions wrapper element holding one Item element per WsException,
  ''' following the XmlArrayItem attribute on the property.
  ''' </summary>
  Private exceptionsField As WsException()

  Private transactionCapField As InsPaymentHistoryTransactionCap

  ''' <summary>
  ''' Written as a Disclaimers wrapper with one Disclaimer child per entry. Because IsNullable is
  ''' False, null entries in the array get no element.
  ''' </summary>
  Private disclaimersField As InsPaymentHistoryResultDisclaimer()

  '''<remarks/>
  Public Property Status() As Integer
    Get
      Return Me.statusField
    End Get
    Set(ByVal value As Integer)
      Me.statusField = value
      Me.RaisePropertyChanged("Status")
    End Set
  End Property

  '''<remarks/>
  <System.Xml.Serialization.XmlIgnoreAttribute()> _
  Public Property StatusSpecified() As Boolean
    Get
      Return Me.statusFieldSpecified
    End Get
    Set(ByVal value As Boolean)
      Me.statusFieldSpecified = value
      Me.RaisePropertyChanged("StatusSpecified")
    End Set
  End Property

  '''<remarks/>
  Public Property Message() As String
    Get
      Return Me.messageField
    End Get
    Set(ByVal value As String)
      Me.messageField = value
      Me.RaisePropertyChanged("Message")
    End Set
  End Property

  '''<remarks/>
  Public Property QueryId() As String
    Get
      Return Me.queryIdField
    End Get
    Set(ByVal value As String)
      Me.queryIdField = value
      Me.RaisePropertyChanged("QueryId")
    End Set
  End Property

  '''<remarks/>
  Public Property TransactionId() As String
    Get
      Return Me.transactionIdField
    End Get
    Set(ByVal value As String)
      Me.transactionIdField = value
      Me.RaisePropertyChanged("TransactionId")
    End Set
  End Property

  '''<remarks/>
  <System.Xml.Serialization.XmlArrayItemAttribute("Item", IsNullable:=False)> _
  Public Property Exceptions() As WsException()
    Get
      Return Me.exceptionsField
    End Get
    Set(ByVal value As WsException())
      ' The array is kept by reference, so changing its elements later raises no PropertyChanged;
      ' only assigning a new array does.
      Me.exceptionsField = value
      Me.RaisePropertyChanged("Exceptions")
    End Set
  End Property

  '''<remarks/>
  Public Property TransactionCap() As InsPaymentHistoryTransactionCap
    Get
      Return Me.transactionCapField
    End Get
    Set(ByVal value As InsPaymentHistoryTransactionCap)
      ' Replacing the cap object raises the event here, but edits inside the cap raise only the
      ' cap's own PropertyChanged.
      Me.transactionCapField = value
      Me.RaisePropertyChanged("TransactionCap")
    End Set
  End Property

  '''<remarks/>
  <System.Xml.Serialization.XmlArrayItemAttribute("Disclaimer", IsNullable:=False)> _
  Public Property Disclaimers() As InsPaymentHistoryResultDisclaimer()
    Get
      Return Me.disclaimersField
    End Get
    Set(ByVal value As InsPaymentHistoryResultDisclaimer())
      Me.disclaimersField = value
      Me.RaisePropertyChanged("Disclaimers")
    End Set
  End Property

  Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

  Protected Sub RaisePropertyChanged(ByVal propertyName As String)
    ' Handlers receive the header as sender, not the nested cap or disclaimer that may have
    ' changed.
    RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
  End Sub
End Class

'''<remarks/>
<System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")> _
Public Class WsException
  Implements System.ComponentModel.INotifyPropertyChanged

  ''' <summary>
  ''' One error entry listed under the header's Exceptions as an Item element. Code is its only
  ''' value-typed member and so the only one with a Specified flag.
  ''' </summary>
  Private sourceField As String

  Private codeField As Integer

  ''' <summary>
  ''' True after deserialization only when a Code element was read. Otherwise Code stays 0 and
  ''' should not be read as a real code.
  ''' </summary>
  Private codeFieldSpecified As Boolean

  Private locationField As String

  Private messageField As String

  '''<remarks/>
  Public Property Source() As String
    Get
      Return Me.sourceField
    End Get
    Set(ByVal value As String)
      Me.sourceField = value
      Me.RaisePropertyChanged("Source")
    End Set
  End Property

  '''<remarks/>
  Public Property Code() As Integer
    Get
      Return Me.codeField
    End Get
    Set(ByVal value As Integer)
      Me.codeField = value
      ' Setting Code alone leaves CodeSpecified unchanged, so Code is still omitted on write until
      ' the flag is set.
      Me.RaisePropertyChanged("Code")
    End Set
  End Property

  '''<remarks/>
  <System.Xml.Serialization.XmlIgnoreAttribute()> _
  Public Property CodeSpecified() As Boolean
    Get
      Return Me.codeFieldSpecified
    End Get
    Set(ByVal value As Boolean)
      Me.codeFieldSpecified = value
      Me.RaisePropertyChanged("CodeSpecified")
    End Set
  End Property

  '''<remarks/>
  Public Property Location() As String
    Get
      Return Me.locationField
    End Get
    Set(ByVal value As String)
      Me.locationField = value
      Me.RaisePropertyChanged("Location")
    End Set
  End Property

  '''<remarks/>
  Public Property Message() As String
    Get
      Return Me.messageField
    End Get
    Set(ByVal value As String)
      Me.messageField = value
      Me.RaisePropertyChanged("Message")
    End Set
  End Property

  Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

  Protected Sub RaisePropertyChanged(ByVal propertyName As String)
    ' Each of these classes declares its own event and raiser instead of sharing a base type, so a
    ' change to notification must be repeated in every class.
    RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
  End Sub
End Class

'''<remarks/>
<System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")> _
Public Class InsurancePaymentHistoryReportResult
  Implements System.ComponentModel.INotifyPropertyChanged

  ''' <summary>
  ''' Every member is a reference type, so any member left null is omitted when the result is
  ''' written, and missing elements come back as null when read.
  ''' </summary>
  Private headerField As InsPaymentHistoryResponseHeader

  Private searchByField As InsPaymentHistorySearchBy

  ''' <summary>
  ''' Written as a Models wrapper holding one Model element per entry. Null entries are skipped
  ''' because IsNullable is False.
  ''' </summary>
  Private modelsField As InsPaymentHistoryModels()

  Private consumerDisclosureField As InsPaymentHistoryConsumerDisclosure

  '''<remarks/>
  Public Property Header() As InsPaymentHistoryResponseHeader
    Get
      Return Me.headerField
    End Get
    Set(ByVal value As InsPaymentHistoryResponseHeader)
      Me.headerField = value
      Me.RaisePropertyChanged("Header")
    End Set
  End Property

  '''<remarks/>
  Public Property SearchBy() As InsPaymentHistorySearchBy
    Get
      Return Me.searchByField
    End Get
    Set(ByVal value As InsPaymentHistorySearchBy)
      Me.searchByField = value
      Me.RaisePropertyChanged("SearchBy")
    End Set
  End Property

  '''<remarks/>
  <System.Xml.Serialization.XmlArrayItemAttribute("Model", IsNullable:=False)> _
  Public Property Models() As InsPaymentHistoryModels()
    Get
      Return Me.modelsField
    End Get
    Set(ByVal value As InsPaymentHistoryModels())
      Me.modelsField = value
      Me.RaisePropertyChanged("Models")
    End Set
  End Property

  '''<remarks/>
  Public Property ConsumerDisclosure() As InsPaymentHistoryConsumerDisclosure
    Get
      Return Me.consumerDisclosureField
    End Get
    Set(ByVal value As InsPaymentHistoryConsumerDisclosure)
      Me.consumerDisclosureField = value
      Me.RaisePropertyChanged("ConsumerDisclosure")
    End Set
  End Property

  ''' <summary>
  ''' Raised only when Header, SearchBy, Models or ConsumerDisclosure is replaced as a whole, not
  ''' when something inside them changes.
  ''' </summary>
  Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

  Protected Sub RaisePropertyChanged(ByVal propertyName As String)
    RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
  End Sub
End Class

'''<remarks/>
<System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")> _
Public Class ItemReason
  Implements System.ComponentModel.INotifyPropertyChanged

  ''' <summary>
  ''' Code and Description carry explicit Order values 0 and 1, which fix their element sequence.
  ''' XmlSerializer requires that once one member of a type uses Order, every serialized member
  ''' does, so any new member here needs an Order too.
  ''' </summary>
  Private codeField As String

  Private descriptionField As String

  '''<remarks/>
  <System.Xml.Serialization.XmlElementAttribute(Order:=0)> _
  Public Property Code() As String
    Get
      Return Me.codeField
    End Get
    Set(ByVal value As String)
      Me.codeField = value
      Me.RaisePropertyChanged("Code")
    End Set
  End Property

  '''<remarks/>
  <System.Xml.Serialization.XmlElementAttribute(Order:=1)> _
  Public Property Description() As String
    Get
      Return Me.descriptionField
    End Get
    Set(ByVal value As String)
      Me.descriptionField = value
      Me.RaisePropertyChanged("Description")
    End Set
  End Property

  Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

  Protected Sub RaisePropertyChanged(ByVal propertyName As String)
    ' Notifications here stay local; an Item holding this reason is not told when Code or
    ' Description changes.
    RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
  End Sub
End Class

'''<remarks/>
<System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")> _
Public Class Item
  Implements System.ComponentModel.INotifyPropertyChanged

  ''' <summary>
  ''' A null ItemReason leaves the nested element out entirely, so readers must check it before
  ''' reading its Code or Description.
  ''' </summary>
  Private itemNameField As String

  Private itemStatusField As String

  Private itemReasonField As ItemReason

  '''<remarks/>
  Public Property ItemName() As String
    Get
      Return Me.itemNameField
    End Get
    Set(ByVal value As String)
      Me.itemNameField = value
      Me.RaisePropertyChanged("ItemName")
    End Set
  End Property

  '''<remarks/>
  Public Property ItemStatus() As String
    Get
      Return Me.itemStatusField
    End Get
    Set(ByVal value As String)
      ' The status is kept as free text with no fixed set of values checked here.
      Me.itemStatusField = value
      Me.RaisePropertyChanged("ItemStatus")
    End Set
  End Property

  '''<remarks/>
  Public Property ItemReason() As ItemReason
    Get
      Return Me.itemReasonField
    End Get
    Set(ByVal value As ItemReason)
      Me.itemReasonField = value
      Me.RaisePropertyChanged("ItemReason")
    End Set
  End Property

  Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

  Protected Sub RaisePropertyChanged(ByVal propertyName As String)
    RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
  End Sub
End Class

'''<remarks/>
<System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")> _
Public Class Parameter
  Implements System.ComponentModel.INotifyPropertyChanged

  ''' <summary>
  ''' Both members carry an Order, just like ItemReason, so any member added later must also have
  ''' one or serialization of this type fails.
  ''' </summary>
  Private nameField As String

  ''' <summary>
  ''' Written as a Values element with one Value child per string. An empty array yields an empty
  ''' Values element, a null array omits it, and null strings inside are skipped because IsNullable
  ''' is False.
  ''' </summary>
  Private valuesField As String()

  '''<remarks/>
  <System.Xml.Serialization.XmlElementAttribute(Order:=0)> _
  Public Property Name() As String
    Get
      Return Me.nameField
    End Get
    Set(ByVal value As String)
      Me.nameField = value
      Me.RaisePropertyChanged("Name")
    End Set
  End Property

  '''<remarks/>
  <System.Xml.Serialization.XmlArrayAttribute(Order:=1), _
   System.Xml.Serialization.XmlArrayItemAttribute("Value", IsNullable:=False)> _
  Public Property Values() As String()
    Get
      Return Me.valuesField
    End Get
    Set(ByVal value As String())
      ' The array is kept by reference, so editing an entry in place raises no event; only
      ' assigning a new array does.
      Me.valuesField = value
      Me.RaisePropertyChanged("Values")
    End Set
  End Property

  Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

  Protected Sub RaisePropertyChanged(ByVal propertyName As String)
    ' The sender is the Parameter itself, so a handler shared across several parameters can tell
    ' them apart by Name.
    RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
  End Sub
End Class

End Namespace
