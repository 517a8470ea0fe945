' Defines the wire messages for adding property appraisals to a loss notice through a workflow.
' RequestData carries a collection of LnPropertyAppraisal items, a User object and the claim
' control id; ResponseData returns only a Success flag. Unlike the read-only collections in the
' activity messages, LnPropertyAppraisals has a plain getter and setter, so it stays Nothing until
' assigned, and an unassigned collection is left out of the message.
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Claims.LossNotice
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ClaimsService.AddLossNoticePropertyAppraisalsWorkflow
    ''' <summary>
    ''' KnownType lets the serializer accept LnPropertyAppraisal objects inside the collection.
    ''' </summary>
    <DataContract()>
    <KnownType(GetType(LnPropertyAppraisal))>
    Public Class RequestData
        Inherits RequestDataBase

        <DataMember(Name:="LnPropertyAppraisals", EmitDefaultValue:=False)>
        Private m_LnPropertyAppraisals As InsCollection(Of LnPropertyAppraisal)

        ''' <summary>
        ''' Left out of the message when Nothing, so the receiver then gets no User at all.
        ''' </summary>
        <DataMember(Name:="User", EmitDefaultValue:=False)>
        Private m_User As Diamond.Common.Objects.User

        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
        Private m_ClaimControlId As Integer

        ''' <summary>
        ''' Returns the field as stored; callers must assign a collection before adding to it,
        ''' because reading it unset gives Nothing.
        ''' </summary>
        Public Property LnPropertyAppraisals As InsCollection(Of LnPropertyAppraisal)
            Get
                Return m_LnPropertyAppraisals
            End Get
            Set
                m_LnPropertyAppraisals = value
            End Set
        End Property

        Public Property User As Diamond.Common.Objects.User
            Get
                Return m_User
            End Get
            Set(value As Common.Objects.User)
                m_User = value
            End Set
        End Property

        Public Property ClaimControlId As Integer
            Get
                Return m_ClaimControlId
            End Get
            Set(ByVal value As Integer)
                m_ClaimControlId = value
            End Set
        End Property

        ''' <summary>
        ''' Has no body, like the other two hooks here, so serialization sends the fields unchanged.
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
        End Sub

        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
        End Sub

        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
        End Sub
    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' False is never written; a response without Success deserializes as False, so a missing
        ''' flag and an explicit False look the same.
        ''' </summary>
        <DataMember(Name:="Success", EmitDefaultValue:=False)>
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

    <MessageContract(WrapperName:="AddLossNoticePropertyAppraisalsWorkflow.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="AddLossNoticePropertyAppraisalsWorkflow.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
