' Defines data classes that the .NET XmlSerializer maps to and from elements of one XML namespace,
' nested so that RiskRollupPersonRecords holds CDRollupPersonSearchRecord entries, and each entry
' holds arrays of NameEx and AddressWithPhones along with other record types. Every class keeps
' each value in a private backing field. Each property setter writes that field and then calls the
' class's own RaisePropertyChanged, so bound listeners see every assignment. Optional Integer and
' Boolean elements are paired with an XmlIgnore'd Specified flag that the serializer reads and
' sets, and code that builds these objects by hand must set that flag itself. No class validates
' or converts values: scores, codes and census figures stay as the strings the XML carried.
Option Strict On
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects

    ''' <summary>
    ''' Holds one address with its phone records, several text fields and two dates, and is the item
    ''' type of CDRollupPersonSearchRecord.AddressesWithPhones. The XmlType namespace must match the
    ''' namespace of the incoming elements; otherwise the serializer does not recognise them and the
    ''' properties stay at their defaults.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"), _
     Serializable(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")> _
    Public Class AddressWithPhones
        Implements System.ComponentModel.INotifyPropertyChanged


        Private enhancedAddressField As EnhancedAddress

        ''' <summary>
        ''' The getter returns this same array reference rather than a copy, so replacing an element
        ''' inside it raises no PropertyChanged; only assigning a whole new array through the setter
        ''' does.
        ''' </summary>
        Private phonesField() As EnhancedPhoneInfo

        ''' <summary>
        ''' The string fields accept any text, including Nothing; nothing in this class trims,
        ''' parses or checks them.
        ''' </summary>
        Private recordTypeField As String

        Private censusAgeField As String

        Private censusIncomeField As String

        Private censusHomeValueField As String

        Private censusEducationField As String

        ''' <summary>
        ''' Date has no Specified partner, so the serializer always writes it. An unset value goes
        ''' out as Date.MinValue, and a document without the element leaves it at Date.MinValue on
        ''' read.
        ''' </summary>
        Private dateFirstSeenField As Date

        Private dateLastSeenField As Date

        ''' <summary>
        ''' Raised by RaisePropertyChanged after each setter stores its value, even when the new
        ''' value equals the old one; with no handlers attached, RaiseEvent does nothing.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Public Property EnhancedAddress() As EnhancedAddress
            Get
                Return Me.enhancedAddressField
            End Get
            Set
                Me.enhancedAddressField = Value
                Me.RaisePropertyChanged("EnhancedAddress")
            End Set
        End Property

        ''' <summary>
        ''' With IsNullable False the array is written as a Phones wrapper element with one child
        ''' per entry, named after the item type. Nothing entries are left out rather than written
        ''' as nil elements.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=False)>
        Public Property Phones() As EnhancedPhoneInfo()
            Get
                Return Me.phonesField
            End Get
            Set
                Me.phonesField = Value
                Me.RaisePropertyChanged("Phones")
            End Set
        End Property

        Public Property RecordType() As String
            Get
                Return Me.recordTypeField
            End Get
            Set
                Me.recordTypeField = Value
                Me.RaisePropertyChanged("RecordType")
            End Set
        End Property

        Public Property CensusAge() As String
            Get
                Return Me.censusAgeField
            End Get
            Set
                Me.censusAgeField = Value
                Me.RaisePropertyChanged("CensusAge")
            End Set
        End Property

        Public Property CensusIncome() As String
            Get
                Return Me.censusIncomeField
            End Get
            Set
                Me.censusIncomeField = Value
                Me.RaisePropertyChanged("CensusIncome")
            End Set
        End Property

        Public Property CensusHomeValue() As String
            Get
                Return Me.censusHomeValueField
            End Get
            Set
                Me.censusHomeValueField = Value
                Me.RaisePropertyChanged("CensusHomeValue")
            End Set
        End Property

        Public Property CensusEducation() As String
            Get
                Return Me.censusEducationField
            End Get
            Set
                Me.censusEducationField = Value
                Me.RaisePropertyChanged("CensusEducation")
            End Set
        End Property

        ''' <summary>
        ''' DateFirstSeen and DateLastSeen are set independently; nothing here checks that the first
        ''' date comes before the last.
        ''' </summary>
        Public Property DateFirstSeen() As Date
            Get
                Return Me.dateFirstSeenField
            End Get
            Set
                Me.dateFirstSeenField = Value
                Me.RaisePropertyChanged("DateFirstSeen")
            End Set
        End Property

        Public Property DateLastSeen() As Date
            Get
                Return Me.dateLastSeenField
            End Get
            Set
                Me.dateLastSeenField = Value
                Me.RaisePropertyChanged("DateLastSeen")
            End Set
        End Property

        ''' <summary>
        ''' Called by every setter. The string must match the property name exactly, so renaming a
        ''' property without also changing its string leaves listeners waiting on a name that is
        ''' never raised.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Pairs a Name object with a Gender string. CDRollupPersonSearchRecord uses this type both for
    ''' Names and for Relatives, and in XML the two differ only by their wrapper and item element
    ''' names.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"), _
     Serializable(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")> _
    Public Class NameEx
        Implements System.ComponentModel.INotifyPropertyChanged

        Private nameField As Name

        Private genderField As String

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Public Property Name() As Name
            Get
                Return Me.nameField
            End Get
            Set
                Me.nameField = Value
                Me.RaisePropertyChanged("Name")
            End Set
        End Property

        Public Property Gender() As String
            Get
                Return Me.genderField
            End Get
            Set
                Me.genderField = Value
                Me.RaisePropertyChanged("Gender")
            End Set
        End Property

        ''' <summary>
        ''' Each class has its own event and helper, so a change made inside a nested NameEx raises
        ''' the event only on that NameEx. Handlers must attach to each nested object to see its
        ''' changes.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' One person entry inside RiskRollupPersonRecords.Records. It gathers several arrays of nested
    ''' record types, scoring text, two optional value-type elements and a DLInfo object. Assigning
    ''' a property on one of the nested objects does not raise this record's PropertyChanged.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"), _
     Serializable(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")> _
    Public Class CDRollupPersonSearchRecord
        Implements System.ComponentModel.INotifyPropertyChanged

        Private uniqueIdField As String

        Private namesField() As NameEx

        Private addressesWithPhonesField() As AddressWithPhones

        Private sSNsField() As EnhancedSSNInfo

        Private relativesField() As NameEx

        Private dOBsField() As DOBInfo

        Private dODsField() As DODInfo

        ''' <summary>
        ''' Penalty and AddressScore are kept as raw strings. Any numeric comparison has to parse
        ''' them first, and an empty or missing element gives an empty string or Nothing rather than
        ''' zero.
        ''' </summary>
        Private penaltyField As String

        Private addressScoreField As String

        ''' <summary>
        ''' An Integer defaults to 0 and a Boolean defaults to False, and neither can be told apart
        ''' from a real value. The paired Specified fields record whether the element was actually
        ''' present.
        ''' </summary>
        Private sequenceNumberField As Integer

        Private sequenceNumberFieldSpecified As Boolean

        Private houseHoldMatchField As Boolean

        Private houseHoldMatchFieldSpecified As Boolean

        Private driverLicenseField As DLInfo

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Public Property UniqueId() As String
            Get
                Return Me.uniqueIdField
            End Get
            Set
                Me.uniqueIdField = Value
                Me.RaisePropertyChanged("UniqueId")
            End Set
        End Property

        ''' <summary>
        ''' Every array property in this class uses IsNullable False. A Nothing slot inside the
        ''' array is dropped on write, and a Nothing array omits its wrapper element entirely.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=False)> _
        Public Property Names() As NameEx()
            Get
                Return Me.namesField
            End Get
            Set
                Me.namesField = Value
                Me.RaisePropertyChanged("Names")
            End Set
        End Property

        <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=False)> _
        Public Property AddressesWithPhones() As AddressWithPhones()
            Get
                Return Me.addressesWithPhonesField
            End Get
            Set
                Me.addressesWithPhonesField = Value
                Me.RaisePropertyChanged("AddressesWithPhones")
            End Set
        End Property

        <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=False)> _
        Public Property SSNs() As EnhancedSSNInfo()
            Get
                Return Me.sSNsField
            End Get
            Set
                Me.sSNsField = Value
                Me.RaisePropertyChanged("SSNs")
            End Set
        End Property

        ''' <summary>
        ''' Same NameEx type as Names, but each child is written and read as a Relative element
        ''' instead of the type's default element name.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("Relative", IsNullable:=False)> _
        Public Property Relatives() As NameEx()
            Get
                Return Me.relativesField
            End Get
            Set
                Me.relativesField = Value
                Me.RaisePropertyChanged("Relatives")
            End Set
        End Property

        <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=False)> _
        Public Property DOBs() As DOBInfo()
            Get
                Return Me.dOBsField
            End Get
            Set
                Me.dOBsField = Value
                Me.RaisePropertyChanged("DOBs")
            End Set
        End Property

        <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=False)> _
        Public Property DODs() As DODInfo()
            Get
                Return Me.dODsField
            End Get
            Set
                Me.dODsField = Value
                Me.RaisePropertyChanged("DODs")
            End Set
        End Property

        Public Property Penalty() As String
            Get
                Return Me.penaltyField
            End Get
            Set
                Me.penaltyField = Value
                Me.RaisePropertyChanged("Penalty")
            End Set
        End Property

        Public Property AddressScore() As String
            Get
                Return Me.addressScoreField
            End Get
            Set
                Me.addressScoreField = Value
                Me.RaisePropertyChanged("AddressScore")
            End Set
        End Property

        ''' <summary>
        ''' The element is written only when SequenceNumberSpecified is True. For example, setting
        ''' SequenceNumber to 3 without setting the flag serializes no SequenceNumber element at
        ''' all.
        ''' </summary>
        Public Property SequenceNumber() As Integer
            Get
                Return Me.sequenceNumberField
            End Get
            Set
                Me.sequenceNumberField = Value
                Me.RaisePropertyChanged("SequenceNumber")
            End Set
        End Property

        ''' <summary>
        ''' XmlIgnore keeps this flag out of the XML itself. The serializer sets it to True when it
        ''' reads a SequenceNumber element and checks it before writing one, and the setter raises
        ''' PropertyChanged like any other property.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property SequenceNumberSpecified() As Boolean
            Get
                Return Me.sequenceNumberFieldSpecified
            End Get
            Set
                Me.sequenceNumberFieldSpecified = Value
                Me.RaisePropertyChanged("SequenceNumberSpecified")
            End Set
        End Property

        ''' <summary>
        ''' Follows the same Specified rule as SequenceNumber. Reading a document without this
        ''' element leaves both HouseHoldMatch and HouseHoldMatchSpecified False, so check the flag
        ''' before treating False as an answer.
        ''' </summary>
        Public Property HouseHoldMatch() As Boolean
            Get
                Return Me.houseHoldMatchField
            End Get
            Set
                Me.houseHoldMatchField = Value
                Me.RaisePropertyChanged("HouseHoldMatch")
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property HouseHoldMatchSpecified() As Boolean
            Get
                Return Me.houseHoldMatchFieldSpecified
            End Get
            Set
                Me.houseHoldMatchFieldSpecified = Value
                Me.RaisePropertyChanged("HouseHoldMatchSpecified")
            End Set
        End Property

        ''' <summary>
        ''' Single object, not an array. A Nothing value omits the element on write, and a missing
        ''' element leaves it Nothing on read.
        ''' </summary>
        Public Property DriverLicense() As DLInfo
            Get
                Return Me.driverLicenseField
            End Get
            Set
                Me.driverLicenseField = Value
                Me.RaisePropertyChanged("DriverLicense")
            End Set
        End Property

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Top of the nesting shown here: a subject count plus the array of person records.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"), _
     Serializable(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")> _
    Public Class RiskRollupPersonRecords
        Implements System.ComponentModel.INotifyPropertyChanged

        Private subjectTotalCountField As Integer

        Private subjectTotalCountFieldSpecified As Boolean

        Private recordsField() As CDRollupPersonSearchRecord


        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Stored separately from Records and not computed from the array length, so nothing here
        ''' keeps the two in agreement. Its element is written only when SubjectTotalCountSpecified
        ''' is True.
        ''' </summary>
        Public Property SubjectTotalCount() As Integer
            Get
                Return Me.subjectTotalCountField
            End Get
            Set
                Me.subjectTotalCountField = Value
                Me.RaisePropertyChanged("SubjectTotalCount")
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property SubjectTotalCountSpecified() As Boolean
            Get
                Return Me.subjectTotalCountFieldSpecified
            End Get
            Set
                Me.subjectTotalCountFieldSpecified = Value
                Me.RaisePropertyChanged("SubjectTotalCountSpecified")
            End Set
        End Property

        ''' <summary>
        ''' Each entry is written as a Record child inside a Records wrapper, and array order is
        ''' kept. For example, two records give two Record children in that order, and reading them
        ''' back gives Records(0) and Records(1) in the same sequence.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("Record", IsNullable:=False)> _
        Public Property Records() As CDRollupPersonSearchRecord()
            Get
                Return Me.recordsField
            End Get
            Set
                Me.recordsField = Value
                Me.RaisePropertyChanged("Records")
            End Set
        End Property

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' City and state as two separate string elements. Both stay Nothing when their elements are
    ''' absent from the XML.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"), _
     Serializable(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")> _
    Public Class RMPPhoneRegion
        Implements System.ComponentModel.INotifyPropertyChanged

        Private cityField As String

        Private stateField As String

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Public Property City() As String
            Get
                Return Me.cityField
            End Get
            Set
                Me.cityField = Value
                Me.RaisePropertyChanged("City")
            End Set
        End Property

        Public Property State() As String
            Get
                Return Me.stateField
            End Get
            Set
                Me.stateField = Value
                Me.RaisePropertyChanged("State")
            End Set
        End Property

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' A code with any number of description strings. RMPCentralOfficeCode has the identical shape,
    ''' but the two are distinct types, so an instance of one cannot be assigned where the other is
    ''' expected.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"), _
     Serializable(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")> _
    Public Class RMPSpecialServiceCode
        Implements System.ComponentModel.INotifyPropertyChanged

        Private codeField As String

        Private descriptionsField() As String

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Public Property Code() As String
            Get
                Return Me.codeField
            End Get
            Set
                Me.codeField = Value
                Me.RaisePropertyChanged("Code")
            End Set
        End Property

        ''' <summary>
        ''' Strings are written as Description children inside a Descriptions wrapper. IsNullable
        ''' False means a Nothing string in the array is skipped rather than emitted as a nil
        ''' element.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("Description", IsNullable:=False)> _
        Public Property Descriptions() As String()
            Get
                Return Me.descriptionsField
            End Get
            Set
                Me.descriptionsField = Value
                Me.RaisePropertyChanged("Descriptions")
            End Set
        End Property

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Has the same members and serialization rules as RMPSpecialServiceCode. A change to this
    ''' element shape has to be made in both classes separately.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"), _
     Serializable(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")> _
    Public Class RMPCentralOfficeCode
        Implements System.ComponentModel.INotifyPropertyChanged

        Private codeField As String

        Private descriptionsField() As String

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Public Property Code() As String
            Get
                Return Me.codeField
            End Get
            Set
                Me.codeField = Value
                Me.RaisePropertyChanged("Code")
            End Set
        End Property

        <System.Xml.Serialization.XmlArrayItemAttribute("Description", IsNullable:=False)> _
        Public Property Descriptions() As String()
            Get
                Return Me.descriptionsField
            End Get
            Set
                Me.descriptionsField = Value
                Me.RaisePropertyChanged("Descriptions")
            End Set
        End Property

        ''' <summary>
        ''' As in the other classes, this helper raises the event only for this object's own
        ''' properties.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

End Namespace
