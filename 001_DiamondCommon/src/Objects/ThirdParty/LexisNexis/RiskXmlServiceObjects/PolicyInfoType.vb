' Describes one insurance policy for XML exchange. It holds the status, carrier identifiers,
' primary holder address, inception and term dates, cancellation reason, holders and covered
' vehicles, plus the policy number and type as attributes. CDFVehicleDataType.Policies holds
' arrays of these, and each policy holds CDFPolicyHolderInfoType entries for its holders. Setters
' store the value in the backing field and raise PropertyChanged with the property's name, so
' bound views update on each assignment.
Option Strict On
Option Explicit On


Imports System.Xml.Serialization

Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects
    
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
Public Class PolicyInfoType
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private policyStatusField As PolicyStatusEnum
    
    ''' <summary>
    ''' Backs PolicyStatusSpecified. PolicyStatus is a value type with no empty state, so this flag
    ''' alone decides whether a PolicyStatus element is written. The serializer sets the flag to
    ''' True when it reads one.
    ''' </summary>
    Private policyStatusFieldSpecified As Boolean
    
    Private carrierNameField As String
    
    Private ambestNumberField As String
    
    Private naicCodeField As String
    
    Private primaryPolicyHolderAddressField As AddressType
    
    ''' <summary>
    ''' InceptionDate, FromDate and ToDate have no Specified flags. Each is always written, as
    ''' Date.MinValue if it was never assigned.
    ''' </summary>
    Private inceptionDateField As [Date]
    
    Private fromDateField As [Date]
    
    Private toDateField As [Date]
    
    Private cancellationReasonField As String
    
    Private policyHoldersField() As CDFPolicyHolderInfoType
    
    Private coveredVehiclesField() As CDFCoveredVehicleType
    
    Private policyNumberField As String
    
    Private policyTypeField As String
    
    ''' <summary>
    ''' Element members use Order 0 to 10. PolicyStatusSpecified is XmlIgnore, so it takes no slot.
    ''' A new element member needs its own Order value, or the serializer rejects the type.
    ''' </summary>
    <XmlElement(Order:=0)>  _
    Public Property PolicyStatus() As PolicyStatusEnum
        Get
            Return Me.policyStatusField
        End Get
        Set
            Me.policyStatusField = value
            Me.RaisePropertyChanged("PolicyStatus")
        End Set
    End Property
    
    ''' <summary>
    ''' Set this to True whenever PolicyStatus should be sent. For example, assigning PolicyStatus
    ''' while this stays False produces XML with no PolicyStatus element.
    ''' </summary>
    <XmlIgnore()>  _
    Public Property PolicyStatusSpecified() As Boolean
        Get
            Return Me.policyStatusFieldSpecified
        End Get
        Set
            Me.policyStatusFieldSpecified = value
            Me.RaisePropertyChanged("PolicyStatusSpecified")
        End Set
    End Property
    
    <XmlElement(Order:=1)>  _
    Public Property CarrierName() As String
        Get
            Return Me.carrierNameField
        End Get
        Set
            Me.carrierNameField = value
            Me.RaisePropertyChanged("CarrierName")
        End Set
    End Property
    
    <XmlElement(Order:=2)>  _
    Public Property AmbestNumber() As String
        Get
            Return Me.ambestNumberField
        End Get
        Set
            Me.ambestNumberField = value
            Me.RaisePropertyChanged("AmbestNumber")
        End Set
    End Property
    
    <XmlElement(Order:=3)>  _
    Public Property NaicCode() As String
        Get
            Return Me.naicCodeField
        End Get
        Set
            Me.naicCodeField = value
            Me.RaisePropertyChanged("NaicCode")
        End Set
    End Property
    
    ''' <summary>
    ''' Holds an AddressType reference. A Nothing value writes no PrimaryPolicyHolderAddress
    ''' element.
    ''' </summary>
    <XmlElement(Order:=4)>  _
    Public Property PrimaryPolicyHolderAddress() As AddressType
        Get
            Return Me.primaryPolicyHolderAddressField
        End Get
        Set
            Me.primaryPolicyHolderAddressField = value
            Me.RaisePropertyChanged("PrimaryPolicyHolderAddress")
        End Set
    End Property
    
    <XmlElement(Order:=5)>  _
    Public Property InceptionDate() As [Date]
        Get
            Return Me.inceptionDateField
        End Get
        Set
            Me.inceptionDateField = value
            Me.RaisePropertyChanged("InceptionDate")
        End Set
    End Property
    
    <XmlElement(Order:=6)>  _
    Public Property FromDate() As [Date]
        Get
            Return Me.fromDateField
        End Get
        Set
            Me.fromDateField = value
            Me.RaisePropertyChanged("FromDate")
        End Set
    End Property
    
    <XmlElement(Order:=7)>  _
    Public Property ToDate() As [Date]
        Get
            Return Me.toDateField
        End Get
        Set
            Me.toDateField = value
            Me.RaisePropertyChanged("ToDate")
        End Set
    End Property
    
    <XmlElement(Order:=8)>  _
    Public Property CancellationReason() As String
        Get
            Return Me.cancellationReasonField
        End Get
        Set
            Me.cancellationReasonField = value
            Me.RaisePropertyChanged("CancellationReason")
        End Set
    End Property
    
    ''' <summary>
    ''' Each holder is written as a PolicyHolder element inside a PolicyHolders wrapper. The
    ''' holder's own dates and search flag follow the mapping in CDFPolicyHolderInfoType.
    ''' </summary>
    <XmlArray(Order:=9),  _
     XmlArrayItem("PolicyHolder", IsNullable:=false)>  _
    Public Property PolicyHolders() As CDFPolicyHolderInfoType()
        Get
            Return Me.policyHoldersField
        End Get
        Set
            Me.policyHoldersField = value
            Me.RaisePropertyChanged("PolicyHolders")
        End Set
    End Property
    
    ''' <summary>
    ''' Each entry becomes a CoveredVehicle element inside a CoveredVehicles wrapper. A Nothing
    ''' array writes no wrapper.
    ''' </summary>
    <XmlArray(Order:=10),  _
     XmlArrayItem("CoveredVehicle", IsNullable:=false)>  _
    Public Property CoveredVehicles() As CDFCoveredVehicleType()
        Get
            Return Me.coveredVehiclesField
        End Get
        Set
            Me.coveredVehiclesField = value
            Me.RaisePropertyChanged("CoveredVehicles")
        End Set
    End Property
    
    ''' <summary>
    ''' PolicyNumber and PolicyType are attributes on the policy element. They sit outside the
    ''' ordered element sequence, so they need no Order. A Nothing value leaves the attribute out.
    ''' </summary>
    <XmlAttribute()>  _
    Public Property PolicyNumber() As String
        Get
            Return Me.policyNumberField
        End Get
        Set
            Me.policyNumberField = value
            Me.RaisePropertyChanged("PolicyNumber")
        End Set
    End Property
    
    <XmlAttribute()>  _
    Public Property PolicyType() As String
        Get
            Return Me.policyTypeField
        End Get
        Set
            Me.policyTypeField = value
            Me.RaisePropertyChanged("PolicyType")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Raises the event after each store. The property name is passed as a literal, so it must be
    ''' updated if the property is renamed.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class
End Namespace
