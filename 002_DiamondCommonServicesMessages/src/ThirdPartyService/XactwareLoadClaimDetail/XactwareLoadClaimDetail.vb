' Defines the request and response messages for loading claim detail. Each side carries a single
' claim-detail object registered with KnownType. The serialization callbacks are empty, so that
' object is written and read as it stands. The request getter creates an empty detail on first
' read, while the response getter does not, so only the response side needs Nothing checks.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.ThirdParty

Namespace ThirdPartyService.XactwareLoadClaimDetail

    <DataContract()>
    <KnownType(GetType(XactwareClaimDetail))>
    Public Class RequestData
        Inherits RequestDataBase

#Region " Data Elements "

        ''' <summary>
        ''' This field is serialized straight from the field and is omitted when it is Nothing, for
        ''' example when the property was never assigned or read.
        ''' </summary>
        <DataMember(Name:="XactwareClaimDetail", EmitDefaultValue:=False)>
        Private m_XactwareClaimDetail As XactwareClaimDetail

#End Region

#Region " Data Element Accessors "

        Public Property XactwareClaimDetail() As XactwareClaimDetail
            Get
                ' Creating the detail on first read lets a caller fill it in without allocating it
                ' first, but the empty object created this way is then sent with the request.
                If m_XactwareClaimDetail Is Nothing Then m_XactwareClaimDetail = New XactwareClaimDetail()
                Return m_XactwareClaimDetail
            End Get
            Set(ByVal value As XactwareClaimDetail)
                m_XactwareClaimDetail = value
            End Set
        End Property

#End Region

#Region " Serialization Methods "
        <System.Runtime.Serialization.OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

        End Sub
        <System.Runtime.Serialization.OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

        End Sub
        <System.Runtime.Serialization.OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

        End Sub
#End Region

    End Class

    <DataContract()>
    <KnownType(GetType(XactwareClaimDetail))>
    Public Class ResponseData
        Inherits ResponseDataBase


#Region " Data Elements "
        <DataMember(Name:="XactwareClaimDetail", EmitDefaultValue:=False)>
        Private m_XactwareClaimDetail As XactwareClaimDetail
#End Region

#Region " Data Element Accessors "
        Public Property XactwareClaimDetail() As XactwareClaimDetail
            Get
                ' This can return Nothing if the service left the detail unset or the element was
                ' missing from the message.
                Return m_XactwareClaimDetail
            End Get
            Set(ByVal value As XactwareClaimDetail)
                m_XactwareClaimDetail = value
            End Set
        End Property

#End Region

#Region " Serialization Methods "
        <System.Runtime.Serialization.OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

        End Sub
        <System.Runtime.Serialization.OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

        End Sub
        <System.Runtime.Serialization.OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

        End Sub
#End Region

    End Class

    <MessageContract(WrapperName:="XactwareLoadClaimDetail.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="XactwareLoadClaimDetail.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
