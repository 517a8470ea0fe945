' Requests reference lists without input parameters. The request payload adds no members, and the
' response returns two collections: vehicle types and the links between vehicle types and makes.
' Both collections are plain pass-through properties, so a consumer must allow for Nothing when
' the service left either one unset.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.ThirdParty.Copart

Namespace ThirdPartyService.CopartGetStaticData

    ''' <summary>
    ''' Adds no members, so the request body holds only whatever its base class supplies.
    ''' </summary>
    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase
    End Class

    <DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(Name:="CopartVehicleTypes", EmitDefaultValue:=False)> _
        Private m_CopartVehicleTypes As InsCollection(Of CopartVehicleType)
        <DataMember(Name:="CopartVehicleTypeMakeLinks", EmitDefaultValue:=False)> _
        Private m_CopartVehicleTypeMakeLinks As InsCollection(Of CopartVehicleTypeMakeLink)

        ''' <summary>
        ''' Unlike the other response payloads that carry collections, this one creates nothing
        ''' lazily: Nothing stays Nothing. With EmitDefaultValue off, an unset list is omitted and
        ''' arrives as Nothing.
        ''' </summary>
        Public Property CopartVehicleTypes As InsCollection(Of CopartVehicleType)
            Get
                Return m_CopartVehicleTypes
            End Get
            Set(ByVal value As InsCollection(Of CopartVehicleType))
                m_CopartVehicleTypes = value
            End Set
        End Property

        Public Property CopartVehicleTypeMakeLinks As InsCollection(Of CopartVehicleTypeMakeLink)
            Get
                Return m_CopartVehicleTypeMakeLinks
            End Get
            Set(ByVal value As InsCollection(Of CopartVehicleTypeMakeLink))
                m_CopartVehicleTypeMakeLinks = value
            End Set
        End Property

        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        End Sub
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        End Sub

        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        End Sub
    End Class

    <MessageContract(WrapperName:="CopartGetStaticData.Request", IsWrapped:=True)> _
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="CopartGetStaticData.Response", IsWrapped:=True)> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
