' Defines the LoadIndicators call: the request payload adds no members of its own, and the
' response payload returns a collection of VehicleInfoLookupIndicator objects. The Request and
' Response message contracts wrap the two payloads.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Imports Diamond.Common.Enums
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy
Imports Diamond.Common.Objects.VehicleInfoLookup


Namespace VinService.LoadIndicators

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase


    End Class


    <DataContract()>
    <KnownType(GetType(VehicleInfoLookupIndicator))>
    Public Class ResponseData
        Inherits ResponseDataBase
        <DataMember(Name:="Indicators", EmitDefaultValue:=False)>
        Private m_Indicators As InsCollection(Of VehicleInfoLookupIndicator)

        ''' <summary>
        ''' Read-only, so callers fill the returned collection instead of replacing it. The first
        ''' read creates an empty collection, so this property never returns Nothing, even though
        ''' the serializer sets the field directly when reading.
        ''' </summary>
        Public ReadOnly Property Indicators() As InsCollection(Of VehicleInfoLookupIndicator)
            Get
                If m_Indicators Is Nothing Then
                    m_Indicators = New InsCollection(Of VehicleInfoLookupIndicator)
                End If
                Return m_Indicators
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

    <MessageContract(WrapperName:="LoadIndicators.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class


    <MessageContract(WrapperName:="LoadIndicators.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
