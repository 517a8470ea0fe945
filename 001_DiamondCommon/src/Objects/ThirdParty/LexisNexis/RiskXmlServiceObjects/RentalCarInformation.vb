' Holds a rental car's airport flag, group level, rental state, car class code and category, plus
' a nested vehicle object, as an XML type in the ruleplan namespace, with rentalCarId written as
' an attribute. No member sets Order, so elements follow declaration order and take their property
' names. Each setter stores its value and then raises PropertyChanged with its name as a literal
' string.
Imports System.Xml.Serialization

Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects
    <Serializable()>
    <System.CodeDom.Compiler.GeneratedCode("System.Xml", "4.8.3752.0")>
    <DebuggerStepThrough()>
    <System.ComponentModel.DesignerCategory("code")>
    <XmlType(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Public Class RentalCarInformation
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Every scalar here, the flag included, is plain text, and nothing in this class parses or
        ''' validates it.
        ''' </summary>
        Private airportFlagField As String

        Private groupLevelField As String

        Private rentalStateField As String

        Private carClassCodeField As String

        Private carClassCategoryField As String

        Private vehicleInfoField As InsuranceVehicle

        Private rentalCarIdField As String

        Public Property AirportFlag() As String
            Get
                Return Me.airportFlagField
            End Get
            Set(ByVal value As String)
                Me.airportFlagField = value
                Me.RaisePropertyChanged("AirportFlag")
            End Set
        End Property

        Public Property GroupLevel() As String
            Get
                Return Me.groupLevelField
            End Get
            Set(ByVal value As String)
                Me.groupLevelField = value
                Me.RaisePropertyChanged("GroupLevel")
            End Set
        End Property

        Public Property RentalState() As String
            Get
                Return Me.rentalStateField
            End Get
            Set(ByVal value As String)
                Me.rentalStateField = value
                Me.RaisePropertyChanged("RentalState")
            End Set
        End Property

        Public Property CarClassCode() As String
            Get
                Return Me.carClassCodeField
            End Get
            Set(ByVal value As String)
                Me.carClassCodeField = value
                Me.RaisePropertyChanged("CarClassCode")
            End Set
        End Property

        Public Property CarClassCategory() As String
            Get
                Return Me.carClassCategoryField
            End Get
            Set(ByVal value As String)
                Me.carClassCategoryField = value
                Me.RaisePropertyChanged("CarClassCategory")
            End Set
        End Property

        ''' <summary>
        ''' Serialized as a nested VehicleInfo element holding the InsuranceVehicle's own members,
        ''' and a null value leaves the element out. The setter keeps the reference, so edits to
        ''' that object raise no notification here.
        ''' </summary>
        Public Property VehicleInfo() As InsuranceVehicle
            Get
                Return Me.vehicleInfoField
            End Get
            Set(ByVal value As InsuranceVehicle)
                Me.vehicleInfoField = value
                Me.RaisePropertyChanged("VehicleInfo")
            End Set
        End Property

        ''' <summary>
        ''' The lowercase property name is also the attribute name. Its xs:ID type requires a valid
        ''' XML name, such as one starting with a letter, that is unique within the whole document.
        ''' This matters when several rental cars or other ID-bearing entries share one request.
        ''' </summary>
        <XmlAttribute(DataType:="ID")>
        Public Property rentalCarId() As String
            Get
                Return Me.rentalCarIdField
            End Get
            Set(ByVal value As String)
                Me.rentalCarIdField = value
                Me.RaisePropertyChanged("rentalCarId")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Raised after every assignment, even of an unchanged value.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

End Namespace
