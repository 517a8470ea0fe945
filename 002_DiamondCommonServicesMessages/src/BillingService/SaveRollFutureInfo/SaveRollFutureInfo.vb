' Defines the SaveRollFutureInfo messages. The request carries a collection of AccountReceivable
' items, registered as a known type and created lazily by its getter, and the response carries a
' success flag.
Imports System.ServiceModel
Imports System.Runtime.Serialization

Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Billing

Namespace BillingService.SaveRollFutureInfo

    <DataContract()>
    <KnownType(GetType(AccountReceivable))>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' Nothing until first read, and in that state the element is not sent. The receiver then
        ''' gets an empty collection from the getter.
        ''' </summary>
        <DataMember(Name:="AccountReceivables", EmitDefaultValue:=False)>
        Private m_AccountReceivables As InsCollection(Of AccountReceivable)

        Public Property AccountReceivables() As InsCollection(Of AccountReceivable)
            Get
                ' The created collection is kept in the field, so later reads and serialization
                ' see the same instance, with any items that were added.
                If m_AccountReceivables Is Nothing Then m_AccountReceivables = New InsCollection(Of AccountReceivable)
                Return m_AccountReceivables
            End Get
            Set(value As InsCollection(Of AccountReceivable))
                m_AccountReceivables = value
            End Set
        End Property

        ''' <summary>
        ''' These callbacks are empty and leave the collection unchanged around serialization.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
        End Sub

    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(Name:="Success", EmitDefaultValue:=False)>
        Private m_Success As Boolean

        Public Property Success As Boolean
            Get
                Return m_Success
            End Get
            Set(value As Boolean)
                m_Success = value
            End Set
        End Property
    End Class

    <MessageContract(WrapperName:="SaveRollFutureInfo.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="SaveRollFutureInfo.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
