' Carries the inputs for testing a claim rule: the rule type, the rule and version ids, the object
' to evaluate, a user category, a loss date, a claim control id and a validation object. The
' object to evaluate is typed as Object, so the claim known-type list is what lets a concrete
' claim object travel through it. Every public property only reads or writes its private data
' member field.
Imports System.Runtime.Serialization

Namespace RuleEngineService.TestClaimRule

#Region "Request"
    ''' <summary>
    ''' EvalObject is declared as Object, so the serializer needs each concrete type assigned to it
    ''' listed here. Assigning an instance of any other type makes serialization throw, which means
    ''' every new evaluable type must be added to this list.
    ''' </summary>
    <KnownType(GetType(Objects.Claims.Claim))>
    <KnownType(GetType(Objects.Claims.ClaimControl.ClaimControl))>
    <KnownType(GetType(Objects.Claims.ClaimControl.ClaimControlVehicle))>
    <KnownType(GetType(Objects.Claims.ClaimControl.ClaimControlProperty))>
    <KnownType(GetType(Objects.Claims.LossNotice.LossNoticeData))>
    <KnownType(GetType(Objects.Claims.Claimant.Claimant))>
    <KnownType(GetType(Objects.Claims.Claimant.ClaimantData))>
    <KnownType(GetType(Objects.Claims.Claimant.Litigation))>
    <KnownType(GetType(Objects.Claims.Feature.FeatureData))>
    <KnownType(GetType(Objects.Claims.Transaction.Transaction))>
    <KnownType(GetType(Objects.Claims.Transaction.TransactionData))>
    <KnownType(GetType(Objects.Attachments.AttachListItem))>
    <KnownType(GetType(Objects.ThirdParty.Metro.MetroRequestMain))>
    <KnownType(GetType(Objects.ThirdParty.Metro.Addl_Information))>
    <KnownType(GetType(Objects.Notes.Note))>
    <KnownType(GetType(Objects.Claims.ClaimControl.ClaimControlPropertyAppraisal))>
    <KnownType(GetType(Objects.Claims.Feature.ClaimNegotiation))>
    <DataContract()> _
    Public Class RequestData : Inherits RequestDataBase

        ''' <summary>
        ''' As with every Integer member in this class, 0 is the default and is not written, so an
        ''' unset id and an explicit 0 are indistinguishable to the receiver.
        ''' </summary>
        <DataMember(Name:="RuleTypeId", EmitDefaultValue:=False)> _
        Private m_RuleTypeId As Integer

        <DataMember(Name:="RuleId", EmitDefaultValue:=False)> _
        Private m_RuleId As Integer

        ''' <summary>
        ''' Holds the object under test. A value of Nothing is omitted from the message and reads
        ''' back as Nothing.
        ''' </summary>
        <DataMember(Name:="EvalObject", EmitDefaultValue:=False)> _
        Private m_EvalObject As Object

        <DataMember(Name:="UserCategoryId", EmitDefaultValue:=False)> _
        Private m_UserCategoryId As Integer

        ''' <summary>
        ''' Date is a value type whose default is Date.MinValue. An unset loss date is therefore not
        ''' emitted and arrives as Date.MinValue rather than as Nothing, so receivers must compare
        ''' against that value to detect a missing date.
        ''' </summary>
        <DataMember(Name:="LossDate", EmitDefaultValue:=False)> _
        Private m_LossDate As Date

        <DataMember(Name:="VersionId", EmitDefaultValue:=False)> _
        Private m_VersionId As Integer

        ''' <summary>
        ''' A ClaimControlId of 0 is omitted in the same way as the other Integer members.
        ''' </summary>
        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> _
        Private m_ClaimControlId As Integer

        ''' <summary>
        ''' A Nothing validation object is dropped from the message and deserializes back to
        ''' Nothing.
        ''' </summary>
        <DataMember(Name:="DiamondValidation", EmitDefaultValue:=False)> _
        Private m_DiamondValidation As Objects.DiamondValidation

        Public Property RuleTypeId As Integer
            Get
                Return m_RuleTypeId
            End Get
            Set(value As Integer)
                m_RuleTypeId = value
            End Set
        End Property

        Public Property RuleId As Integer
            Get
                Return m_RuleId
            End Get
            Set(value As Integer)
                m_RuleId = value
            End Set
        End Property

        Public Property EvalObject As Object
            Get
                Return m_EvalObject
            End Get
            Set(value As Object)
                m_EvalObject = value
            End Set
        End Property

        Public Property UserCategoryId As Integer
            Get
                Return m_UserCategoryId
            End Get
            Set(value As Integer)
                m_UserCategoryId = value
            End Set
        End Property

        Public Property LossDate As Date
            Get
                Return m_LossDate
            End Get
            Set(value As Date)
                m_LossDate = value
            End Set
        End Property

        Public Property VersionId As Integer
            Get
                Return m_VersionId
            End Get
            Set(value As Integer)
                m_VersionId = value
            End Set
        End Property

        Public Property ClaimControlId As Integer
            Get
                Return m_ClaimControlId
            End Get
            Set(value As Integer)
                m_ClaimControlId = value
            End Set
        End Property

        Public Property DiamondValidation As Objects.DiamondValidation
            Get
                Return m_DiamondValidation
            End Get
            Set(value As Objects.DiamondValidation)
                m_DiamondValidation = value
            End Set
        End Property
    End Class

#End Region


End Namespace
