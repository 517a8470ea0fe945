' Defines the data classes that the XmlSerializer fills from, and writes to, a result document: a
' red-flags report, sequenced scores grouped under named models, extra last names, watch-list
' entries, address and phone chronology, SSN details, reverse-phone identities and new area codes.
' Each class keeps its values in private fields behind public properties. Every setter stores the
' value and then raises PropertyChanged with the property's name, so listeners see changes made by
' code and by deserialization alike. The classes nest through typed references and arrays; for
' example, a model holds scores, and a score holds risk indices and sequenced risk indicators.
' Optional Integer and Boolean elements are paired with an XxxSpecified flag that the serializer
' both reads and sets.
#Region "Lexis Nexis"

Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),
    System.SerializableAttribute(),
    System.Diagnostics.DebuggerStepThroughAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Partial Public Class IAMRedFlagsReport
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Holds a report version number and the list of IAMRedFlag entries. Version is an Integer,
        ''' so an unset report reads 0, and only the paired flag below tells a real 0 from an absent
        ''' element.
        ''' </summary>
        Private versionField As Integer

        ''' <summary>
        ''' Backs VersionSpecified. It stays False until the serializer finds a Version element or
        ''' code sets it, and while it is False the Version element is left out when the object is
        ''' written.
        ''' </summary>
        Private versionFieldSpecified As Boolean

        ''' <summary>
        ''' Nothing until assigned, and it remains Nothing when the XML has no RedFlags element, so
        ''' callers must check for Nothing as well as for zero length before looping.
        ''' </summary>
        Private redFlagsField() As IAMRedFlag

        Public Property Version() As Integer
            Get
                Return Me.versionField
            End Get
            Set(value As Integer)
                Me.versionField = value
                ' The event is raised after the field is assigned, so a handler that reads Version
                ' back gets the new value. It fires on every set, even when the value is
                ' unchanged.
                Me.RaisePropertyChanged("Version")
            End Set
        End Property

        ''' <summary>
        ''' XmlIgnore keeps the flag itself out of the XML. The serializer still consults it by
        ''' naming convention before writing Version and sets it to True when it reads Version. Code
        ''' that sets Version by hand must also set this flag, or the value is dropped on output.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property VersionSpecified() As Boolean
            Get
                Return Me.versionFieldSpecified
            End Get
            Set(value As Boolean)
                Me.versionFieldSpecified = value
                Me.RaisePropertyChanged("VersionSpecified")
            End Set
        End Property

        ''' <summary>
        ''' The array is written as a RedFlags wrapper element with one RedFlag child per item.
        ''' Because IsNullable is False, a Nothing entry in the array produces no child element
        ''' rather than a nil-marked one.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("RedFlag", IsNullable:=False)>
        Public Property RedFlags() As IAMRedFlag()
            Get
                Return Me.redFlagsField
            End Get
            Set(value() As IAMRedFlag)
                Me.redFlagsField = value
                Me.RaisePropertyChanged("RedFlags")
            End Set
        End Property

        ''' <summary>
        ''' Visual Basic backs this event with a hidden field named PropertyChangedEvent, which
        ''' RaisePropertyChanged reads directly.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' The delegate is copied to a local first, so a handler detached on another thread
            ' between the Nothing check and the call cannot turn the call into a null reference.
            Dim propertyChangedHandler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            ' With no subscribers the call is skipped, so setters work the same whether or not
            ' anything listens.
            If (Not (propertyChangedHandler) Is Nothing) Then
                propertyChangedHandler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),
    System.SerializableAttribute(),
    System.Diagnostics.DebuggerStepThroughAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Partial Public Class IAMScoreSequenced
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Carries one score: a type label, an Integer value with its own Specified flag, a list of
        ''' name/value risk indices and a list of sequenced risk indicators. Instances sit inside
        ''' IAMModelSequenced.Scores.
        ''' </summary>
        Private typeField As String

        Private valueField As Integer

        ''' <summary>
        ''' Needed because Value defaults to 0. Without this flag, a missing score and a score of 0
        ''' would look the same after deserialization.
        ''' </summary>
        Private valueFieldSpecified As Boolean

        Private riskIndicesField() As NameValuePair

        Private riskIndicatorsField() As IAMSequencedRiskIndicator

        Public Property Type() As String
            Get
                Return Me.typeField
            End Get
            Set(value As String)
                Me.typeField = value
                Me.RaisePropertyChanged("Type")
            End Set
        End Property

        Public Property Value() As Integer
            Get
                Return Me.valueField
            End Get
            Set(value As Integer)
                ' Inside this setter the name value refers to the setter's parameter, not to the
                ' Value property, because the parameter shadows the property name. Renaming the
                ' parameter would need care so the field is not set from the property itself.
                Me.valueField = value
                Me.RaisePropertyChanged("Value")
            End Set
        End Property

        ''' <summary>
        ''' Set this to True together with Value when building a request or result in code;
        ''' otherwise the serializer omits Value even though it was assigned.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property ValueSpecified() As Boolean
            Get
                Return Me.valueFieldSpecified
            End Get
            Set(value As Boolean)
                Me.valueFieldSpecified = value
                Me.RaisePropertyChanged("ValueSpecified")
            End Set
        End Property

        ''' <summary>
        ''' Written as a RiskIndices wrapper with RiskIndex children. Nothing entries are skipped
        ''' when writing, and a missing wrapper leaves the property Nothing instead of an empty
        ''' array.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("RiskIndex", IsNullable:=False)>
        Public Property RiskIndices() As NameValuePair()
            Get
                Return Me.riskIndicesField
            End Get
            Set(value() As NameValuePair)
                Me.riskIndicesField = value
                Me.RaisePropertyChanged("RiskIndices")
            End Set
        End Property

        ''' <summary>
        ''' Written as a RiskIndicators wrapper with RiskIndicator children, following the same
        ''' rules for Nothing entries and for a missing wrapper as RiskIndices.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("RiskIndicator", IsNullable:=False)>
        Public Property RiskIndicators() As IAMSequencedRiskIndicator()
            Get
                Return Me.riskIndicatorsField
            End Get
            Set(value() As IAMSequencedRiskIndicator)
                Me.riskIndicatorsField = value
                Me.RaisePropertyChanged("RiskIndicators")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' The same local-copy pattern as in the other classes; each class has its own event
            ' and its own copy of this helper, since none share a base type apart from Object.
            Dim propertyChangedHandler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChangedHandler) Is Nothing) Then
                propertyChangedHandler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),
    System.SerializableAttribute(),
    System.Diagnostics.DebuggerStepThroughAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Partial Public Class IAMModelSequenced
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Groups the scores produced under one named model. Name is kept as the text that was
        ''' read, and no lookup or check is done on it here.
        ''' </summary>
        Private nameField As String

        Private scoresField() As IAMScoreSequenced

        Public Property Name() As String
            Get
                Return Me.nameField
            End Get
            Set(value As String)
                Me.nameField = value
                Me.RaisePropertyChanged("Name")
            End Set
        End Property

        ''' <summary>
        ''' Each IAMScoreSequenced in the array becomes a Score child of a Scores wrapper. Order in
        ''' the array is the order written, and on reading it follows document order.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("Score", IsNullable:=False)>
        Public Property Scores() As IAMScoreSequenced()
            Get
                Return Me.scoresField
            End Get
            Set(value() As IAMScoreSequenced)
                Me.scoresField = value
                ' Replacing the array raises the event, but changing an element inside the
                ' existing array does not, so listeners see only whole-array assignments.
                Me.RaisePropertyChanged("Scores")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChangedHandler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChangedHandler) Is Nothing) Then
                propertyChangedHandler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),
    System.SerializableAttribute(),
    System.Diagnostics.DebuggerStepThroughAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Partial Public Class IAMAdditionalLastName
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Pairs a last name with the date it was last seen. DateLastSeen has no Specified flag, so
        ''' it is always written. If it was never set, it goes out as the default Date value of 1
        ''' January 0001.
        ''' </summary>
        Private dateLastSeenField As Date

        Private lastNameField As String

        Public Property DateLastSeen() As Date
            Get
                Return Me.dateLastSeenField
            End Get
            Set(value As Date)
                Me.dateLastSeenField = value
                ' Raised for each assignment, including the one the serializer makes while reading
                ' the element.
                Me.RaisePropertyChanged("DateLastSeen")
            End Set
        End Property

        Public Property LastName() As String
            Get
                Return Me.lastNameField
            End Get
            Set(value As String)
                Me.lastNameField = value
                Me.RaisePropertyChanged("LastName")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChangedHandler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChangedHandler) Is Nothing) Then
                propertyChangedHandler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),
    System.SerializableAttribute(),
    System.Diagnostics.DebuggerStepThroughAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Partial Public Class IAMWatchList
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Describes one watch-list entry: table and record identifiers kept as strings, a Name, an
        ''' AddressType, a country, an entity name and an optional Integer sequence.
        ''' </summary>
        Private tableField As String

        Private recordNumberField As String

        ''' <summary>
        ''' Typed as Name, the same identifier as the property, and left Nothing when the element is
        ''' absent.
        ''' </summary>
        Private nameField As Name

        Private addressField As AddressType

        Private countryField As String

        Private entityNameField As String

        ''' <summary>
        ''' Defaults to 0. The value is meaningful only when sequenceFieldSpecified is True.
        ''' </summary>
        Private sequenceField As Integer

        ''' <summary>
        ''' False until the serializer reads a Sequence element or code sets it; while False,
        ''' Sequence is not written.
        ''' </summary>
        Private sequenceFieldSpecified As Boolean

        Public Property Table() As String
            Get
                Return Me.tableField
            End Get
            Set(value As String)
                Me.tableField = value
                Me.RaisePropertyChanged("Table")
            End Set
        End Property

        ''' <summary>
        ''' Kept as a string, not a number, so any leading zeros or non-digit characters in the
        ''' source are preserved exactly.
        ''' </summary>
        Public Property RecordNumber() As String
            Get
                Return Me.recordNumberField
            End Get
            Set(value As String)
                Me.recordNumberField = value
                Me.RaisePropertyChanged("RecordNumber")
            End Set
        End Property

        Public Property Name() As Name
            Get
                Return Me.nameField
            End Get
            Set(value As Name)
                Me.nameField = value
                Me.RaisePropertyChanged("Name")
            End Set
        End Property

        Public Property Address() As AddressType
            Get
                Return Me.addressField
            End Get
            Set(value As AddressType)
                Me.addressField = value
                Me.RaisePropertyChanged("Address")
            End Set
        End Property

        Public Property Country() As String
            Get
                Return Me.countryField
            End Get
            Set(value As String)
                Me.countryField = value
                Me.RaisePropertyChanged("Country")
            End Set
        End Property

        Public Property EntityName() As String
            Get
                Return Me.entityNameField
            End Get
            Set(value As String)
                Me.entityNameField = value
                Me.RaisePropertyChanged("EntityName")
            End Set
        End Property

        Public Property Sequence() As Integer
            Get
                Return Me.sequenceField
            End Get
            Set(value As Integer)
                Me.sequenceField = value
                Me.RaisePropertyChanged("Sequence")
            End Set
        End Property

        ''' <summary>
        ''' Hidden from the XML by XmlIgnore but read and written by the serializer by naming
        ''' convention, just like the other Specified flags in this file.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property SequenceSpecified() As Boolean
            Get
                Return Me.sequenceFieldSpecified
            End Get
            Set(value As Boolean)
                Me.sequenceFieldSpecified = value
                Me.RaisePropertyChanged("SequenceSpecified")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChangedHandler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChangedHandler) Is Nothing) Then
                propertyChangedHandler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),
    System.SerializableAttribute(),
    System.Diagnostics.DebuggerStepThroughAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Partial Public Class IAMChronologyHistory
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Records an address and a phone with the first and last dates they were seen, and an
        ''' optional best-address marker.
        ''' </summary>
        Private addressField As AddressType

        Private phoneField As String

        ''' <summary>
        ''' Neither date has a Specified flag, so both are always written. An unset date goes out as
        ''' 1 January 0001, and code comparing these dates should allow for that value.
        ''' </summary>
        Private dateFirstSeenField As Date

        Private dateLastSeenField As Date

        ''' <summary>
        ''' A plain Boolean defaults to False, so False alone cannot tell "not the best address"
        ''' from "not reported". The Specified flag below makes that distinction.
        ''' </summary>
        Private isBestAddressField As Boolean

        ''' <summary>
        ''' True only when the IsBestAddress element was read or code set it, so read IsBestAddress
        ''' only when this is True.
        ''' </summary>
        Private isBestAddressFieldSpecified As Boolean

        Public Property Address() As AddressType
            Get
                Return Me.addressField
            End Get
            Set(value As AddressType)
                Me.addressField = value
                Me.RaisePropertyChanged("Address")
            End Set
        End Property

        Public Property Phone() As String
            Get
                Return Me.phoneField
            End Get
            Set(value As String)
                Me.phoneField = value
                Me.RaisePropertyChanged("Phone")
            End Set
        End Property

        Public Property DateFirstSeen() As Date
            Get
                Return Me.dateFirstSeenField
            End Get
            Set(value As Date)
                Me.dateFirstSeenField = value
                Me.RaisePropertyChanged("DateFirstSeen")
            End Set
        End Property

        Public Property DateLastSeen() As Date
            Get
                Return Me.dateLastSeenField
            End Get
            Set(value As Date)
                Me.dateLastSeenField = value
                Me.RaisePropertyChanged("DateLastSeen")
            End Set
        End Property

        Public Property IsBestAddress() As Boolean
            Get
                Return Me.isBestAddressField
            End Get
            Set(value As Boolean)
                Me.isBestAddressField = value
                Me.RaisePropertyChanged("IsBestAddress")
            End Set
        End Property

        ''' <summary>
        ''' Setting IsBestAddress in code without setting this flag to True means the serializer
        ''' leaves IsBestAddress out of the output.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property IsBestAddressSpecified() As Boolean
            Get
                Return Me.isBestAddressFieldSpecified
            End Get
            Set(value As Boolean)
                Me.isBestAddressFieldSpecified = value
                Me.RaisePropertyChanged("IsBestAddressSpecified")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChangedHandler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChangedHandler) Is Nothing) Then
                propertyChangedHandler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),
    System.SerializableAttribute(),
    System.Diagnostics.DebuggerStepThroughAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Partial Public Class IAMSSNInfo
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Holds SSN details: the number, a validity value, the place of issue and an issue date
        ''' range. Every field is a string or a Date, so nothing here is optional in the Specified
        ''' sense.
        ''' </summary>
        Private sSNField As String

        ''' <summary>
        ''' Valid is a string, not a Boolean. Whatever text arrives is stored as is, and callers
        ''' must compare text rather than test a flag.
        ''' </summary>
        Private validField As String

        Private issuedLocationField As String

        ''' <summary>
        ''' Both issue dates are always written. If only one was supplied, the other still goes out
        ''' as the default Date value, so a range check must skip that default.
        ''' </summary>
        Private issuedStartDateField As Date

        Private issuedEndDateField As Date

        ''' <summary>
        ''' The number is stored and raised to listeners as plain text. The class does no
        ''' formatting, masking or validation.
        ''' </summary>
        Public Property SSN() As String
            Get
                Return Me.sSNField
            End Get
            Set(value As String)
                Me.sSNField = value
                Me.RaisePropertyChanged("SSN")
            End Set
        End Property

        Public Property Valid() As String
            Get
                Return Me.validField
            End Get
            Set(value As String)
                Me.validField = value
                Me.RaisePropertyChanged("Valid")
            End Set
        End Property

        Public Property IssuedLocation() As String
            Get
                Return Me.issuedLocationField
            End Get
            Set(value As String)
                Me.issuedLocationField = value
                Me.RaisePropertyChanged("IssuedLocation")
            End Set
        End Property

        Public Property IssuedStartDate() As Date
            Get
                Return Me.issuedStartDateField
            End Get
            Set(value As Date)
                Me.issuedStartDateField = value
                Me.RaisePropertyChanged("IssuedStartDate")
            End Set
        End Property

        Public Property IssuedEndDate() As Date
            Get
                Return Me.issuedEndDateField
            End Get
            Set(value As Date)
                Me.issuedEndDateField = value
                Me.RaisePropertyChanged("IssuedEndDate")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChangedHandler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChangedHandler) Is Nothing) Then
                propertyChangedHandler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),
    System.SerializableAttribute(),
    System.Diagnostics.DebuggerStepThroughAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Partial Public Class IAMIdentityReversePhone
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Pairs a Name with an AddressType. Either may be Nothing when its element is missing, so
        ''' readers should check each before going into it.
        ''' </summary>
        Private nameField As Name

        Private addressField As AddressType

        Public Property Name() As Name
            Get
                Return Me.nameField
            End Get
            Set(value As Name)
                Me.nameField = value
                Me.RaisePropertyChanged("Name")
            End Set
        End Property

        Public Property Address() As AddressType
            Get
                Return Me.addressField
            End Get
            Set(value As AddressType)
                Me.addressField = value
                ' Assigning a new AddressType raises the event. Changing fields on the existing
                ' AddressType instance does not raise it here.
                Me.RaisePropertyChanged("Address")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChangedHandler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChangedHandler) Is Nothing) Then
                propertyChangedHandler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),
    System.SerializableAttribute(),
    System.Diagnostics.DebuggerStepThroughAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Partial Public Class IAMNewAreaCode
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Records an area code with the date it takes effect. AreaCode is a string, so its text is
        ''' kept exactly as read, with no numeric parsing.
        ''' </summary>
        Private areaCodeField As String

        ''' <summary>
        ''' Always written. An unset value goes out as the default Date value, not as an absent
        ''' element.
        ''' </summary>
        Private effectiveDateField As Date

        Public Property AreaCode() As String
            Get
                Return Me.areaCodeField
            End Get
            Set(value As String)
                Me.areaCodeField = value
                Me.RaisePropertyChanged("AreaCode")
            End Set
        End Property

        Public Property EffectiveDate() As Date
            Get
                Return Me.effectiveDateField
            End Get
            Set(value As Date)
                Me.effectiveDateField = value
                Me.RaisePropertyChanged("EffectiveDate")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Copied before the Nothing check for the same reason as in every other class here: to
            ' avoid calling a handler list that was emptied in between.
            Dim propertyChangedHandler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChangedHandler) Is Nothing) Then
                propertyChangedHandler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
End Namespace

#End Region
