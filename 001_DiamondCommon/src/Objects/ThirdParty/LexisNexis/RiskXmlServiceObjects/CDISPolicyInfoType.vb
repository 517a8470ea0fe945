' Models one policy in a result: carrier details, status, dates, state and address, followed by
' wrapped lists of CDISPolicyHolderInfoType holders and CDISCoveredVehicleType vehicles.
' PolicyNumber and PolicyType are carried as attributes on the policy element. Child elements are
' written in Order 0 to 12, and PolicyStatus is an enum that is written only when
' PolicyStatusSpecified is True. Every setter assigns the field first and then raises
' PropertyChanged, so listeners see the new value; no setter validates, copies or compares its
' input.
Imports System.Diagnostics
Imports System.Xml.Serialization
Imports System.ComponentModel
Imports System.CodeDom.Compiler

Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects

    <GeneratedCodeAttribute("System.Xml", "4.8.3752.0")> _
    <SerializableAttribute()> _
    <DebuggerStepThroughAttribute()> _
    <DesignerCategoryAttribute("code")> _
    <XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")> _
    Partial Public Class CDISPolicyInfoType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' An enum field defaults to zero, so the field alone cannot show whether a status was
        ''' received; policyStatusFieldSpecified records that.
        ''' </summary>
        Private policyStatusField As PolicyStatusEnum

        Private policyStatusFieldSpecified As Boolean

        Private carrierNameField As String

        Private ambestNumberField As String

        Private naicCodeField As String

        Private primaryPolicyHolderAddressField As AddressType

        Private riskTypeField As String

        Private inceptionDateField As Date

        Private fromDateField As Date

        Private toDateField As Date

        Private cancellationReasonCodeField As String

        Private policyStateCodeField As String

        Private policyHoldersField() As CDISPolicyHolderInfoType

        Private coveredVehiclesField() As CDISCoveredVehicleType

        Private policyNumberField As String

        Private policyTypeField As String

        ''' <summary>
        ''' With PolicyStatusSpecified False, the PolicyStatus element is omitted on write even if a
        ''' status was assigned; XmlSerializer sets the flag to True when it reads the element.
        ''' </summary>
        <XmlElementAttribute(Order:=0)> _
        Public Property PolicyStatus() As PolicyStatusEnum
            Get
                Return Me.policyStatusField
            End Get
            Set(ByVal value As PolicyStatusEnum)
                Me.policyStatusField = value
                Me.RaisePropertyChanged("PolicyStatus")
            End Set
        End Property

        ''' <summary>
        ''' Assigning PolicyStatus leaves this flag untouched, so code that builds this object must
        ''' set it to True explicitly for the status to be serialized.
        ''' </summary>
        <XmlIgnoreAttribute()> _
        Public Property PolicyStatusSpecified() As Boolean
            Get
                Return Me.policyStatusFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.policyStatusFieldSpecified = value
                Me.RaisePropertyChanged("PolicyStatusSpecified")
            End Set
        End Property

        ''' <summary>
        ''' CarrierName, AmbestNumber and NaicCode are free text; an empty string is written as an
        ''' empty element, while Nothing leaves the element out.
        ''' </summary>
        <XmlElementAttribute(Order:=1)> _
        Public Property CarrierName() As String
            Get
                Return Me.carrierNameField
            End Get
            Set(ByVal value As String)
                Me.carrierNameField = value
                Me.RaisePropertyChanged("CarrierName")
            End Set
        End Property

        <XmlElementAttribute(Order:=2)> _
        Public Property AmbestNumber() As String
            Get
                Return Me.ambestNumberField
            End Get
            Set(ByVal value As String)
                Me.ambestNumberField = value
                Me.RaisePropertyChanged("AmbestNumber")
            End Set
        End Property

        <XmlElementAttribute(Order:=3)> _
        Public Property NaicCode() As String
            Get
                Return Me.naicCodeField
            End Get
            Set(ByVal value As String)
                Me.naicCodeField = value
                Me.RaisePropertyChanged("NaicCode")
            End Set
        End Property

        ''' <summary>
        ''' A nested AddressType element. Assigning it stores the caller's instance, so later
        ''' changes made through that object show up here without raising PropertyChanged.
        ''' </summary>
        <XmlElementAttribute(Order:=4)> _
        Public Property PrimaryPolicyHolderAddress() As AddressType
            Get
                Return Me.primaryPolicyHolderAddressField
            End Get
            Set(ByVal value As AddressType)
                Me.primaryPolicyHolderAddressField = value
                Me.RaisePropertyChanged("PrimaryPolicyHolderAddress")
            End Set
        End Property

        <XmlElementAttribute(Order:=5)> _
        Public Property RiskType() As String
            Get
                Return Me.riskTypeField
            End Get
            Set(ByVal value As String)
                Me.riskTypeField = value
                Me.RaisePropertyChanged("RiskType")
            End Set
        End Property

        ''' <summary>
        ''' InceptionDate, FromDate and ToDate are value types without Specified flags, so all three
        ''' are always written, falling back to DateTime.MinValue when never set.
        ''' </summary>
        <XmlElementAttribute(Order:=6)> _
        Public Property InceptionDate() As Date
            Get
                Return Me.inceptionDateField
            End Get
            Set(ByVal value As Date)
                Me.inceptionDateField = value
                Me.RaisePropertyChanged("InceptionDate")
            End Set
        End Property

        <XmlElementAttribute(Order:=7)> _
        Public Property FromDate() As Date
            Get
                Return Me.fromDateField
            End Get
            Set(ByVal value As Date)
                Me.fromDateField = value
                Me.RaisePropertyChanged("FromDate")
            End Set
        End Property

        <XmlElementAttribute(Order:=8)> _
        Public Property ToDate() As Date
            Get
                Return Me.toDateField
            End Get
            Set(ByVal value As Date)
                Me.toDateField = value
                Me.RaisePropertyChanged("ToDate")
            End Set
        End Property

        ''' <summary>
        ''' Stored independently of PolicyStatus; nothing here ties the two values together.
        ''' </summary>
        <XmlElementAttribute(Order:=9)> _
        Public Property CancellationReasonCode() As String
            Get
                Return Me.cancellationReasonCodeField
            End Get
            Set(ByVal value As String)
                Me.cancellationReasonCodeField = value
                Me.RaisePropertyChanged("CancellationReasonCode")
            End Set
        End Property

        <XmlElementAttribute(Order:=10)> _
        Public Property PolicyStateCode() As String
            Get
                Return Me.policyStateCodeField
            End Get
            Set(ByVal value As String)
                Me.policyStateCodeField = value
                Me.RaisePropertyChanged("PolicyStateCode")
            End Set
        End Property

        ''' <summary>
        ''' Each holder becomes a PolicyHolder element inside a PolicyHolders wrapper; null array
        ''' entries are skipped rather than written as nil.
        ''' </summary>
        <XmlArrayAttribute(Order:=11),  _
         XmlArrayItemAttribute("PolicyHolder", IsNullable:=false)> _
        Public Property PolicyHolders() As CDISPolicyHolderInfoType()
            Get
                Return Me.policyHoldersField
            End Get
            Set(ByVal value As CDISPolicyHolderInfoType())
                Me.policyHoldersField = value
                Me.RaisePropertyChanged("PolicyHolders")
            End Set
        End Property

        ''' <summary>
        ''' CoveredVehicles follows PolicyHolders at Order 12, with each CDISCoveredVehicleType
        ''' written as a CoveredVehicle element. Replacing an entry of the array in place raises no
        ''' event; only assigning a new array does.
        ''' </summary>
        <XmlArrayAttribute(Order:=12),  _
         XmlArrayItemAttribute("CoveredVehicle", IsNullable:=false)> _
        Public Property CoveredVehicles() As CDISCoveredVehicleType()
            Get
                Return Me.coveredVehiclesField
            End Get
            Set(ByVal value As CDISCoveredVehicleType())
                Me.coveredVehiclesField = value
                Me.RaisePropertyChanged("CoveredVehicles")
            End Set
        End Property

        ''' <summary>
        ''' XmlAttribute puts PolicyNumber on the policy element itself, so it needs no Order value,
        ''' and a Nothing value omits the attribute.
        ''' </summary>
        <XmlAttributeAttribute()> _
        Public Property PolicyNumber() As String
            Get
                Return Me.policyNumberField
            End Get
            Set(ByVal value As String)
                Me.policyNumberField = value
                Me.RaisePropertyChanged("PolicyNumber")
            End Set
        End Property

        ''' <summary>
        ''' PolicyType is likewise an attribute, and attributes are written before child elements
        ''' regardless of where the property is declared.
        ''' </summary>
        <XmlAttributeAttribute()> _
        Public Property PolicyType() As String
            Get
                Return Me.policyTypeField
            End Get
            Set(ByVal value As String)
                Me.policyTypeField = value
                Me.RaisePropertyChanged("PolicyType")
            End Set
        End Property

        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' The parameter has no ByVal, but Visual Basic passes by value by default, so this behaves
        ''' the same as the other classes' RaisePropertyChanged.
        ''' </summary>
        Protected Sub RaisePropertyChanged(propertyName As String)
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End Sub

    End Class

End Namespace
