Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.ThirdParty.IIX

Namespace IIXService.Order
    ''' <summary>
    ''' The KnownType attribute adds FAQService.FAQCategoryItem to the types the serializer will
    ''' accept when deserializing this contract, alongside the declared member types.
    ''' </summary>
    <DataContract()>
    <KnownType(GetType(FAQService.FAQCategoryItem))>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region " Private Instance Fields "
        ''' <summary>
        ''' Nothing is omitted, so a response without a packet arrives with MVR as Nothing.
        ''' </summary>
        <DataMember(Name:="MVR", EmitDefaultValue:=False)>
        Private m_MVR As MVR.ResponsePacket
#End Region

#Region " Public Properties "
        ''' <summary>
        ''' Plain pass-through with no check for Nothing, so callers read MVR and test it before
        ''' use.
        ''' </summary>
        Public Property MVR() As MVR.ResponsePacket
            Get
                Return m_MVR
            End Get
            Set(ByVal value As MVR.ResponsePacket)
                m_MVR = value
            End Set
        End Property
#End Region

    End Class

    ''' <summary>
    ''' Order.Response is the wrapper element clients expect for this reply body.
    ''' </summary>
    <MessageContract(WrapperName:="Order.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
