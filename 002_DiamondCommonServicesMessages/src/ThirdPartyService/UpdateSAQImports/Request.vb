' Sends collections of imported drivers and vehicles in the UpdateSAQImports request, and returns
' a single OperationSuccessful flag in the response. RequestData registers both element types as
' known types for its collections. Both collections are plain fields with no defaults or lazy
' creation, so either may be Nothing and is then left out of the message.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ThirdPartyService.UpdateSAQImports
    ''' <summary>
    ''' These KnownType entries make the element types of the two collections known to the
    ''' serializer when it writes and reads this request.
    ''' </summary>
    <DataContract()>
    <KnownType(GetType(Objects.ThirdParty.SAQImportedVehicle))>
    <KnownType(GetType(Objects.ThirdParty.SAQImportedDriver))>
    Public Class RequestData
        Inherits RequestDataBase

#Region " Data Members "

        ''' <summary>
        ''' Nothing is created on read, so a request built without drivers sends no ImportedDrivers
        ''' element and the service reads Nothing.
        ''' </summary>
        <DataMember(Name:="ImportedDrivers", EmitDefaultValue:=False)>
        Private m_ImportedDrivers As Objects.InsCollection(Of Objects.ThirdParty.SAQImportedDriver)

        ''' <summary>
        ''' Follows the same rule as the drivers: a Nothing vehicle collection is omitted and
        ''' arrives as Nothing.
        ''' </summary>
        <DataMember(Name:="ImportedVehicles", EmitDefaultValue:=False)>
        Private m_ImportedVehicles As Objects.InsCollection(Of Objects.ThirdParty.SAQImportedVehicle)

#End Region
#Region " Constructors "
#End Region
#Region " Public Properties "

        Public Property ImportedDrivers As Objects.InsCollection(Of Objects.ThirdParty.SAQImportedDriver)
            Get
                Return m_ImportedDrivers
            End Get
            Set
                m_ImportedDrivers = Value
            End Set
        End Property

        Public Property ImportedVehicles As Objects.InsCollection(Of Objects.ThirdParty.SAQImportedVehicle)
            Get
                Return m_ImportedVehicles
            End Get
            Set
                m_ImportedVehicles = Value
            End Set
        End Property

#End Region
#Region " Public Methods "
#End Region
#Region " Event Handlers "

        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        End Sub

#End Region

    End Class

    <DataContract>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region " Data Members "

        ''' <summary>
        ''' False is omitted and read back as False, so a missing flag and an unsuccessful operation
        ''' arrive identically.
        ''' </summary>
        <DataMember(Name:="OperationSuccessful", EmitDefaultValue:=False)>
        Private m_OperationSuccessful As Boolean

#End Region
#Region " Constructors "
#End Region
#Region " Public Properties "

        Public Property OperationSuccessful() As Boolean
            Get
                Return m_OperationSuccessful
            End Get
            Set(ByVal value As Boolean)
                m_OperationSuccessful = value
            End Set
        End Property

#End Region
#Region " Public Methods "
#End Region
#Region " Event Handlers "
#End Region

    End Class

    ''' <summary>
    ''' The wrapper element is UpdateSAQImports.Request, and the response uses
    ''' UpdateSAQImports.Response.
    ''' </summary>
    <MessageContract(WrapperName:="UpdateSAQImports.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="UpdateSAQImports.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
