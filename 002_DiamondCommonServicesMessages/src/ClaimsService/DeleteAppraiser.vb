' Declares the DeleteAppraiser messages. The request carries a single AppraiserId, and the
' response reports a Boolean Success. Both payloads are wrapped as WCF message contracts named
' DeleteAppraiser.Request and DeleteAppraiser.Response.
Namespace ClaimsService

Namespace DeleteAppraiser


    <Runtime.Serialization.DataContract()>
    Public Class RequestData
        Inherits Diamond.Common.Services.Messages.RequestDataBase

        <Runtime.Serialization.DataMember(Name:="AppraiserId", EmitDefaultValue:=False)>
        Private m_AppraiserId As Integer

        Public Property AppraiserId() As Integer
            Get
                Return m_AppraiserId
            End Get
            Set(ByVal value As Integer)
                m_AppraiserId = value
            End Set
        End Property

    End Class

    <Runtime.Serialization.DataContract()>
    Public Class ResponseData
        Inherits Diamond.Common.Services.Messages.ResponseDataBase

        ''' <summary>
        ''' Success is dropped from the message when it is False, and the receiver reads the missing
        ''' member as False.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="Success", EmitDefaultValue:=False)>
        Private m_Success As Boolean

        Public Property Success() As Boolean
            Get
                Return m_Success
            End Get
            Set(ByVal value As Boolean)
                m_Success = value
            End Set
        End Property

    End Class

    <ServiceModel.MessageContract(WrapperName:="DeleteAppraiser.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <ServiceModel.MessageContract(WrapperName:="DeleteAppraiser.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class


End Namespace

End Namespace
