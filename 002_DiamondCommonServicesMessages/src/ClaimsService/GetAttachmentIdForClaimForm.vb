' Declares the GetAttachmentIdForClaimForm messages. The request names a claim control and a
' ClaimFormId, plus claimant, feature and transaction numbers that start at -1. The response
' returns an integer, AttachmentId. Unlike the other keys, those three numbers are always emitted,
' so the receiver sees exactly the value the caller left in them.
Namespace ClaimsService

Namespace GetAttachmentIdForClaimForm

    <Runtime.Serialization.DataContract()>
    Public Class RequestData
        Inherits Diamond.Common.Services.Messages.RequestDataBase

        <Runtime.Serialization.DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
        Private m_ClaimControlId As Integer

        Public Property ClaimControlId() As Integer
            Get
                Return m_ClaimControlId
            End Get
            Set(ByVal value As Integer)
                m_ClaimControlId = value
            End Set
        End Property

        ''' <summary>
        ''' The -1 initializer applies only to instances created with New; the data-contract
        ''' serializer does not run field initializers when it deserializes. EmitDefaultValue True
        ''' makes the value always written, including 0, so a caller that leaves the field unset
        ''' sends -1 and the service receives -1.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="ClaimantNum", EmitDefaultValue:=True)>
        Private m_ClaimantNum As Integer = -1

        Public Property ClaimantNum() As Integer
            Get
                Return m_ClaimantNum
            End Get
            Set(ByVal value As Integer)
                m_ClaimantNum = value
            End Set
        End Property

        ''' <summary>
        ''' FeatureNum follows the same rule as ClaimantNum: it starts at -1 for new objects and is
        ''' always written to the message.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="FeatureNum", EmitDefaultValue:=True)>
        Private m_FeatureNum As Integer = -1

        Public Property FeatureNum() As Integer
            Get
                Return m_FeatureNum
            End Get
            Set(ByVal value As Integer)
                m_FeatureNum = value
            End Set
        End Property

        ''' <summary>
        ''' TransactionNum likewise defaults to -1 and is emitted even when it is 0, so the receiver
        ''' sees the caller's value exactly.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="TransactionNum", EmitDefaultValue:=True)>
        Private m_TransactionNum As Integer = -1

        Public Property TransactionNum() As Integer
            Get
                Return m_TransactionNum
            End Get
            Set(ByVal value As Integer)
                m_TransactionNum = value
            End Set
        End Property

        ''' <summary>
        ''' Unlike the three numbers above, ClaimFormId has no initializer and is omitted when it is
        ''' 0.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="ClaimFormId", EmitDefaultValue:=False)>
        Private m_ClaimFormId As Integer

        Public Property ClaimFormId() As Integer
            Get
                Return m_ClaimFormId
            End Get
            Set(ByVal value As Integer)
                m_ClaimFormId = value
            End Set
        End Property

    End Class

    <Runtime.Serialization.DataContract()>
    Public Class ResponseData
        Inherits Diamond.Common.Services.Messages.ResponseDataBase

        ''' <summary>
        ''' An AttachmentId of 0 is not written, and the client reads the absent member as 0.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="AttachmentId", EmitDefaultValue:=False)>
        Private m_AttachmentId As Integer

        Public Property AttachmentId() As Integer
            Get
                Return m_AttachmentId
            End Get
            Set(ByVal value As Integer)
                m_AttachmentId = value
            End Set
        End Property

    End Class

    <ServiceModel.MessageContract(WrapperName:="GetAttachmentIdForClaimForm.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <ServiceModel.MessageContract(WrapperName:="GetAttachmentIdForClaimForm.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace

End Namespace
