' Identifies a registrant in an aircraft report. It carries two identifier strings, a Type string,
' a CompanyName and BusinessId, a Name object and an AddressGeoType address, and nothing here
' requires any of them to be filled. Only object references are stored for Name and Address.
' Changes made inside those nested objects raise events on the nested objects, not on the
' registrant; only replacing a whole object notifies here.
Option Explicit
Option Strict

Imports Ralrolor.RuleEngine.Common

Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects
<System.Diagnostics.DebuggerStepThrough()> _
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0")> _
<Global.System.SerializableAttribute()> _
<System.ComponentModel.DesignerCategoryAttribute("code")> _
<System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")> _
Public Class FcraInsAircraftReportRegistrant
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private uniqueIdField As String
    
    Private lexIdField As String
    
    Private typeField As String
    
    Private companyNameField As String
    
    ''' <summary>
    ''' The nested objects start as Nothing and are left out of the XML until assigned.
    ''' </summary>
    Private nameField As Name
    
    Private addressField As AddressGeoType
    
    Private businessIdField As String
    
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
    Public Property Type() As String
        Get
            Return Me.typeField
        End Get
        Set
            Me.typeField = value
            Me.RaisePropertyChanged("Type")
        End Set
    End Property
    
    '''<remarks/>
    Public Property CompanyName() As String
        Get
            Return Me.companyNameField
        End Get
        Set
            Me.companyNameField = value
            Me.RaisePropertyChanged("CompanyName")
        End Set
    End Property
    
    '''<remarks/>
    Public Property Name() As Name
        Get
            Return Me.nameField
        End Get
        Set
            ' The event reports "Name" only when the reference is replaced, not when members of
            ' the existing Name object change.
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
            ' Setting Address swaps the whole reference. A handler that needs street-level changes
            ' must also subscribe to the AddressGeoType instance itself.
            Me.addressField = value
            Me.RaisePropertyChanged("Address")
        End Set
    End Property
    
    '''<remarks/>
    Public Property BusinessId() As String
        Get
            Return Me.businessIdField
        End Get
        Set
            Me.businessIdField = value
            Me.RaisePropertyChanged("BusinessId")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        ' Copying the delegate before the Nothing test keeps a concurrent unsubscribe from causing
        ' a call on Nothing.
        Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        If (Not (propertyChanged) Is Nothing) Then
            propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
End Namespace
