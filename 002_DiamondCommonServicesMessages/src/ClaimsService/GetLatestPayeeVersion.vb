' Declares the GetLatestPayeeVersion messages. The request sends one integer, ClaimPayeeNum, and
' the response returns one integer, ClaimPayeeId. ResponseData registers Payee as a known type.
' Request and Response wrap the payloads as WCF message contracts.
Namespace ClaimsService

Namespace GetLatestPayeeVersion

    ''' <summary>
    ''' The GetLatestPayeeVersion Request message.
    ''' </summary>
    <System.Runtime.Serialization.DataContract()>
    Public Class RequestData
        Inherits Diamond.Common.Services.Messages.RequestDataBase


        <System.Runtime.Serialization.DataMember(Name:="ClaimPayeeNum", EmitDefaultValue:=False)>
        Private m_ClaimPayeeNum As Integer

        Public Property ClaimPayeeNum() As Integer
            Get
                Return m_ClaimPayeeNum
            End Get
            Set(ByVal value As Integer)
                m_ClaimPayeeNum = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' The GetLatestPayeeVersion Response message.
    ''' </summary>
    <System.Runtime.Serialization.DataContract()>
    <System.Runtime.Serialization.KnownType(GetType(Common.Objects.Claims.Payee.Payee))>
    Public Class ResponseData
        Inherits Diamond.Common.Services.Messages.ResponseDataBase

        ''' <summary>
        ''' This explicit parameterless constructor does nothing beyond what the implicit one would
        ''' do. The data-contract serializer does not call it when it deserializes.
        ''' </summary>
        Public Sub New()
        End Sub

        ''' <summary>
        ''' A ClaimPayeeId of 0 is omitted from the message and arrives as 0.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="ClaimPayeeId", EmitDefaultValue:=False)>
        Private m_ClaimPayeeId As Integer
        Public Property ClaimPayeeId() As Integer
            Get
                Return m_ClaimPayeeId
            End Get
            Set(ByVal value As Integer)
                m_ClaimPayeeId = value
            End Set
        End Property

    End Class

    <ServiceModel.MessageContract(WrapperName:="GetLatestPayeeVersion.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <ServiceModel.MessageContract(WrapperName:="GetLatestPayeeVersion.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace

End Namespace
