' Declares the DeleteNotifyUnderwriting messages. The request locates an entry with five integers:
' the claim control, claimant and feature keys, plus ClaimNotifyUwNum and ClaimNotifyUwLevelId.
' The response returns a Boolean Success. The Request and Response classes wrap these payloads as
' WCF message contracts named after the operation.
Namespace ClaimsService

Namespace DeleteNotifyUnderwriting

    <Runtime.Serialization.DataContract()>
    Public Class RequestData
        Inherits Diamond.Common.Services.Messages.RequestDataBase

        ''' <summary>
        ''' As with every key in this request, a value of 0 is not emitted and reads back as 0. Zero
        ''' therefore cannot be distinguished from a value that was never set.
        ''' </summary>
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

        <Runtime.Serialization.DataMember(Name:="ClaimantNum", EmitDefaultValue:=False)>
        Private m_ClaimantNum As Integer

        Public Property ClaimantNum() As Integer
            Get
                Return m_ClaimantNum
            End Get
            Set(ByVal value As Integer)
                m_ClaimantNum = value
            End Set
        End Property

        <Runtime.Serialization.DataMember(Name:="FeatureNum", EmitDefaultValue:=False)>
        Private m_FeatureNum As Integer

        Public Property FeatureNum() As Integer
            Get
                Return m_FeatureNum
            End Get
            Set(ByVal value As Integer)
                m_FeatureNum = value
            End Set
        End Property

        ''' <summary>
        ''' ClaimNotifyUwNum and ClaimNotifyUwLevelId follow the same rule: their wire names come
        ''' from the Name argument, and a 0 value is omitted from the message.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="ClaimNotifyUwNum", EmitDefaultValue:=False)>
        Private m_ClaimNotifyUwNum As Integer

        Public Property ClaimNotifyUwNum() As Integer
            Get
                Return m_ClaimNotifyUwNum
            End Get
            Set(ByVal value As Integer)
                m_ClaimNotifyUwNum = value
            End Set
        End Property

        <Runtime.Serialization.DataMember(Name:="ClaimNotifyUwLevelId", EmitDefaultValue:=False)>
        Private m_ClaimNotifyUwLevelId As Integer

        Public Property ClaimNotifyUwLevelId() As Integer
            Get
                Return m_ClaimNotifyUwLevelId
            End Get
            Set(ByVal value As Integer)
                m_ClaimNotifyUwLevelId = value
            End Set
        End Property

    End Class

    <Runtime.Serialization.DataContract()>
    Public Class ResponseData
        Inherits Diamond.Common.Services.Messages.ResponseDataBase

        ''' <summary>
        ''' Success is written only when True. A False result, or one the service never set, reaches
        ''' the client as False.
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

    <ServiceModel.MessageContract(WrapperName:="DeleteNotifyUnderwriting.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <ServiceModel.MessageContract(WrapperName:="DeleteNotifyUnderwriting.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace

End Namespace
