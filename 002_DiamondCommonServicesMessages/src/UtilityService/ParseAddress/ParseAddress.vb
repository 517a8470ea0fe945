' Defines the messages for address parsing: the request sends one Address and the response returns
' a collection of ParsedAddress results. The data classes carry the payload and the Request and
' Response classes wrap them under named message wrappers.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects

Namespace UtilityService.ParseAddress

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        <DataMember(Name:="Address", EmitDefaultValue:=False)>
        Private m_Address As Address

        Public Property Address() As Address
            Get
                Return m_Address
            End Get
            Set(ByVal value As Address)
                m_Address = value
            End Set
        End Property

    End Class

    <DataContract(), KnownType(GetType(ParsedAddress))> Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(Name:="ParsedAddresses", EmitDefaultValue:=False)>
        Protected m_ParsedAddresses As InsCollection(Of ParsedAddress)

        ''' <summary>
        ''' Created empty on first read, so callers add parsed results to the returned instance. A
        ''' collection that has been read is written even when empty, while one never touched stays
        ''' Nothing and is omitted.
        ''' </summary>
        Public ReadOnly Property ParsedAddresses() As InsCollection(Of ParsedAddress)
            Get
                If m_ParsedAddresses Is Nothing Then
                    m_ParsedAddresses = New InsCollection(Of ParsedAddress)
                End If
                Return m_ParsedAddresses
            End Get
        End Property

        <OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        End Sub

        <OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        End Sub

        <OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        End Sub

    End Class

    <MessageContract(WrapperName:="ParseAddress.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="ParseAddress.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
