' Holds one postal address as plain strings: street parts, city, state, ZIP parts, county and
' coordinates. XmlSerializer reads and writes these as elements in the
' urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1 namespace. Every property setter stores the new
' value in its private backing field and then calls RaisePropertyChanged with the property's own
' name, which raises the INotifyPropertyChanged event for any subscribers. The backing fields are
' the only state. Nothing validates, trims or cross-checks the parts, so StreetAddress1 and the
' separate street pieces, or Zip5 and PostalCode, can disagree. The registrant and hunt/fish
' record types hold instances of this class for their address members.
Option Explicit
Option Strict

Imports Ralrolor.RuleEngine.Common

Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects
''' <summary>
''' XmlTypeAttribute fixes the element namespace, so deserializing XML whose elements sit in a
''' different namespace leaves every property at Nothing. DebuggerStepThrough makes stepping into a
''' property call pass over these accessors.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0")> _
<Global.System.SerializableAttribute()> _
<System.ComponentModel.DesignerCategoryAttribute("code")> _
<System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")> _
Public Class AddressGeoType
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' Backing fields start as Nothing, and XmlSerializer omits a string element whose value is
    ''' Nothing, so an address built in code writes only the parts that were assigned.
    ''' </summary>
    Private streetNumberField As String
    
    Private streetPreDirectionField As String
    
    Private streetNameField As String
    
    Private streetSuffixField As String
    
    Private streetPostDirectionField As String
    
    Private unitDesignationField As String
    
    Private unitNumberField As String
    
    Private streetAddress1Field As String
    
    Private streetAddress2Field As String
    
    Private cityField As String
    
    Private stateField As String
    
    ''' <summary>
    ''' The ZIP parts are strings so leading zeros survive. A Zip5 of "02134" round-trips unchanged,
    ''' where an Integer would come back as 2134.
    ''' </summary>
    Private zip5Field As String
    
    Private zip4Field As String
    
    Private countyField As String
    
    Private postalCodeField As String
    
    Private stateCityZipField As String
    
    ''' <summary>
    ''' Coordinates are kept as text exactly as received and are not parsed here. A caller needing
    ''' numbers must convert them and must handle Nothing or empty text.
    ''' </summary>
    Private latitudeField As String
    
    Private longitudeField As String
    
    '''<remarks/>
    Public Property StreetNumber() As String
        Get
            ' Getters return the stored reference with no defaulting, so an unset part reads as
            ' Nothing rather than an empty string.
            Return Me.streetNumberField
        End Get
        Set
            ' The field is written before the event is raised, so a handler that reads
            ' StreetNumber back sees the new value.
            Me.streetNumberField = value
            ' The name string must match the property name exactly, because listeners use it to
            ' pick which binding to refresh. Renaming the property without changing this string
            ' leaves bound views stale. The event fires on every assignment, even when the same
            ' value is set again.
            Me.RaisePropertyChanged("StreetNumber")
        End Set
    End Property
    
    '''<remarks/>
    Public Property StreetPreDirection() As String
        Get
            Return Me.streetPreDirectionField
        End Get
        Set
            Me.streetPreDirectionField = value
            Me.RaisePropertyChanged("StreetPreDirection")
        End Set
    End Property
    
    '''<remarks/>
    Public Property StreetName() As String
        Get
            Return Me.streetNameField
        End Get
        Set
            Me.streetNameField = value
            Me.RaisePropertyChanged("StreetName")
        End Set
    End Property
    
    '''<remarks/>
    Public Property StreetSuffix() As String
        Get
            Return Me.streetSuffixField
        End Get
        Set
            Me.streetSuffixField = value
            Me.RaisePropertyChanged("StreetSuffix")
        End Set
    End Property
    
    '''<remarks/>
    Public Property StreetPostDirection() As String
        Get
            Return Me.streetPostDirectionField
        End Get
        Set
            Me.streetPostDirectionField = value
            Me.RaisePropertyChanged("StreetPostDirection")
        End Set
    End Property
    
    '''<remarks/>
    Public Property UnitDesignation() As String
        Get
            Return Me.unitDesignationField
        End Get
        Set
            Me.unitDesignationField = value
            Me.RaisePropertyChanged("UnitDesignation")
        End Set
    End Property
    
    '''<remarks/>
    Public Property UnitNumber() As String
        Get
            Return Me.unitNumberField
        End Get
        Set
            Me.unitNumberField = value
            Me.RaisePropertyChanged("UnitNumber")
        End Set
    End Property
    
    '''<remarks/>
    Public Property StreetAddress1() As String
        Get
            Return Me.streetAddress1Field
        End Get
        Set
            Me.streetAddress1Field = value
            Me.RaisePropertyChanged("StreetAddress1")
        End Set
    End Property
    
    '''<remarks/>
    Public Property StreetAddress2() As String
        Get
            Return Me.streetAddress2Field
        End Get
        Set
            Me.streetAddress2Field = value
            Me.RaisePropertyChanged("StreetAddress2")
        End Set
    End Property
    
    '''<remarks/>
    Public Property City() As String
        Get
            Return Me.cityField
        End Get
        Set
            Me.cityField = value
            Me.RaisePropertyChanged("City")
        End Set
    End Property
    
    '''<remarks/>
    Public Property State() As String
        Get
            Return Me.stateField
        End Get
        Set
            Me.stateField = value
            Me.RaisePropertyChanged("State")
        End Set
    End Property
    
    '''<remarks/>
    Public Property Zip5() As String
        Get
            Return Me.zip5Field
        End Get
        Set
            Me.zip5Field = value
            Me.RaisePropertyChanged("Zip5")
        End Set
    End Property
    
    '''<remarks/>
    Public Property Zip4() As String
        Get
            Return Me.zip4Field
        End Get
        Set
            Me.zip4Field = value
            Me.RaisePropertyChanged("Zip4")
        End Set
    End Property
    
    '''<remarks/>
    Public Property County() As String
        Get
            Return Me.countyField
        End Get
        Set
            Me.countyField = value
            Me.RaisePropertyChanged("County")
        End Set
    End Property
    
    '''<remarks/>
    Public Property PostalCode() As String
        Get
            Return Me.postalCodeField
        End Get
        Set
            Me.postalCodeField = value
            Me.RaisePropertyChanged("PostalCode")
        End Set
    End Property
    
    '''<remarks/>
    Public Property StateCityZip() As String
        Get
            Return Me.stateCityZipField
        End Get
        Set
            Me.stateCityZipField = value
            Me.RaisePropertyChanged("StateCityZip")
        End Set
    End Property
    
    '''<remarks/>
    Public Property Latitude() As String
        Get
            Return Me.latitudeField
        End Get
        Set
            Me.latitudeField = value
            Me.RaisePropertyChanged("Latitude")
        End Set
    End Property
    
    '''<remarks/>
    Public Property Longitude() As String
        Get
            Return Me.longitudeField
        End Get
        Set
            Me.longitudeField = value
            Me.RaisePropertyChanged("Longitude")
        End Set
    End Property
    
    ''' <summary>
    ''' Declaring the event makes VB create a hidden PropertyChangedEvent delegate field, which
    ''' RaisePropertyChanged reads directly. AddHandler and RemoveHandler combine handlers into that
    ''' field.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        ' The delegate is copied to a local first, so a handler removed on another thread between
        ' the check and the call cannot leave Nothing to invoke.
        Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        ' With no subscribers the delegate is Nothing and the call is skipped, so a setter then
        ' does only its field assignment.
        If (Not (propertyChanged) Is Nothing) Then
            ' Me is passed as the sender, so a handler shared by several addresses can tell which
            ' one changed.
            propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
End Namespace
