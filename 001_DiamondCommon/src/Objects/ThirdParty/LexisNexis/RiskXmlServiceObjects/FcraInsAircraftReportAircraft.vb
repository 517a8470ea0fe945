' Describes one aircraft in an aircraft report: maker, model, serial number, build year, type,
' engine type and count, seats, category, certification, weight, cruising speed and any consumer
' statements attached. XmlSerializer maps each public property to an element in the ruleplan
' namespace. The three Integer members each pair with a Boolean ...Specified flag that tells the
' serializer whether the element was present or should be written. Every setter stores its value
' and then raises PropertyChanged with the property name through RaisePropertyChanged, so
' listeners see each assignment in the order it is made.
Option Explicit
Option Strict

Imports Ralrolor.RuleEngine.Common

Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects
<System.Diagnostics.DebuggerStepThrough()> _
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0")> _
<Global.System.SerializableAttribute()> _
<System.ComponentModel.DesignerCategoryAttribute("code")> _
<System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")> _
Public Class FcraInsAircraftReportAircraft
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private manufacturerNameField As String
    
    Private modelNameField As String
    
    Private modelCodeField As String
    
    Private serialNumberField As String
    
    ''' <summary>
    ''' Integer defaults to 0, which cannot be told apart from a real value, so
    ''' manufactureYearFieldSpecified carries presence. XmlSerializer sets the flag to True when it
    ''' reads a ManufactureYear element and writes the element only while the flag is True.
    ''' </summary>
    Private manufactureYearField As Integer
    
    ''' <summary>
    ''' Example: setting ManufactureYear to 1998 without also setting ManufactureYearSpecified to
    ''' True leaves the year out of the written XML. Reading a record with no year leaves the value
    ''' at 0 and the flag at False.
    ''' </summary>
    Private manufactureYearFieldSpecified As Boolean
    
    Private aircraftTypeField As String
    
    Private engineTypeField As String
    
    Private enginesField As Integer
    
    Private enginesFieldSpecified As Boolean
    
    Private seatsField As Integer
    
    Private seatsFieldSpecified As Boolean
    
    Private categoryField As String
    
    Private certificationField As String
    
    ''' <summary>
    ''' Weight and CruisingSpeed are free text, so any units or figures inside them are neither
    ''' parsed nor checked here.
    ''' </summary>
    Private weightField As String
    
    Private cruisingSpeedField As String
    
    ''' <summary>
    ''' Stays Nothing when the XML has no ConsumerStatements element, and becomes an empty array
    ''' when that element is present but holds no items. Callers must handle both cases before
    ''' looping.
    ''' </summary>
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
    Public Property ModelCode() As String
        Get
            Return Me.modelCodeField
        End Get
        Set
            Me.modelCodeField = value
            Me.RaisePropertyChanged("ModelCode")
        End Set
    End Property
    
    '''<remarks/>
    Public Property SerialNumber() As String
        Get
            Return Me.serialNumberField
        End Get
        Set
            Me.serialNumberField = value
            Me.RaisePropertyChanged("SerialNumber")
        End Set
    End Property
    
    '''<remarks/>
    Public Property ManufactureYear() As Integer
        Get
            Return Me.manufactureYearField
        End Get
        Set
            ' Assigning the year does not touch ManufactureYearSpecified, so both must be set for
            ' the value to be serialized.
            Me.manufactureYearField = value
            Me.RaisePropertyChanged("ManufactureYear")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property ManufactureYearSpecified() As Boolean
        Get
            ' XmlIgnore keeps this flag itself out of the XML; it only steers whether
            ' ManufactureYear is read or written.
            Return Me.manufactureYearFieldSpecified
        End Get
        Set
            Me.manufactureYearFieldSpecified = value
            ' Changing the flag raises its own notification, separate from the one for
            ' ManufactureYear.
            Me.RaisePropertyChanged("ManufactureYearSpecified")
        End Set
    End Property
    
    '''<remarks/>
    Public Property AircraftType() As String
        Get
            Return Me.aircraftTypeField
        End Get
        Set
            Me.aircraftTypeField = value
            Me.RaisePropertyChanged("AircraftType")
        End Set
    End Property
    
    '''<remarks/>
    Public Property EngineType() As String
        Get
            Return Me.engineTypeField
        End Get
        Set
            Me.engineTypeField = value
            Me.RaisePropertyChanged("EngineType")
        End Set
    End Property
    
    '''<remarks/>
    Public Property Engines() As Integer
        Get
            Return Me.enginesField
        End Get
        Set
            ' Engines uses the same pairing as ManufactureYear. A count of 0 is written only while
            ' EnginesSpecified is True, which is how an explicit zero differs from an unknown
            ' count.
            Me.enginesField = value
            Me.RaisePropertyChanged("Engines")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property EnginesSpecified() As Boolean
        Get
            Return Me.enginesFieldSpecified
        End Get
        Set
            Me.enginesFieldSpecified = value
            Me.RaisePropertyChanged("EnginesSpecified")
        End Set
    End Property
    
    '''<remarks/>
    Public Property Seats() As Integer
        Get
            Return Me.seatsField
        End Get
        Set
            Me.seatsField = value
            Me.RaisePropertyChanged("Seats")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property SeatsSpecified() As Boolean
        Get
            Return Me.seatsFieldSpecified
        End Get
        Set
            Me.seatsFieldSpecified = value
            Me.RaisePropertyChanged("SeatsSpecified")
        End Set
    End Property
    
    '''<remarks/>
    Public Property Category() As String
        Get
            Return Me.categoryField
        End Get
        Set
            Me.categoryField = value
            Me.RaisePropertyChanged("Category")
        End Set
    End Property
    
    '''<remarks/>
    Public Property Certification() As String
        Get
            Return Me.certificationField
        End Get
        Set
            Me.certificationField = value
            Me.RaisePropertyChanged("Certification")
        End Set
    End Property
    
    '''<remarks/>
    Public Property Weight() As String
        Get
            Return Me.weightField
        End Get
        Set
            Me.weightField = value
            Me.RaisePropertyChanged("Weight")
        End Set
    End Property
    
    '''<remarks/>
    Public Property CruisingSpeed() As String
        Get
            Return Me.cruisingSpeedField
        End Get
        Set
            Me.cruisingSpeedField = value
            Me.RaisePropertyChanged("CruisingSpeed")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayItemAttribute("ConsumerStatement", IsNullable:=false)> _
    Public Property ConsumerStatements() As InsConsumerStatement()
        Get
            ' The array is written as a ConsumerStatements wrapper with one ConsumerStatement
            ' child per entry. IsNullable False means an entry that is Nothing is not written as a
            ' nil element.
            Return Me.consumerStatementsField
        End Get
        Set
            ' Assignment stores the caller's array reference. Later edits to its elements show up
            ' here but raise no notification; only assigning a new array does.
            Me.consumerStatementsField = value
            Me.RaisePropertyChanged("ConsumerStatements")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        ' The local copy guards against the handler list changing between the Nothing test and the
        ' call.
        Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        If (Not (propertyChanged) Is Nothing) Then
            propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
End Namespace
