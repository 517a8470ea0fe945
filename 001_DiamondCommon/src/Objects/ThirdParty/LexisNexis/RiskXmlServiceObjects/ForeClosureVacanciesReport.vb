' Defines a tree of XML-serializable data classes that all share the
' urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1 namespace, rooted at InsForeclosureVacancyResult.
' The root holds a TransactionCap, a ForeclosureVacanciesInputCleanedReport (an
' InsForeclosureVacancyInputEcho plus a cleaned AddressType), a
' ForeclosureVacanciesInteractiveReport with foreclosure and vacancy values (two of them Duration2
' objects), and a TransactionDetailsEx. The classes only store state. Each setter stores its value
' and then raises INotifyPropertyChanged.PropertyChanged, so bound views or listeners see every
' assignment. No call order is required, and XmlSerializer fills each object through these same
' public setters.
Option Strict On
Option Explicit On


Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects
    <  _
   Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
   Global.System.SerializableAttribute(),  _
   Global.System.Diagnostics.DebuggerStepThroughAttribute(),  _
   Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
   Global.System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Partial Public Class InsForeclosureVacancyResult
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Stays Nothing until assigned, and XmlSerializer leaves it Nothing when the element is
        ''' missing from the XML, so readers must check for Nothing before reaching into Maximum or
        ''' Count.
        ''' </summary>
        Private transactionCapField As TransactionCap

        Private inputCleanedField As ForeclosureVacanciesInputCleanedReport

        Private interactiveField As ForeclosureVacanciesInteractiveReport

        Private transactionDetailsExField As TransactionDetailsEx

        ''' <summary>
        ''' Every setter in these classes raises PropertyChanged without comparing old and new
        ''' values. Assigning the same object twice therefore notifies listeners twice.
        ''' </summary>
        Public Property TransactionCap() As TransactionCap
            Get
                Return Me.transactionCapField
            End Get
            Set(value As TransactionCap)
                Me.transactionCapField = value
                ' The literal must equal the property name exactly. Bindings filter on this
                ' string, so renaming the property without updating the string silently stops
                ' their updates.
                Me.RaisePropertyChanged("TransactionCap")
            End Set
        End Property

        ''' <summary>
        ''' Holds the echoed request together with the cleaned address. Nothing in this code fills
        ''' it from the request; it is filled only by assignment or deserialization.
        ''' </summary>
        Public Property InputCleaned() As ForeclosureVacanciesInputCleanedReport
            Get
                Return Me.inputCleanedField
            End Get
            Set(value As ForeclosureVacanciesInputCleanedReport)
                Me.inputCleanedField = value
                Me.RaisePropertyChanged("InputCleaned")
            End Set
        End Property

        Public Property Interactive() As ForeclosureVacanciesInteractiveReport
            Get
                Return Me.interactiveField
            End Get
            Set(value As ForeclosureVacanciesInteractiveReport)
                Me.interactiveField = value
                Me.RaisePropertyChanged("Interactive")
            End Set
        End Property

        Public Property TransactionDetailsEx() As TransactionDetailsEx
            Get
                Return Me.transactionDetailsExField
            End Get
            Set(value As TransactionDetailsEx)
                Me.transactionDetailsExField = value
                Me.RaisePropertyChanged("TransactionDetailsEx")
            End Set
        End Property

        ''' <summary>
        ''' Visual Basic backs this event with a hidden field named PropertyChangedEvent, which
        ''' RaisePropertyChanged reads directly because a VB event cannot be invoked like a delegate
        ''' from outside RaiseEvent.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(propertyName As [String])
            ' Copying the delegate to a local before the Nothing check means a handler removed on
            ' another thread between the check and the call cannot turn the invocation into a null
            ' reference.
            Dim propertyChanged__1 As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If propertyChanged__1 IsNot Nothing Then
                propertyChanged__1(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class

    <  _
   Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
   Global.System.SerializableAttribute(),  _
   Global.System.Diagnostics.DebuggerStepThroughAttribute(),  _
   Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
   Global.System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Partial Public Class TransactionCap
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' An Integer defaults to 0, so 0 alone cannot tell a real maximum of zero from a missing
        ''' element. MaximumSpecified carries that distinction.
        ''' </summary>
        Private maximumField As Integer

        ''' <summary>
        ''' Backing flag for MaximumSpecified. It starts False, so a newly constructed
        ''' TransactionCap serializes without a Maximum element until the flag is set.
        ''' </summary>
        Private maximumFieldSpecified As Boolean

        Private countField As Integer

        Private countFieldSpecified As Boolean

        ''' <summary>
        ''' The explicit False initializer matches the DefaultValue attribute on AllowAboveMax, so
        ''' an object deserialized from XML without that element still reads False.
        ''' </summary>
        Private allowAboveMaxField As Boolean = False

        Public Property Maximum() As Integer
            Get
                Return Me.maximumField
            End Get
            Set(value As Integer)
                Me.maximumField = value
                Me.RaisePropertyChanged("Maximum")
            End Set
        End Property

        ''' <summary>
        ''' XmlSerializer pairs a XxxSpecified property with Xxx by name. When this is False,
        ''' Maximum is left out of the XML even if it holds, say, 50. When reading XML that contains
        ''' Maximum, the serializer sets this to True. Setting Maximum alone does not set this flag.
        ''' </summary>
        <  _
       Global.System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property MaximumSpecified() As Boolean
            Get
                Return Me.maximumFieldSpecified
            End Get
            Set(value As Boolean)
                Me.maximumFieldSpecified = value
                Me.RaisePropertyChanged("MaximumSpecified")
            End Set
        End Property

        ''' <summary>
        ''' Same pattern as Maximum: for Count = 0 to reach the XML, CountSpecified must also be
        ''' True, otherwise the element is dropped.
        ''' </summary>
        Public Property Count() As Integer
            Get
                Return Me.countField
            End Get
            Set(value As Integer)
                Me.countField = value
                Me.RaisePropertyChanged("Count")
            End Set
        End Property

        ''' <summary>
        ''' XmlIgnore keeps the flag itself out of the XML; it only steers whether Count is written
        ''' and records whether Count was read.
        ''' </summary>
        <  _
       Global.System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property CountSpecified() As Boolean
            Get
                Return Me.countFieldSpecified
            End Get
            Set(value As Boolean)
                Me.countFieldSpecified = value
                Me.RaisePropertyChanged("CountSpecified")
            End Set
        End Property

        ''' <summary>
        ''' With DefaultValue(False), XmlSerializer writes the AllowAboveMax element only when the
        ''' value is True. A False value is omitted and restored on reading from the field
        ''' initializer.
        ''' </summary>
        <  _
       Global.System.ComponentModel.DefaultValueAttribute(False)>
        Public Property AllowAboveMax() As Boolean
            Get
                Return Me.allowAboveMaxField
            End Get
            Set(value As Boolean)
                Me.allowAboveMaxField = value
                Me.RaisePropertyChanged("AllowAboveMax")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Each class carries its own copy of this helper. Editing one copy leaves the others
        ''' unchanged, and being Protected it is reachable only from the class and its subclasses.
        ''' </summary>
        Protected Sub RaisePropertyChanged(propertyName As [String])
            Dim propertyChanged__1 As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If propertyChanged__1 IsNot Nothing Then
                propertyChanged__1(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class

    <  _
   Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
   Global.System.SerializableAttribute(),  _
   Global.System.Diagnostics.DebuggerStepThroughAttribute(),  _
   Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
   Global.System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Partial Public Class ForeclosureVacanciesInputCleanedReport
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Echo of the submitted request as a separate object. It is not linked to
        ''' inputCleanedAddressField, so the two addresses can differ and neither is derived from
        ''' the other here.
        ''' </summary>
        Private inputEchoField As InsForeclosureVacancyInputEcho

        ''' <summary>
        ''' Cleaned form of the input address. It is stored as given; no cleaning happens in this
        ''' code.
        ''' </summary>
        Private inputCleanedAddressField As AddressType

        Public Property InputEcho() As InsForeclosureVacancyInputEcho
            Get
                Return Me.inputEchoField
            End Get
            Set(value As InsForeclosureVacancyInputEcho)
                Me.inputEchoField = value
                Me.RaisePropertyChanged("InputEcho")
            End Set
        End Property

        Public Property InputCleanedAddress() As AddressType
            Get
                Return Me.inputCleanedAddressField
            End Get
            Set(value As AddressType)
                Me.inputCleanedAddressField = value
                Me.RaisePropertyChanged("InputCleanedAddress")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(propertyName As [String])
            Dim propertyChanged__1 As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If propertyChanged__1 IsNot Nothing Then
                propertyChanged__1(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class

    <  _
   Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
   Global.System.SerializableAttribute(),  _
   Global.System.Diagnostics.DebuggerStepThroughAttribute(),  _
   Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
   Global.System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Partial Public Class InsForeclosureVacancyInputEcho
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' All string members of the echo are stored without trimming or validation. Nothing and an
        ''' empty string are kept distinct, and XmlSerializer omits an element whose string is
        ''' Nothing.
        ''' </summary>
        Private uniqueIdField As String

        Private serviceTypeField As String

        Private nameField As Name

        ''' <summary>
        ''' NameID and AddressID are plain strings kept beside Name and Address. No code here checks
        ''' that an ID matches its object.
        ''' </summary>
        Private nameIDField As String

        Private addressField As AddressType

        Private addressIDField As String

        Public Property UniqueId() As String
            Get
                Return Me.uniqueIdField
            End Get
            Set(value As String)
                Me.uniqueIdField = value
                Me.RaisePropertyChanged("UniqueId")
            End Set
        End Property

        Public Property ServiceType() As String
            Get
                Return Me.serviceTypeField
            End Get
            Set(value As String)
                Me.serviceTypeField = value
                Me.RaisePropertyChanged("ServiceType")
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

        Public Property NameID() As String
            Get
                Return Me.nameIDField
            End Get
            Set(value As String)
                Me.nameIDField = value
                Me.RaisePropertyChanged("NameID")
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

        Public Property AddressID() As String
            Get
                Return Me.addressIDField
            End Get
            Set(value As String)
                Me.addressIDField = value
                Me.RaisePropertyChanged("AddressID")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(propertyName As [String])
            Dim propertyChanged__1 As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If propertyChanged__1 IsNot Nothing Then
                propertyChanged__1(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class

    <  _
   Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
   Global.System.SerializableAttribute(),  _
   Global.System.Diagnostics.DebuggerStepThroughAttribute(),  _
   Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
   Global.System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Partial Public Class ForeclosureVacanciesInteractiveReport
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' The foreclosure flags and counts in this report are kept as raw strings, so callers must
        ''' parse or compare them themselves.
        ''' </summary>
        Private foreclosureTwelveMonthField As String

        Private foreclosureTypeField As String

        Private foreclosureTypeDescriptionField As String

        ''' <summary>
        ''' A Date is a value type with no Specified companion. When the element is missing it stays
        ''' at Date.MinValue (1/1/0001), and it is always written on serialization, so callers
        ''' should treat MinValue as absent.
        ''' </summary>
        Private foreclosureDateField As [Date]

        ''' <summary>
        ''' A count kept as text, e.g. "3". Convert it with Integer.TryParse rather than CInt,
        ''' because Option Strict forbids implicit conversion and an empty or Nothing value would
        ''' make CInt throw.
        ''' </summary>
        Private foreclosureCountTwelveMonthField As String

        Private potentiallyVacantField As String

        ''' <summary>
        ''' Same rule as foreclosureDateField: an absent first-seen date reads as Date.MinValue
        ''' rather than Nothing.
        ''' </summary>
        Private vacancyFirstSeenField As [Date]

        Private vacancyCountField As String

        ''' <summary>
        ''' The current and maximum vacancy durations are separate Duration2 objects that may each
        ''' be Nothing. Nothing here checks that the current duration is no longer than the maximum.
        ''' </summary>
        Private vacancyCurrentDurationField As Duration2

        Private vacancyMaxDurationField As Duration2

        Public Property ForeclosureTwelveMonth() As String
            Get
                Return Me.foreclosureTwelveMonthField
            End Get
            Set(value As String)
                Me.foreclosureTwelveMonthField = value
                Me.RaisePropertyChanged("ForeclosureTwelveMonth")
            End Set
        End Property

        Public Property ForeclosureType() As String
            Get
                Return Me.foreclosureTypeField
            End Get
            Set(value As String)
                Me.foreclosureTypeField = value
                Me.RaisePropertyChanged("ForeclosureType")
            End Set
        End Property

        Public Property ForeclosureTypeDescription() As String
            Get
                Return Me.foreclosureTypeDescriptionField
            End Get
            Set(value As String)
                Me.foreclosureTypeDescriptionField = value
                Me.RaisePropertyChanged("ForeclosureTypeDescription")
            End Set
        End Property

        Public Property ForeclosureDate() As [Date]
            Get
                Return Me.foreclosureDateField
            End Get
            Set(value As [Date])
                Me.foreclosureDateField = value
                Me.RaisePropertyChanged("ForeclosureDate")
            End Set
        End Property

        Public Property ForeclosureCountTwelveMonth() As String
            Get
                Return Me.foreclosureCountTwelveMonthField
            End Get
            Set(value As String)
                Me.foreclosureCountTwelveMonthField = value
                Me.RaisePropertyChanged("ForeclosureCountTwelveMonth")
            End Set
        End Property

        Public Property PotentiallyVacant() As String
            Get
                Return Me.potentiallyVacantField
            End Get
            Set(value As String)
                Me.potentiallyVacantField = value
                Me.RaisePropertyChanged("PotentiallyVacant")
            End Set
        End Property

        Public Property VacancyFirstSeen() As [Date]
            Get
                Return Me.vacancyFirstSeenField
            End Get
            Set(value As [Date])
                Me.vacancyFirstSeenField = value
                Me.RaisePropertyChanged("VacancyFirstSeen")
            End Set
        End Property

        ''' <summary>
        ''' Read VacancyCount as text in the same way as ForeclosureCountTwelveMonth: parse with
        ''' TryParse before doing arithmetic.
        ''' </summary>
        Public Property VacancyCount() As String
            Get
                Return Me.vacancyCountField
            End Get
            Set(value As String)
                Me.vacancyCountField = value
                Me.RaisePropertyChanged("VacancyCount")
            End Set
        End Property

        Public Property VacancyCurrentDuration() As Duration2
            Get
                Return Me.vacancyCurrentDurationField
            End Get
            Set(value As Duration2)
                Me.vacancyCurrentDurationField = value
                Me.RaisePropertyChanged("VacancyCurrentDuration")
            End Set
        End Property

        ''' <summary>
        ''' Shares the Duration2 type with VacancyCurrentDuration, so a change to Duration2 affects
        ''' both values.
        ''' </summary>
        Public Property VacancyMaxDuration() As Duration2
            Get
                Return Me.vacancyMaxDurationField
            End Get
            Set(value As Duration2)
                Me.vacancyMaxDurationField = value
                Me.RaisePropertyChanged("VacancyMaxDuration")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(propertyName As [String])
            Dim propertyChanged__1 As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If propertyChanged__1 IsNot Nothing Then
                propertyChanged__1(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class

    <  _
   Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
   Global.System.SerializableAttribute(),  _
   Global.System.Diagnostics.DebuggerStepThroughAttribute(),  _
   Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
   Global.System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Partial Public Class Duration2
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Years, months and days are three independent strings with no normalization. For example,
        ''' Years "1", Months "14", Days "3" is kept exactly as given rather than carried into "2",
        ''' "2", "3". Totalling a duration means parsing each part, and any part may be Nothing.
        ''' </summary>
        Private yearsField As String

        Private monthsField As String

        Private daysField As String

        Public Property Years() As String
            Get
                Return Me.yearsField
            End Get
            Set(value As String)
                Me.yearsField = value
                Me.RaisePropertyChanged("Years")
            End Set
        End Property

        Public Property Months() As String
            Get
                Return Me.monthsField
            End Get
            Set(value As String)
                Me.monthsField = value
                Me.RaisePropertyChanged("Months")
            End Set
        End Property

        Public Property Days() As String
            Get
                Return Me.daysField
            End Get
            Set(value As String)
                Me.daysField = value
                Me.RaisePropertyChanged("Days")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(propertyName As [String])
            Dim propertyChanged__1 As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            ' Handlers run synchronously on the thread that called the setter, so a slow or
            ' throwing handler delays or aborts that assignment, including assignments made by
            ' XmlSerializer during deserialization.
            If propertyChanged__1 IsNot Nothing Then
                propertyChanged__1(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
End Namespace
