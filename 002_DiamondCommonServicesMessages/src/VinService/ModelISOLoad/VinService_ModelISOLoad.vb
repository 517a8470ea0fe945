' Defines the ModelISOLoad call: the request payload adds no members, and the response payload
' carries a collection of ModelISOLookup objects. Request and Response wrap the two payloads as
' message contracts.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Imports Diamond.Common.Objects


Namespace VinService.ModelISOLoad

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

    End Class


    <DataContract()>
    <KnownType(GetType(Global.Diamond.Common.Objects.VehicleInfoLookup.ModelISOLookup))>
    Public Class ResponseData
        Inherits ResponseDataBase
        <DataMember(Name:="ModelISO", EmitDefaultValue:=False)>
        Private m_ModelISO As InsCollection(Of Global.Diamond.Common.Objects.VehicleInfoLookup.ModelISOLookup)

        ''' <summary>
        ''' Unlike the lazily created collections in the other response payloads here, this getter
        ''' returns the field as it is. It is Nothing when the message had no ModelISO element or
        ''' none was assigned, so callers must check before enumerating.
        ''' </summary>
        Public Property ModelISO() As InsCollection(Of Global.Diamond.Common.Objects.VehicleInfoLookup.ModelISOLookup)
            Get
                Return m_ModelISO
            End Get
            Set(ByVal value As InsCollection(Of Global.Diamond.Common.Objects.VehicleInfoLookup.ModelISOLookup))
                m_ModelISO = value
            End Set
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

    <MessageContract(WrapperName:="ModelISOLoad.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class


    <MessageContract(WrapperName:="ModelISOLoad.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
