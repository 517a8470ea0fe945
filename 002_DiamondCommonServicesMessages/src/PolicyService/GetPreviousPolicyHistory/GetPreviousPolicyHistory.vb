' Defines the messages for GetPreviousPolicyHistory: the request carries one policy id, and the
' response returns a collection of Diamond Policy History objects with a Success flag. The
' KnownType attribute registers History with the serializer for the response. The serialization
' callbacks on ResponseData have empty bodies, so fields go out and come back exactly as set. With
' EmitDefaultValue False, a Nothing collection or a False Success is simply omitted.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects

Namespace PolicyService.GetPreviousPolicyHistory
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
        Private m_PolicyId As Integer

        Public Property PolicyId As Integer
            Get
                Return m_PolicyId
            End Get
            Set(value As Integer)
                m_PolicyId = value
            End Set
        End Property

    End Class

    <DataContract(), KnownType(GetType(Common.Objects.Policy.History))>
    Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(Name:="Histories", EmitDefaultValue:=False)>
        Private m_Histories As InsCollection(Of Common.Objects.Policy.History)

        <DataMember(Name:="Success", EmitDefaultValue:=False)>
        Private m_Success As Boolean

        ''' <summary>
        ''' Unlike the collection getters in the other response types here, this one does not create
        ''' an empty collection, so Histories is Nothing after deserialization when the sender left
        ''' it unset.
        ''' </summary>
        Public Property Histories As InsCollection(Of Common.Objects.Policy.History)
            Get
                Return m_Histories
            End Get
            Set(value As InsCollection(Of Common.Objects.Policy.History))
                m_Histories = value
            End Set
        End Property

        Public Property Success As Boolean
            Get
                Return m_Success
            End Get
            Set(value As Boolean)
                m_Success = value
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

    <System.ServiceModel.MessageContract(WrapperName:="GetPreviousPolicyHistory.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <System.ServiceModel.MessageContract(WrapperName:="GetPreviousPolicyHistory.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
