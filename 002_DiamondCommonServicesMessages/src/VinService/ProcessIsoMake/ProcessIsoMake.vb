' Defines the messages for an operation that sends a list of make names with a vehicle info lookup
' type; its response carries no payload. The serialization callbacks on both data classes are
' empty, so members travel exactly as set.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Enums.VehicleInfoLookupType
Namespace VinService.ProcessIsoMake

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' Starts as an empty list, and since only Nothing counts as the default for
        ''' EmitDefaultValue, an empty Makes list is still written. Setting the property to Nothing
        ''' drops it from the message.
        ''' </summary>
        <DataMember(Name:="Makes", EmitDefaultValue:=False)>
        Private m_Makes As New List(Of String)()

        ''' <summary>
        ''' Unlike the lookup-type fields in the other VinService requests, this one has no
        ''' initializer and is not written while it holds the enum's zero value.
        ''' </summary>
        <DataMember(Name:="Type", EmitDefaultValue:=False)>
        Private m_Type As VehicleInfoLookupType


        Public Property Makes() As List(Of String)
            Get
                Return m_Makes
            End Get
            Set(ByVal value As List(Of String))
                m_Makes = value
            End Set
        End Property


        Public Property Type() As VehicleInfoLookupType
            Get
                Return m_Type
            End Get
            Set(ByVal Value As VehicleInfoLookupType)
                m_Type = Value
            End Set
        End Property

        <OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        End Sub

        <OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        End Sub

        <OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        End Sub

    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        <OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        End Sub

        <OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        End Sub

        <OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        End Sub

    End Class

    <MessageContract(WrapperName:="ProcessIsoMake.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="ProcessIsoMake.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
