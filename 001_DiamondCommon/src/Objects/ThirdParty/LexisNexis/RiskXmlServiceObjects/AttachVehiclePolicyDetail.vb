' Carries the coverage, limit and deductible of one policy attached to a vehicle, plus a
' business-use flag, in the fixed element order the serializer uses. Coverage, Limit and
' Deductible are plain text, and their setters do no checking. Each setter raises PropertyChanged
' after storing the value, even when the new value equals the old one.
Option Explicit On
Option Strict On
Imports System.ComponentModel
Imports System.Xml.Serialization


Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")> _
    Public Class AttachVehiclePolicyDetail
        Inherits Object
        Implements INotifyPropertyChanged

        Private businessVehicleField As Boolean
        ''' <summary>
        ''' Paired with BusinessVehicle by name. The serializer writes the BusinessVehicle element
        ''' only while this is True, and it sets this to True when it reads that element.
        ''' </summary>
        Private businessVehicleFieldSpecified As Boolean
        Private coverageField As String
        Private limitField As String
        Private deductibleField As String

        ''' <summary>
        ''' Setting BusinessVehicle does not touch BusinessVehicleSpecified. A caller who sets it to
        ''' True without also setting the flag sends no element at all. With both set to True, the
        ''' element is written with the text true.
        ''' </summary>
        <XmlElement(Order:=0)> _
        Public Property BusinessVehicle() As Boolean
            Get
                Return Me.businessVehicleField
            End Get
            Set(ByVal value As Boolean)
                Me.businessVehicleField = value
                RaisePropertyChanged("BusinessVehicle")
            End Set
        End Property

        ''' <summary>
        ''' XmlIgnore keeps the flag itself out of the XML, so its only effect is to steer whether
        ''' the element above is written.
        ''' </summary>
        <XmlIgnore()> _
        Public Property BusinessVehicleSpecified() As Boolean
            Get
                Return Me.businessVehicleFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.businessVehicleFieldSpecified = value
                RaisePropertyChanged("BusinessVehicleSpecified")
            End Set
        End Property

        ''' <summary>
        ''' Once any member carries an Order, the serializer requires one on every serialized
        ''' member. A new property here therefore needs the next number, 4.
        ''' </summary>
        <XmlElement(Order:=1)> _
        Public Property Coverage() As String
            Get
                Return Me.coverageField
            End Get
            Set(ByVal value As String)
                Me.coverageField = value
                RaisePropertyChanged("Coverage")
            End Set
        End Property

        <XmlElement(Order:=2)> _
        Public Property Limit() As String
            Get
                Return Me.limitField
            End Get
            Set(ByVal value As String)
                Me.limitField = value
                RaisePropertyChanged("Limit")
            End Set
        End Property

        <XmlElement(Order:=3)> _
        Public Property Deductible() As String
            Get
                Return Me.deductibleField
            End Get
            Set(ByVal value As String)
                Me.deductibleField = value
                RaisePropertyChanged("Deductible")
            End Set
        End Property

        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class

End Namespace
