' Defines the request and response shapes for the ReplaceVehicle operation. RequestData carries
' PolicyId, ImageNum, a VehicleNum IdValue and collections of Vehicle and Driver; ResponseData
' returns a Vehicle collection and a Success flag. Request and Response wrap these data contracts
' in message contracts through RequestBase(Of T) and ResponseBase(Of T), which expose them as the
' RequestData and ResponseData body members. The collections and VehicleNum are created on first
' read, so code reading a fresh or deserialized message gets an empty object instead of Nothing.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy

Namespace AutoService.ReplaceVehicle

    ''' <summary>
    ''' KnownType registers Vehicle and Driver with the data contract serializer for this contract,
    ''' alongside the collections that hold them.
    ''' </summary>
    <DataContract()>
    <KnownType(GetType(Vehicle))>
    <KnownType(GetType(Driver))>
    Public Class RequestData
        Inherits RequestDataBase

#Region "Declarations"


#End Region 'Declarations

#Region "Constructor(s)"

#End Region 'Constructor(s)

#Region "Public Properties"

        ''' <summary>
        ''' DataMember sits on the private field, not the property, so the serializer reads and
        ''' writes the field directly and the lazy getter never runs during serialization; with
        ''' EmitDefaultValue False a Nothing field is left out of the XML.
        ''' </summary>
        <DataMember(Name:="Vehicles", EmitDefaultValue:=False)>
        Private m_Vehicles As InsCollection(Of Vehicle)
        Public Property Vehicles As InsCollection(Of Vehicle)
            Get
                ' Deserialization runs no constructor, so the field is still Nothing when the
                ' Vehicles element was absent; creating the collection here lets callers add to it
                ' without a null check.
                If m_Vehicles Is Nothing Then
                    m_Vehicles = New InsCollection(Of Vehicle)
                End If
                Return m_Vehicles
            End Get
            Set(ByVal value As InsCollection(Of Vehicle))
                ' Assigning Nothing is accepted, and the next read replaces it with a new empty
                ' collection.
                m_Vehicles = value
            End Set
        End Property

        ''' <summary>
        ''' EmitDefaultValue False omits a PolicyId of 0, and a missing element reads back as 0, so
        ''' an unset id and 0 look the same on the wire.
        ''' </summary>
        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
        Private m_PolicyId As Integer
        Public Property PolicyId As Integer
            Get
                Return m_PolicyId
            End Get
            Set(ByVal value As Integer)
                m_PolicyId = value
            End Set
        End Property

        ''' <summary>
        ''' ImageNum follows the same rule: 0 is omitted and arrives as 0.
        ''' </summary>
        <DataMember(Name:="ImageNum", EmitDefaultValue:=False)>
        Private m_ImageNum As Integer
        Public Property ImageNum As Integer
            Get
                Return m_ImageNum
            End Get
            Set(ByVal value As Integer)
                m_ImageNum = value
            End Set
        End Property

        ''' <summary>
        ''' Drivers uses the same lazy pattern as Vehicles, so a read never returns Nothing.
        ''' </summary>
        <DataMember(Name:="Drivers", EmitDefaultValue:=False)>
        Private m_Drivers As InsCollection(Of Driver)
        Public Property Drivers As InsCollection(Of Driver)
            Get
                If m_Drivers Is Nothing Then
                    m_Drivers = New InsCollection(Of Driver)
                End If
                Return m_Drivers
            End Get
            Set(ByVal value As InsCollection(Of Driver))
                m_Drivers = value
            End Set
        End Property

        ''' <summary>
        ''' VehicleNum is created as a new IdValue on first read; a Nothing field is omitted from
        ''' the XML.
        ''' </summary>
        <DataMember(Name:="VehicleNum", EmitDefaultValue:=False)>
        Private m_VehicleNum As IdValue
        Public Property VehicleNum As IdValue
            Get
                If m_VehicleNum Is Nothing Then
                    m_VehicleNum = New IdValue()
                End If
                Return m_VehicleNum
            End Get
            Set(ByVal value As IdValue)
                m_VehicleNum = value
            End Set
        End Property

#End Region 'Public Properties

#Region "Public Methods"

#End Region 'Public Methods

#Region "On Serialization Methods"

        <OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)

        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)

        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)

        End Sub

#End Region 'On Serialization Methods

    End Class

    ''' <summary>
    ''' Only Vehicle is registered here, since the response carries no drivers.
    ''' </summary>
    <DataContract()>
    <KnownType(GetType(Vehicle))>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region "Declarations"

#End Region 'Declarations

#Region "Constructor(s)"

#End Region 'Constructor(s)

#Region "Public Properties"

        ''' <summary>
        ''' Same lazy creation as the request's Vehicles, so a response built with no vehicles still
        ''' exposes an empty collection.
        ''' </summary>
        <DataMember(Name:="Vehicles", EmitDefaultValue:=False)>
        Private m_Vehicles As InsCollection(Of Vehicle)
        Public Property Vehicles As InsCollection(Of Vehicle)
            Get
                If m_Vehicles Is Nothing Then
                    m_Vehicles = New InsCollection(Of Vehicle)
                End If
                Return m_Vehicles
            End Get
            Set(ByVal value As InsCollection(Of Vehicle))
                m_Vehicles = value
            End Set
        End Property

        ''' <summary>
        ''' False is the default and is omitted, so a receiver that finds no Success element reads
        ''' False.
        ''' </summary>
        <DataMember(Name:="Success", EmitDefaultValue:=False)> Private m_Success As Boolean
        Public Property Success As Boolean
            Get
                Return m_Success
            End Get
            Set(ByVal value As Boolean)
                m_Success = value
            End Set
        End Property

#End Region 'Public Properties

#Region "Public Methods"

#End Region 'Public Methods

#Region "On Serialization Methods"

        <OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)

        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)

        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)

        End Sub

#End Region 'On Serialization Methods

    End Class

    ''' <summary>
    ''' WrapperName sets the element that wraps the body; the RequestData body member comes from
    ''' RequestBase(Of RequestData), and the validation, token and TestConnectivityOnly members come
    ''' from RequestBase.
    ''' </summary>
    <MessageContract(WrapperName:="ReplaceVehicle.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)


    End Class

    ''' <summary>
    ''' The ResponseData body member comes from ResponseBase(Of ResponseData); validation,
    ''' connectivity and timing members come from ResponseBase.
    ''' </summary>
    <MessageContract(WrapperName:="ReplaceVehicle.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)


    End Class

End Namespace
