' Holds claim-payment and vehicle data as plain objects that XmlSerializer reads and writes in the
' ruleplan XML namespace. Each value-typed member (an enum or an Integer) is paired with a Boolean
' XxxSpecified property. The serializer checks that flag before writing the element and sets it
' when reading one; string members are written whenever they are not Nothing. Every setter stores
' its value and then calls RaisePropertyChanged, so bound listeners hear of each assignment
' through INotifyPropertyChanged. Callers that assign an enum or Integer must also set its
' Specified flag, or the value never reaches the XML.
Option Strict Off
Option Explicit On

Imports System
Imports System.Diagnostics
Imports System.Xml.Serialization
Imports System.ComponentModel

Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects
    
    ''' <summary>
    ''' The XmlType namespace applies to this type's child elements, and the Serializable attribute
    ''' lets the object also go through runtime serialization.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0")>  _
    <System.SerializableAttribute()>  _
    <System.Diagnostics.DebuggerStepThroughAttribute()>  _
    <System.ComponentModel.DesignerCategoryAttribute("code")>  _
    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class ClaimPayment
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Holds the enum's zero value until assigned, so the serializer relies on
        ''' typeFieldSpecified to tell an unset value from a real one.
        ''' </summary>
        Private typeField As ClaimPaymentTypeEnum
        
        ''' <summary>
        ''' Starts False, so a new ClaimPayment writes no Type element.
        ''' </summary>
        Private typeFieldSpecified As Boolean
        
        Private causeOfLossField As CauseOfLossEnum
        
        Private causeOfLossFieldSpecified As Boolean
        
        ''' <summary>
        ''' Kept as a string rather than a number, so the amount is written exactly as given and no
        ''' format or range check happens here; Nothing leaves the element out.
        ''' </summary>
        Private amountPaidField As String
        
        Private dispositionField As ClaimPaymentDispositionEnum
        
        Private dispositionFieldSpecified As Boolean
        
        Public Property Type() As ClaimPaymentTypeEnum
            Get
                Return Me.typeField
            End Get
            Set
                ' Assigning Type does not set TypeSpecified: setting Type alone and then
                ' serializing yields XML with no Type element.
                Me.typeField = value
                Me.RaisePropertyChanged("Type")
            End Set
        End Property
        
        ''' <summary>
        ''' XmlIgnore keeps the flag itself out of the XML, while XmlSerializer still pairs it with
        ''' Type through the member name plus Specified naming rule.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property TypeSpecified() As Boolean
            Get
                Return Me.typeFieldSpecified
            End Get
            Set
                Me.typeFieldSpecified = value
                Me.RaisePropertyChanged("TypeSpecified")
            End Set
        End Property
        
        Public Property CauseOfLoss() As CauseOfLossEnum
            Get
                Return Me.causeOfLossField
            End Get
            Set
                Me.causeOfLossField = value
                Me.RaisePropertyChanged("CauseOfLoss")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property CauseOfLossSpecified() As Boolean
            Get
                Return Me.causeOfLossFieldSpecified
            End Get
            Set
                Me.causeOfLossFieldSpecified = value
                Me.RaisePropertyChanged("CauseOfLossSpecified")
            End Set
        End Property
        
        Public Property AmountPaid() As String
            Get
                Return Me.amountPaidField
            End Get
            Set
                Me.amountPaidField = value
                Me.RaisePropertyChanged("AmountPaid")
            End Set
        End Property
        
        Public Property Disposition() As ClaimPaymentDispositionEnum
            Get
                Return Me.dispositionField
            End Get
            Set
                Me.dispositionField = value
                Me.RaisePropertyChanged("Disposition")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property DispositionSpecified() As Boolean
            Get
                Return Me.dispositionFieldSpecified
            End Get
            Set
                Me.dispositionFieldSpecified = value
                Me.RaisePropertyChanged("DispositionSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Handlers attached here are held in the hidden PropertyChangedEvent field that Visual
        ''' Basic declares for the event, which RaisePropertyChanged reads directly.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Reading the delegate into a local first means that a handler removed on another
            ' thread between the check and the call cannot turn the call into a null invocation.
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                ' Fires on every set, even when the new value equals the old one, passing the
                ' property name exactly as written in the setter.
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    ''' <summary>
    ''' Vehicle counterpart of ClaimPayment, with the same serializer and change-notification rules.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0")>  _
    <System.SerializableAttribute()>  _
    <System.Diagnostics.DebuggerStepThroughAttribute()>  _
    <System.ComponentModel.DesignerCategoryAttribute("code")>  _
    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class TfqVehicle
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private vehicleIDField As String
        
        ''' <summary>
        ''' An unset year reads as 0, and with YearSpecified False the element is omitted; setting
        ''' Year to 2015 and YearSpecified to True writes it.
        ''' </summary>
        Private yearField As Integer
        
        Private yearFieldSpecified As Boolean
        
        Private makeField As String
        
        Private modelField As String
        
        Private bodyStyleField As String
        
        Private numberOfCylindersField As Integer
        
        Private numberOfCylindersFieldSpecified As Boolean
        
        ''' <summary>
        ''' Like Make, Model and BodyStyle, this string has no Specified flag and is left out only
        ''' when Nothing.
        ''' </summary>
        Public Property VehicleID() As String
            Get
                Return Me.vehicleIDField
            End Get
            Set
                Me.vehicleIDField = value
                Me.RaisePropertyChanged("VehicleID")
            End Set
        End Property
        
        Public Property Year() As Integer
            Get
                Return Me.yearField
            End Get
            Set
                Me.yearField = value
                Me.RaisePropertyChanged("Year")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property YearSpecified() As Boolean
            Get
                Return Me.yearFieldSpecified
            End Get
            Set
                Me.yearFieldSpecified = value
                Me.RaisePropertyChanged("YearSpecified")
            End Set
        End Property
        
        Public Property Make() As String
            Get
                Return Me.makeField
            End Get
            Set
                Me.makeField = value
                Me.RaisePropertyChanged("Make")
            End Set
        End Property
        
        Public Property Model() As String
            Get
                Return Me.modelField
            End Get
            Set
                Me.modelField = value
                Me.RaisePropertyChanged("Model")
            End Set
        End Property
        
        Public Property BodyStyle() As String
            Get
                Return Me.bodyStyleField
            End Get
            Set
                Me.bodyStyleField = value
                Me.RaisePropertyChanged("BodyStyle")
            End Set
        End Property
        
        Public Property NumberOfCylinders() As Integer
            Get
                Return Me.numberOfCylindersField
            End Get
            Set
                ' As with Year, this setter leaves NumberOfCylindersSpecified unchanged.
                Me.numberOfCylindersField = value
                Me.RaisePropertyChanged("NumberOfCylinders")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property NumberOfCylindersSpecified() As Boolean
            Get
                Return Me.numberOfCylindersFieldSpecified
            End Get
            Set
                Me.numberOfCylindersFieldSpecified = value
                Me.RaisePropertyChanged("NumberOfCylindersSpecified")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Same local copy as in ClaimPayment, for the same reason.
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
End Namespace
