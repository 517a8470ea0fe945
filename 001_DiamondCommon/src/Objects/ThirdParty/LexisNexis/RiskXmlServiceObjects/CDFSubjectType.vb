' Describes one person for XML exchange: name, age, SSN, date of birth, SSN indicators,
' telephones, driver's licenses, addresses and an Id attribute. Setters store the value in the
' backing field and raise PropertyChanged with the property's name.
' ClaimsDatafillDataSetType.Subjects holds arrays of these. Each telephone entry nests a
' CDFTelephoneTypeWithIndicator, which in turn holds a CDFTelephoneType.
Option Strict On
Option Explicit On


Imports System.Xml.Serialization

Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects
    
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
Public Class CDFSubjectType
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private nameField As Name
    
    Private ageField As Integer
    
    ''' <summary>
    ''' Backs AgeSpecified. If Age is set to 42 while this flag stays False, no Age element is
    ''' written. The serializer sets the flag to True when it reads an Age element.
    ''' </summary>
    Private ageFieldSpecified As Boolean
    
    Private sSNField As String
    
    ''' <summary>
    ''' DOB has no Specified flag, so it is serialized even when it was never assigned, carrying
    ''' Date.MinValue.
    ''' </summary>
    Private dOBField As [Date]
    
    Private sSNIndicatorsField() As Indicator
    
    Private telephonesField() As CDFTelephoneTypeWithIndicator
    
    Private driversLicensesField() As DriversLicense
    
    Private addressesField() As CDFSubjectAddressType
    
    Private idField As String
    
    ''' <summary>
    ''' No member in this class sets Order. None of the element members can be given one unless all
    ''' of them are, or the serializer rejects the type.
    ''' </summary>
    Public Property Name() As Name
        Get
            Return Me.nameField
        End Get
        Set
            Me.nameField = value
            Me.RaisePropertyChanged("Name")
        End Set
    End Property
    
    Public Property Age() As Integer
        Get
            Return Me.ageField
        End Get
        Set
            Me.ageField = value
            Me.RaisePropertyChanged("Age")
        End Set
    End Property
    
    <XmlIgnore()>  _
    Public Property AgeSpecified() As Boolean
        Get
            Return Me.ageFieldSpecified
        End Get
        Set
            Me.ageFieldSpecified = value
            Me.RaisePropertyChanged("AgeSpecified")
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
    
    Public Property DOB() As [Date]
        Get
            Return Me.dOBField
        End Get
        Set
            Me.dOBField = value
            Me.RaisePropertyChanged("DOB")
        End Set
    End Property
    
    ''' <summary>
    ''' The array item name is not set, so each entry is written under its type name, Indicator,
    ''' inside an SSNIndicators wrapper.
    ''' </summary>
    <XmlArrayItem(IsNullable:=false)>  _
    Public Property SSNIndicators() As Indicator()
        Get
            Return Me.sSNIndicatorsField
        End Get
        Set
            Me.sSNIndicatorsField = value
            Me.RaisePropertyChanged("SSNIndicators")
        End Set
    End Property
    
    ''' <summary>
    ''' Entries are written as Telephone elements inside a Telephones wrapper. IsNullable:=false
    ''' means null entries are not written as nil elements.
    ''' </summary>
    <XmlArrayItem("Telephone", IsNullable:=false)>  _
    Public Property Telephones() As CDFTelephoneTypeWithIndicator()
        Get
            Return Me.telephonesField
        End Get
        Set
            Me.telephonesField = value
            Me.RaisePropertyChanged("Telephones")
        End Set
    End Property
    
    <XmlArrayItem("DriversLicense", IsNullable:=false)>  _
    Public Property DriversLicenses() As DriversLicense()
        Get
            Return Me.driversLicensesField
        End Get
        Set
            Me.driversLicensesField = value
            Me.RaisePropertyChanged("DriversLicenses")
        End Set
    End Property
    
    <XmlArrayItem("Address", IsNullable:=false)>  _
    Public Property Addresses() As CDFSubjectAddressType()
        Get
            Return Me.addressesField
        End Get
        Set
            Me.addressesField = value
            Me.RaisePropertyChanged("Addresses")
        End Set
    End Property
    
    ''' <summary>
    ''' Id is written as an attribute rather than an element. A Nothing value leaves the attribute
    ''' out.
    ''' </summary>
    <XmlAttribute()>  _
    Public Property Id() As String
        Get
            Return Me.idField
        End Get
        Set
            Me.idField = value
            Me.RaisePropertyChanged("Id")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class
End Namespace
