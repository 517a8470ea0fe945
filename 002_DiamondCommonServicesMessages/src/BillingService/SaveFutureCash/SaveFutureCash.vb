' Defines the SaveFutureCash messages. The request carries a collection of FutureCash items,
' created on first read by its getter, and the response carries a success flag. FutureCash is
' registered as a known type.
Imports System.ServiceModel
Imports System.Runtime.Serialization

Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Billing


Namespace BillingService.SaveFutureCash

    <DataContract()>
    <KnownType(GetType(FutureCash))>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' Stays Nothing until FutureCashes is read, so an untouched request omits the element.
        ''' After a read, an empty collection is still sent.
        ''' </summary>
        <DataMember(Name:="FutureCashes", EmitDefaultValue:=False)>
        Private m_FutureCashes As InsCollection(Of FutureCash)

        Public Property FutureCashes() As InsCollection(Of FutureCash)
            Get
                ' Also supplies an empty collection on the receiving side when the element was
                ' absent and the field was left Nothing.
                If m_FutureCashes Is Nothing Then m_FutureCashes = New InsCollection(Of FutureCash)
                Return m_FutureCashes
            End Get
            Set(value As InsCollection(Of FutureCash))
                m_FutureCashes = value
            End Set
        End Property

        ''' <summary>
        ''' These callbacks are empty, so serialization does not alter the collection.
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

    <MessageContract(WrapperName:="SaveFutureCash.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="SaveFutureCash.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
