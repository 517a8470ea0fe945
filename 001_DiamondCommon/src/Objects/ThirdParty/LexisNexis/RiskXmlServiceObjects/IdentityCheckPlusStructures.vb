' Holds the XML-serializable data types for an identity-check response, all in one XML namespace.
' They cover dates kept as year, month and day strings, name/address/phone summaries, verification
' index structures with risk indicators and follow-up actions, corrected input, new area codes and
' reverse-phone identity. Values arrive through XmlSerializer or the property setters, and each
' setter stores the value and then raises PropertyChanged with that property's own name. The
' integer members are paired with XmlIgnore'd Specified flags that decide whether the integer
' appears in the XML. The verification structures nest arrays of SequencedRiskIndicator and
' RiskIndicator, and several classes reference the Name, AddressType and Date types.
Imports System.ComponentModel
Imports System.Xml.Serialization

Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects
''' <summary>
''' The XmlType namespace is the namespace the serializer writes and expects for this type's
''' content. All nine classes here carry the same value, so a change made to one class alone would
''' leave it out of step with the others.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1"),  _
 Serializable()>  _
Public Class MaskableDate
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Year, month and day are kept as separate strings rather than one DateTime, so any part can
    ''' be absent. A part left as Nothing is omitted from the XML instead of being written as a
    ''' default value.
    ''' </summary>
    Private yearField As String
    
    Private monthField As String
    
    Private dayField As String
    
    Public Property Year() As String
        Get
            Return Me.yearField
        End Get
        Set
            ' The field is written before the event is raised, so a handler that reads Year back
            ' sees the new value.
            Me.yearField = value
            ' No equality check is made, so assigning the same value again still raises
            ' PropertyChanged.
            Me.RaisePropertyChanged("Year")
        End Set
    End Property
    
    Public Property Month() As String
        Get
            Return Me.monthField
        End Get
        Set
            Me.monthField = value
            Me.RaisePropertyChanged("Month")
        End Set
    End Property
    
    Public Property Day() As String
        Get
            Return Me.dayField
        End Get
        Set
            Me.dayField = value
            Me.RaisePropertyChanged("Day")
        End Set
    End Property
    
    ''' <summary>
    ''' This is the single notification point for every property of the class. Listeners get the
    ''' sender and the changed property's name, not the old or new value.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' RaiseEvent does nothing when no handler is attached, so objects filled during
    ''' deserialization need no listeners. The name passed must match the property name exactly,
    ''' because binding code matches on that string. Renaming a property without updating its
    ''' literal silently breaks its notifications. The method is Protected, so a derived class can
    ''' raise the event for its own members.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1"),  _
 Serializable()>  _
Public Class NameAddressPhone
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' All three values are plain strings with no validation, so whatever text the XML carries is
    ''' stored as is.
    ''' </summary>
    Private summaryField As String
    
    Private typeField As String
    
    Private statusField As String
    
    Public Property Summary() As String
        Get
            Return Me.summaryField
        End Get
        Set
            Me.summaryField = value
            Me.RaisePropertyChanged("Summary")
        End Set
    End Property
    
    Public Property Type() As String
        Get
            Return Me.typeField
        End Get
        Set
            Me.typeField = value
            Me.RaisePropertyChanged("Type")
        End Set
    End Property
    
    Public Property Status() As String
        Get
            Return Me.statusField
        End Get
        Set
            Me.statusField = value
            Me.RaisePropertyChanged("Status")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Serializable allows runtime serialization of these objects in addition to XML. It does not
''' change what XmlSerializer writes.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1"),  _
 Serializable()>  _
Public Class ComprehensiveVerificationStruct
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Integer is a value type that defaults to 0, so this field alone cannot tell a real index of
    ''' 0 from a missing element. The Specified flag beside it carries that difference.
    ''' </summary>
    Private comprehensiveVerificationIndexField As Integer
    
    Private comprehensiveVerificationIndexFieldSpecified As Boolean
    
    Private riskIndicatorsField() As SequencedRiskIndicator
    
    Private potentialFollowupActionsField() As RiskIndicator
    
    Public Property ComprehensiveVerificationIndex() As Integer
        Get
            Return Me.comprehensiveVerificationIndexField
        End Get
        Set
            ' Setting the index does not touch ComprehensiveVerificationIndexSpecified, and each
            ' of the two setters raises its own notification.
            Me.comprehensiveVerificationIndexField = value
            Me.RaisePropertyChanged("ComprehensiveVerificationIndex")
        End Set
    End Property
    
    ''' <summary>
    ''' XmlSerializer treats a Boolean named after a member plus Specified as that member's presence
    ''' flag. When the flag is false the index element is not written. When reading, the serializer
    ''' sets it to true only if the element appears. XmlIgnore keeps the flag itself out of the XML.
    ''' Code that assigns an index for output must also set this to true, or the value is dropped.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property ComprehensiveVerificationIndexSpecified() As Boolean
        Get
            Return Me.comprehensiveVerificationIndexFieldSpecified
        End Get
        Set
            Me.comprehensiveVerificationIndexFieldSpecified = value
            Me.RaisePropertyChanged("ComprehensiveVerificationIndexSpecified")
        End Set
    End Property
    
    ''' <summary>
    ''' The array is written inside a RiskIndicators wrapper element, with one RiskIndicator child
    ''' per entry. Because IsNullable is false, Nothing entries are skipped rather than written as
    ''' nil elements. A Nothing array omits the wrapper, while an empty array writes an empty
    ''' wrapper.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItemAttribute("RiskIndicator", IsNullable:=false)>  _
    Public Property RiskIndicators() As SequencedRiskIndicator()
        Get
            Return Me.riskIndicatorsField
        End Get
        Set
            Me.riskIndicatorsField = value
            Me.RaisePropertyChanged("RiskIndicators")
        End Set
    End Property
    
    ''' <summary>
    ''' Follow-up actions reuse RiskIndicator, which has no Sequence, and each entry is written as a
    ''' FollowupAction element. The XML child name therefore differs from the class name.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItemAttribute("FollowupAction", IsNullable:=false)>  _
    Public Property PotentialFollowupActions() As RiskIndicator()
        Get
            Return Me.potentialFollowupActionsField
        End Get
        Set
            Me.potentialFollowupActionsField = value
            Me.RaisePropertyChanged("PotentialFollowupActions")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1"),  _
 Serializable()>  _
Public Class SequencedRiskIndicator
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' This holds the same code and description pair as RiskIndicator plus an optional Sequence.
    ''' The two classes share no base type, so an instance of one cannot be placed in an array of
    ''' the other.
    ''' </summary>
    Private riskCodeField As String
    
    Private descriptionField As String
    
    Private sequenceField As Integer
    
    ''' <summary>
    ''' As with the verification index, a Sequence value, including 0, reaches the XML only when
    ''' SequenceSpecified is true. Nothing in this class keeps the two in step.
    ''' </summary>
    Private sequenceFieldSpecified As Boolean
    
    Public Property RiskCode() As String
        Get
            Return Me.riskCodeField
        End Get
        Set
            Me.riskCodeField = value
            Me.RaisePropertyChanged("RiskCode")
        End Set
    End Property
    
    Public Property Description() As String
        Get
            Return Me.descriptionField
        End Get
        Set
            Me.descriptionField = value
            Me.RaisePropertyChanged("Description")
        End Set
    End Property
    
    Public Property Sequence() As Integer
        Get
            Return Me.sequenceField
        End Get
        Set
            ' Sequence is stored as given, with no check for range, ordering or duplicates against
            ' other indicators in the same array.
            Me.sequenceField = value
            Me.RaisePropertyChanged("Sequence")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property SequenceSpecified() As Boolean
        Get
            Return Me.sequenceFieldSpecified
        End Get
        Set
            Me.sequenceFieldSpecified = value
            Me.RaisePropertyChanged("SequenceSpecified")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1"),  _
 Serializable()>  _
Public Class RiskIndicator
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' RiskCode and Description are independent strings, and a Nothing value for either is left out
    ''' when serialized.
    ''' </summary>
    Private riskCodeField As String
    
    Private descriptionField As String
    
    Public Property RiskCode() As String
        Get
            Return Me.riskCodeField
        End Get
        Set
            Me.riskCodeField = value
            Me.RaisePropertyChanged("RiskCode")
        End Set
    End Property
    
    Public Property Description() As String
        Get
            Return Me.descriptionField
        End Get
        Set
            Me.descriptionField = value
            Me.RaisePropertyChanged("Description")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' This type carries the same four members as ComprehensiveVerificationStruct plus Name, but it
''' does not inherit from it. Code handling both must treat them as separate types.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1"),  _
 Serializable()>  _
Public Class CustomComprehensiveVerificationStruct
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private comprehensiveVerificationIndexField As Integer
    
    Private comprehensiveVerificationIndexFieldSpecified As Boolean
    
    ''' <summary>
    ''' The element names for these arrays come from the attributes on the properties below, so they
    ''' serialize exactly as in ComprehensiveVerificationStruct.
    ''' </summary>
    Private riskIndicatorsField() As SequencedRiskIndicator
    
    Private potentialFollowupActionsField() As RiskIndicator
    
    Private nameField As String
    
    Public Property ComprehensiveVerificationIndex() As Integer
        Get
            Return Me.comprehensiveVerificationIndexField
        End Get
        Set
            Me.comprehensiveVerificationIndexField = value
            Me.RaisePropertyChanged("ComprehensiveVerificationIndex")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property ComprehensiveVerificationIndexSpecified() As Boolean
        Get
            Return Me.comprehensiveVerificationIndexFieldSpecified
        End Get
        Set
            Me.comprehensiveVerificationIndexFieldSpecified = value
            Me.RaisePropertyChanged("ComprehensiveVerificationIndexSpecified")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlArrayItemAttribute("RiskIndicator", IsNullable:=false)>  _
    Public Property RiskIndicators() As SequencedRiskIndicator()
        Get
            Return Me.riskIndicatorsField
        End Get
        Set
            Me.riskIndicatorsField = value
            Me.RaisePropertyChanged("RiskIndicators")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlArrayItemAttribute("FollowupAction", IsNullable:=false)>  _
    Public Property PotentialFollowupActions() As RiskIndicator()
        Get
            Return Me.potentialFollowupActionsField
        End Get
        Set
            Me.potentialFollowupActionsField = value
            Me.RaisePropertyChanged("PotentialFollowupActions")
        End Set
    End Property
    
    ''' <summary>
    ''' Name is declared after the arrays, and XmlSerializer writes elements in declaration order,
    ''' so it comes last in the output. Moving the declaration moves the element.
    ''' </summary>
    Public Property Name() As String
        Get
            Return Me.nameField
        End Get
        Set
            Me.nameField = value
            Me.RaisePropertyChanged("Name")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1"),  _
 Serializable()>  _
Public Class InputCorrected
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' This field is of the Name type, not a string. Inside the class the property and the type
    ''' share one identifier, and the As clause resolves to the type.
    ''' </summary>
    Private nameField As Name
    
    Private addressField As AddressType
    
    ''' <summary>
    ''' SSN and HomePhone are stored as the raw strings from the XML, with no format check or
    ''' masking in this class.
    ''' </summary>
    Private sSNField As String
    
    Private homePhoneField As String
    
    ''' <summary>
    ''' The brackets make Date an ordinary identifier, so this refers to a type named Date rather
    ''' than the built-in Date keyword that maps to System.DateTime. That type's members decide how
    ''' DOB is written.
    ''' </summary>
    Private dOBField As [Date]
    
    Public Property Name() As Name
        Get
            Return Me.nameField
        End Get
        Set
            Me.nameField = value
            Me.RaisePropertyChanged("Name")
        End Set
    End Property
    
    Public Property Address() As AddressType
        Get
            Return Me.addressField
        End Get
        Set
            Me.addressField = value
            Me.RaisePropertyChanged("Address")
        End Set
    End Property
    
    Public Property SSN() As String
        Get
            Return Me.sSNField
        End Get
        Set
            Me.sSNField = value
            Me.RaisePropertyChanged("SSN")
        End Set
    End Property
    
    Public Property HomePhone() As String
        Get
            Return Me.homePhoneField
        End Get
        Set
            Me.homePhoneField = value
            Me.RaisePropertyChanged("HomePhone")
        End Set
    End Property
    
    Public Property DOB() As [Date]
        Get
            Return Me.dOBField
        End Get
        Set
            ' A reference-typed DOB left as Nothing is omitted when serialized. Setting it raises
            ' DOB even if the same instance is assigned again.
            Me.dOBField = value
            Me.RaisePropertyChanged("DOB")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1"),  _
 Serializable()>  _
Public Class NewAreaCode
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' AreaCode stays a string, so the text is kept exactly as received, including any leading
    ''' characters a number type would drop.
    ''' </summary>
    Private areaCodeField As String
    
    ''' <summary>
    ''' EffectiveDate uses the same bracketed Date type as DOB, not System.DateTime.
    ''' </summary>
    Private effectiveDateField As [Date]
    
    Public Property AreaCode() As String
        Get
            Return Me.areaCodeField
        End Get
        Set
            Me.areaCodeField = value
            Me.RaisePropertyChanged("AreaCode")
        End Set
    End Property
    
    Public Property EffectiveDate() As [Date]
        Get
            Return Me.effectiveDateField
        End Get
        Set
            ' No check ties EffectiveDate to AreaCode, so either can be set or left Nothing on its
            ' own.
            Me.effectiveDateField = value
            Me.RaisePropertyChanged("EffectiveDate")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1"),  _
 Serializable()>  _
Public Class IdentityReversePhone
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' This class holds only a Name and an AddressType. Both are references that stay Nothing until
    ''' set, and a Nothing member is left out when the object is serialized.
    ''' </summary>
    Private nameField As Name
    
    Private addressField As AddressType
    
    Public Property Name() As Name
        Get
            Return Me.nameField
        End Get
        Set
            Me.nameField = value
            Me.RaisePropertyChanged("Name")
        End Set
    End Property
    
    Public Property Address() As AddressType
        Get
            Return Me.addressField
        End Get
        Set
            ' Assigning Address replaces the whole reference. Changes made later inside the
            ' assigned object raise no PropertyChanged here, only through that object's own
            ' events, if it has any.
            Me.addressField = value
            Me.RaisePropertyChanged("Address")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class
End Namespace
