' Holds one hunting or fishing license record for a person: identifiers, name, home and mailing
' addresses, license date, number, type and state, birth date, personal details and any consumer
' statements. XmlSerializer maps each property to an element in the ruleplan namespace. AlsoFound
' is the only value-type member with a Specified flag, while LicenseDate and DOB have none. Every
' setter stores its value and then notifies subscribers through RaisePropertyChanged with the
' property name.
Option Explicit
Option Strict

Imports Ralrolor.RuleEngine.Common

Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects
<System.Diagnostics.DebuggerStepThrough()> _
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0")> _
<Global.System.SerializableAttribute()> _
<System.ComponentModel.DesignerCategoryAttribute("code")> _
<System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")> _
Public Class FcraInsHuntFishRecord
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private uniqueIdField As String
    
    Private lexIdField As String
    
    ''' <summary>
    ''' AlsoFound defaults to False, which looks the same as an explicit False.
    ''' alsoFoundFieldSpecified therefore records whether the element was present and decides
    ''' whether it is written.
    ''' </summary>
    Private alsoFoundField As Boolean
    
    Private alsoFoundFieldSpecified As Boolean
    
    Private nameField As Name
    
    ''' <summary>
    ''' Address and MailAddress are separate AddressGeoType instances. Nothing links or copies one
    ''' into the other, so a record with only one filled leaves the other Nothing.
    ''' </summary>
    Private addressField As AddressGeoType
    
    Private mailAddressField As AddressGeoType
    
    ''' <summary>
    ''' These Date members have no Specified flag, so XmlSerializer always writes them. An unset
    ''' LicenseDate or DOB goes out as the default Date value rather than being omitted.
    ''' </summary>
    Private licenseDateField As [Date]
    
    ''' <summary>
    ''' Reading a record that lacks a DOB element leaves this field at the default Date value.
    ''' </summary>
    Private dOBField As [Date]
    
    Private licenseNumberField As String
    
    Private licenseTypeField As String
    
    Private licenseStateField As String
    
    Private homeStateField As String
    
    Private occupationField As String
    
    Private sexField As String
    
    ''' <summary>
    ''' Kept as a string, so dashes and leading zeros in the received value are preserved exactly as
    ''' sent.
    ''' </summary>
    Private sSNField As String
    
    Private raceField As String
    
    Private consumerStatementsField() As InsConsumerStatement
    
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
    Public Property LexId() As String
        Get
            Return Me.lexIdField
        End Get
        Set
            Me.lexIdField = value
            Me.RaisePropertyChanged("LexId")
        End Set
    End Property
    
    '''<remarks/>
    Public Property AlsoFound() As Boolean
        Get
            Return Me.alsoFoundField
        End Get
        Set
            ' Setting AlsoFound does not set AlsoFoundSpecified. For example, AlsoFound = True
            ' while the flag is still False writes no AlsoFound element.
            Me.alsoFoundField = value
            Me.RaisePropertyChanged("AlsoFound")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property AlsoFoundSpecified() As Boolean
        Get
            Return Me.alsoFoundFieldSpecified
        End Get
        Set
            Me.alsoFoundFieldSpecified = value
            Me.RaisePropertyChanged("AlsoFoundSpecified")
        End Set
    End Property
    
    '''<remarks/>
    Public Property Name() As Name
        Get
            Return Me.nameField
        End Get
        Set
            Me.nameField = value
            Me.RaisePropertyChanged("Name")
        End Set
    End Property
    
    '''<remarks/>
    Public Property Address() As AddressGeoType
        Get
            Return Me.addressField
        End Get
        Set
            Me.addressField = value
            Me.RaisePropertyChanged("Address")
        End Set
    End Property
    
    '''<remarks/>
    Public Property MailAddress() As AddressGeoType
        Get
            Return Me.mailAddressField
        End Get
        Set
            Me.mailAddressField = value
            Me.RaisePropertyChanged("MailAddress")
        End Set
    End Property
    
    '''<remarks/>
    Public Property LicenseDate() As [Date]
        Get
            Return Me.licenseDateField
        End Get
        Set
            ' Assigning a date raises the event but marks nothing as specified, since these
            ' members are always serialized.
            Me.licenseDateField = value
            Me.RaisePropertyChanged("LicenseDate")
        End Set
    End Property
    
    '''<remarks/>
    Public Property DOB() As [Date]
        Get
            Return Me.dOBField
        End Get
        Set
            Me.dOBField = value
            Me.RaisePropertyChanged("DOB")
        End Set
    End Property
    
    '''<remarks/>
    Public Property LicenseNumber() As String
        Get
            Return Me.licenseNumberField
        End Get
        Set
            Me.licenseNumberField = value
            Me.RaisePropertyChanged("LicenseNumber")
        End Set
    End Property
    
    '''<remarks/>
    Public Property LicenseType() As String
        Get
            Return Me.licenseTypeField
        End Get
        Set
            Me.licenseTypeField = value
            Me.RaisePropertyChanged("LicenseType")
        End Set
    End Property
    
    '''<remarks/>
    Public Property LicenseState() As String
        Get
            Return Me.licenseStateField
        End Get
        Set
            Me.licenseStateField = value
            Me.RaisePropertyChanged("LicenseState")
        End Set
    End Property
    
    '''<remarks/>
    Public Property HomeState() As String
        Get
            Return Me.homeStateField
        End Get
        Set
            Me.homeStateField = value
            Me.RaisePropertyChanged("HomeState")
        End Set
    End Property
    
    '''<remarks/>
    Public Property Occupation() As String
        Get
            Return Me.occupationField
        End Get
        Set
            Me.occupationField = value
            Me.RaisePropertyChanged("Occupation")
        End Set
    End Property
    
    '''<remarks/>
    Public Property Sex() As String
        Get
            Return Me.sexField
        End Get
        Set
            Me.sexField = value
            Me.RaisePropertyChanged("Sex")
        End Set
    End Property
    
    '''<remarks/>
    Public Property SSN() As String
        Get
            Return Me.sSNField
        End Get
        Set
            Me.sSNField = value
            Me.RaisePropertyChanged("SSN")
        End Set
    End Property
    
    '''<remarks/>
    Public Property Race() As String
        Get
            Return Me.raceField
        End Get
        Set
            Me.raceField = value
            Me.RaisePropertyChanged("Race")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayItemAttribute("ConsumerStatement", IsNullable:=false)> _
    Public Property ConsumerStatements() As InsConsumerStatement()
        Get
            ' Serialized as a ConsumerStatements wrapper with one ConsumerStatement child per
            ' entry. A missing wrapper leaves Nothing, and an empty wrapper gives an empty array.
            Return Me.consumerStatementsField
        End Get
        Set
            ' Stores the caller's array reference, so later changes to its elements raise no
            ' notification.
            Me.consumerStatementsField = value
            Me.RaisePropertyChanged("ConsumerStatements")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        ' The local copy keeps the Nothing test and the invoke working on the same handler list.
        Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        If (Not (propertyChanged) Is Nothing) Then
            propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
End Namespace
