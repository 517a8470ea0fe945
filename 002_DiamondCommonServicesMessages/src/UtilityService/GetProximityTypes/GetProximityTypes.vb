Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Namespace UtilityService.GetProximityTypes
    ''' <summary>
    ''' The request has no fields of its own; whatever is sent comes from RequestDataBase.
    ''' </summary>
    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

    End Class

    ''' <summary>Response data for GetProximityTypes.</summary>

    <DataContract()> _
    <KnownType(GetType(GeoCode.ProximityType))> _
    Public Class ResponseData
        Inherits ResponseDataBase


        ''' <summary>
        ''' GeoCode.ProximityType is declared as a known type on this class so the serializer can
        ''' handle the items of this collection. A Nothing collection is left out of the response.
        ''' </summary>
        <DataMember(Name:="ProximityTypes", EmitDefaultValue:=False)> _
        Private m_ProximityTypes As InsCollection(Of GeoCode.ProximityType)
        Public Property ProximityTypes() As InsCollection(Of GeoCode.ProximityType)
            Get
                Return m_ProximityTypes
            End Get
            Set(value As InsCollection(Of GeoCode.ProximityType))
                m_ProximityTypes = value
            End Set
        End Property

        ''' <summary>
        ''' The three serialization callbacks are registered but have empty bodies, so each stage
        ''' leaves ProximityTypes unchanged. Code added here would run on every send and receive of
        ''' this response.
        ''' </summary>
        <OnSerializing> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

        End Sub

        <OnSerialized> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

        End Sub

        <OnDeserialized> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

        End Sub

    End Class

    ''' <summary>
    ''' Wrapper names for this operation's messages; both request and response only bind the generic
    ''' bases to the data classes above.
    ''' </summary>
    <System.ServiceModel.MessageContract(WrapperName:="GetProximityTypes.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <System.ServiceModel.MessageContract(WrapperName:="GetProximityTypes.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
