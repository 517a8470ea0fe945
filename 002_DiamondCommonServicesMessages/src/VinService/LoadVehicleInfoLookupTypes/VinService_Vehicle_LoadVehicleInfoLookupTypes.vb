' Defines the LoadVehicleInfoLookupTypes call: an empty request payload and a response payload
' holding a lazily created collection of VehicleInfoLookupType version-data objects. Each payload
' is wrapped by a Request or Response message contract.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Imports Diamond.Common.Enums
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy
Imports Diamond.Common.StaticDataManager

Namespace VinService.LoadVehicleInfoLookupTypes

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

    End Class


    <DataContract()>
    <KnownType(GetType(Global.Diamond.Common.Objects.Policy.ModelISOMake))>
    <KnownType(GetType(Global.Diamond.Common.StaticDataManager.Objects.VersionData.VehicleInfoLookupType))>
    Public Class ResponseData
        Inherits ResponseDataBase
        ''' <summary>
        ''' The wire name is "Makes" even though the field and property are named for lookup types.
        ''' Client and service match on that element name, so renaming it breaks compatibility with
        ''' existing messages.
        ''' </summary>
        <DataMember(Name:="Makes", EmitDefaultValue:=False)>
        Private m_VehicleInfoLookupTypes As InsCollection(Of Diamond.Common.StaticDataManager.Objects.VersionData.VehicleInfoLookupType)
        ''' <summary>
        ''' The first read creates an empty collection, so callers add to it rather than assign one.
        ''' </summary>
        Public ReadOnly Property VehicleInfoLookupTypes() As InsCollection(Of Diamond.Common.StaticDataManager.Objects.VersionData.VehicleInfoLookupType)
            Get
                If m_VehicleInfoLookupTypes Is Nothing Then
                    m_VehicleInfoLookupTypes = New InsCollection(Of Diamond.Common.StaticDataManager.Objects.VersionData.VehicleInfoLookupType)
                End If
                Return m_VehicleInfoLookupTypes
            End Get
        End Property

        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

        End Sub

    End Class

    <MessageContract(WrapperName:="LoadVehicleInfoLookupTypes.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="LoadVehicleInfoLookupTypes.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
