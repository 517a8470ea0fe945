' Holds engine details within an aircraft report: maker, model, horsepower and fuel consumption as
' text, plus any consumer statements. XmlSerializer maps each of these to an element in the
' ruleplan namespace. Each setter stores the value and then calls RaisePropertyChanged with the
' property name, which notifies subscribers only when there are any.
Option Explicit
Option Strict

Imports Ralrolor.RuleEngine.Common

Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects
<System.Diagnostics.DebuggerStepThrough()> _
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0")> _
<Global.System.SerializableAttribute()> _
<System.ComponentModel.DesignerCategoryAttribute("code")> _
<System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")> _
Public Class FcraInsAircraftReportEngine
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private manufacturerNameField As String
    
    Private modelNameField As String
    
    ''' <summary>
    ''' Horsepower and fuel consumption are strings, so no numeric range or unit is enforced, and an
    ''' absent value reads as Nothing.
    ''' </summary>
    Private horsepowerField As String
    
    Private fuelConsumptionField As String
    
    Private consumerStatementsField() As InsConsumerStatement
    
    '''<remarks/>
    Public Property ManufacturerName() As String
        Get
            Return Me.manufacturerNameField
        End Get
        Set
            Me.manufacturerNameField = value
            Me.RaisePropertyChanged("ManufacturerName")
        End Set
    End Property
    
    '''<remarks/>
    Public Property ModelName() As String
        Get
            Return Me.modelNameField
        End Get
        Set
            Me.modelNameField = value
            Me.RaisePropertyChanged("ModelName")
        End Set
    End Property
    
    '''<remarks/>
    Public Property Horsepower() As String
        Get
            Return Me.horsepowerField
        End Get
        Set
            Me.horsepowerField = value
            Me.RaisePropertyChanged("Horsepower")
        End Set
    End Property
    
    '''<remarks/>
    Public Property FuelConsumption() As String
        Get
            Return Me.fuelConsumptionField
        End Get
        Set
            Me.fuelConsumptionField = value
            Me.RaisePropertyChanged("FuelConsumption")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayItemAttribute("ConsumerStatement", IsNullable:=false)> _
    Public Property ConsumerStatements() As InsConsumerStatement()
        Get
            ' Serialized as a ConsumerStatements wrapper holding one ConsumerStatement element per
            ' entry. The returned array is the stored one, so edits to its elements raise no
            ' notification.
            Return Me.consumerStatementsField
        End Get
        Set
            Me.consumerStatementsField = value
            Me.RaisePropertyChanged("ConsumerStatements")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        ' Skipped when no handler is attached, so objects filled by the serializer without
        ' listeners do only the field assignments.
        If (Not (propertyChanged) Is Nothing) Then
            propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
End Namespace
