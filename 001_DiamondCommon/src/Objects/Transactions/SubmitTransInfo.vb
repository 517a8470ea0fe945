' Holds the values for one policy transaction submission: policy and user ids, image numbers,
' transaction type, reason and category ids, renewal and cancellation flags, a legal cancel
' notice, a cancel date and a collection of audit images. Each value is a property over its own
' private or protected field, and every field except the audit images is a data member. Most
' setters route through the inherited SetFieldValue with the property name and True. Four Boolean
' flags assign their fields directly instead. Apart from the empty serializer callbacks there are
' no methods, so the properties can be read and written in any order.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Policy

Namespace Objects.Transactions

<Serializable()> _
<DataContract([Namespace]:="http://schemas.vendor.example/common/objects/1.0")> _
Public Class SubmitTransInfo
    Inherits InsObject

    ''' <summary>
    ''' EmitDefaultValue False is set on every data member in this class. A member still at its
    ''' default, such as 0 for an Integer or False for a Boolean, is left out of the serialized
    ''' output and is read back as that same default. For example, a PolicyId of 0 never appears in
    ''' the message yet arrives as 0.
    ''' </summary>
    <DataMember(name:="InitialreapplyImageNum", EmitDefaultValue:=False)> _
    <DataField("initialreapplyimage_num")> _
    Private m_InitialreapplyImageNum As Integer
    Public Property InitialreapplyImageNum() As Integer
        Get
            Return Me.m_InitialreapplyImageNum
        End Get
        Set(ByVal value As Integer)
            ' Scalar setters here pass True as the last argument to SetFieldValue, while the
            ' AuditImages collection setter passes False.
            SetFieldValue(Of Integer)(m_InitialreapplyImageNum, value, "InitialreapplyImageNum", True)
        End Set
    End Property

    <DataMember(name:="PolicyId", EmitDefaultValue:=False)> _
    <DataField("policy_id")> _
    Protected m_PolicyId As Integer
    Public Property PolicyId() As Integer
        Get
            Return m_PolicyId
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(Of Integer)(m_PolicyId, Value, "PolicyId", True)
        End Set
    End Property

    <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)> _
    <DataField("policyimage_num")> _
    Private m_PolicyImageNum As Integer
    Public Property PolicyImageNum() As Integer
        Get
            Return m_PolicyImageNum
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(Of Integer)(m_PolicyImageNum, Value, "PolicyImageNum", True)
        End Set
    End Property

    <DataMember(Name:="PrevImageNum", EmitDefaultValue:=False)> _
    <DataField("previmage_num")> _
    Private m_PrevImageNum As Integer
    Public Property PrevImageNum() As Integer
        Get
            Return m_PrevImageNum
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(Of Integer)(m_PrevImageNum, Value, "PrevImageNum", True)
        End Set
    End Property

    'Used to update policy.hasrenewalunderwriting
    <DataMember(Name:="HasRenewalUnderwriting", EmitDefaultValue:=False)> _
     <DataField("hasrenewalunderwriting")> _
    Private m_HasRenewalUnderwriting As Boolean
    Public Property HasRenewalUnderwriting() As Boolean
        Get
            Return m_HasRenewalUnderwriting
        End Get
        Set(ByVal Value As Boolean)
            SetFieldValue(Of Boolean)(m_HasRenewalUnderwriting, Value, "HasRenewalUnderwriting", True)
        End Set
    End Property

    <DataMember(name:="TransReasonId", EmitDefaultValue:=False)> _
     <DataField("transreason_id")> _
    Private m_TransReasonId As Integer
    Public Property TransReasonId() As Integer
        Get
            Return m_TransReasonId
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(Of Integer)(m_TransReasonId, Value, "TransReasonId", True)
        End Set
    End Property

    <DataMember(name:="PolicyIsCancelled", EmitDefaultValue:=False)> _
    <DataField("policyiscancelled")> _
    Private m_PolicyIsCancelled As Boolean
    Public Property PolicyIsCancelled() As Boolean
        Get
            Return m_PolicyIsCancelled
        End Get
        Set(ByVal Value As Boolean)
            SetFieldValue(Of Boolean)(m_PolicyIsCancelled, Value, "PolicyIsCancelled", True)
        End Set
    End Property

    ''' <summary>
    ''' TransferCreditBalance is a data member with no DataField attribute, and so are IssueRenewal,
    ''' IsOutOfSeq, AbortRenewalProcess and ReinstatementWithPayment.
    ''' </summary>
    <DataMember(name:="TransferCreditBalance", EmitDefaultValue:=False)> _
    Private m_TransferCreditBalance As Boolean
    Public Property TransferCreditBalance() As Boolean
        Get
            Return Me.m_TransferCreditBalance
        End Get
        Set(ByVal value As Boolean)
            SetFieldValue(Of Boolean)(m_TransferCreditBalance, value, "TransferCreditBalance", True)
        End Set
    End Property

    <DataMember(name:="TransReasonCategoryId", EmitDefaultValue:=False)> _
    <DataField("transreasoncategory_id")> _
    Private m_TransReasonCategoryId As Integer
    Public Property TransReasonCategoryId() As Integer
        Get
            Return m_TransReasonCategoryId
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(Of Integer)(m_TransReasonCategoryId, Value, "TransReasonCategoryId", True)
        End Set
    End Property

    <DataMember(name:="HasRenewalOffer", EmitDefaultValue:=False)> _
    <DataField("hasrenewaloffer")> _
    Private m_HasRenewalOffer As Boolean
    Public Property HasRenewalOffer() As Boolean
        Get
            Return m_HasRenewalOffer
        End Get
        Set(ByVal Value As Boolean)
            SetFieldValue(Of Boolean)(m_HasRenewalOffer, Value, "HasRenewalOffer", True)
        End Set
    End Property

    <DataMember(name:="VerifyBillMethodOnRewrite", EmitDefaultValue:=False)> _
    <DataField("verifybillmethodonrewrite")> _
    Private m_VerifyBillMethodOnRewrite As Boolean
    Public Property VerifyBillMethodOnRewrite() As Boolean
        Get
            Return m_VerifyBillMethodOnRewrite
        End Get
        Set(ByVal Value As Boolean)
            SetFieldValue(Of Boolean)(m_VerifyBillMethodOnRewrite, Value, "VerifyBillMethodOnRewrite", True)
        End Set
    End Property

    <DataMember(name:="IssueRenewal", EmitDefaultValue:=False)> _
    Private m_IssueRenewal As Boolean
    Public Property IssueRenewal() As Boolean
        Get
            Return m_IssueRenewal
        End Get
        Set(ByVal value As Boolean)
            ' This setter assigns the field directly instead of calling SetFieldValue, and
            ' IsOutOfSeq, AbortRenewalProcess and ReinstatementWithPayment do the same. Whatever
            ' SetFieldValue does on a change is therefore not done for these four flags.
            m_IssueRenewal = value
        End Set
    End Property

    <DataMember(name:="HasCompletedAuditImage", EmitDefaultValue:=False)> _
    <DataField("hascompletedauditimage")> _
    Private m_HasCompletedAuditImage As Boolean
    Public Property HasCompletedAuditImage() As Boolean
        Get
            Return m_HasCompletedAuditImage
        End Get
        Set(ByVal Value As Boolean)
            SetFieldValue(Of Boolean)(m_HasCompletedAuditImage, Value, "HasCompletedAuditImage", True)
        End Set
    End Property

    'This Child Collection made public for SubmitTrans where AuditImages are built for each billing which is passed to mxcommitdata.
    'AuditImages come from TransEffDateInfo except may need current and previous audit image.
    Public Property AuditImages() As InsCollection(Of Image)
        Get
            ' The collection is created on first read, so the getter never returns Nothing. The
            ' field has no DataMember, so the data contract serializer leaves out the audit
            ' images. This class does not override Children, so the collection is not listed there
            ' either.
            If m_AuditImages Is Nothing Then m_AuditImages = New InsCollection(Of Image)
            Return m_AuditImages
        End Get
        Set(ByVal value As InsCollection(Of Image))
            ' Unlike the scalar setters, this setter passes False to SetFieldValue, which matches
            ' the collection setters in SubmitAppInfo.
            SetFieldValue(Of InsCollection(Of Image))(m_AuditImages, value, "AuditImages", False)
        End Set
    End Property
    Private m_AuditImages As InsCollection(Of Image)

    <DataMember(name:="IsOutOfSeq", EmitDefaultValue:=False)> _
    Private m_IsOutOfSeq As Boolean
    Public Property IsOutOfSeq() As Boolean
        Get
            Return m_IsOutOfSeq
        End Get
        Set(ByVal value As Boolean)
            m_IsOutOfSeq = value
        End Set
    End Property

    ''' <summary>
    ''' TransTypeId and SubmittingTransTypeId carry the same DataField name, transtype_id. Both pass
    ''' True as the DataField's second argument, as LegalCancelNotice and CancelDate also do.
    ''' </summary>
    <DataMember(Name:="TransTypeId", EmitDefaultValue:=False)> _
     <DataField("transtype_id", True)> _
    Private m_TransTypeId As Integer
    Public Property TransTypeId() As Integer
        Get
            Return m_TransTypeId
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(Of Integer)(m_TransTypeId, Value, "TransTypeId", True)
        End Set
    End Property

    ''' <summary>
    ''' The data contract name is spelled SumbittingTransTypeId, which differs from the property's
    ''' spelling. Anything reading or writing this member on the wire must use that exact name, and
    ''' renaming it changes the contract.
    ''' </summary>
    <DataMember(Name:="SumbittingTransTypeId", EmitDefaultValue:=False)> _
    <DataField("transtype_id", True)> _
    Private m_SubmittingTransTypeId As Integer
    Public Property SubmittingTransTypeId() As Integer
        Get
            Return m_SubmittingTransTypeId
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(Of Integer)(m_SubmittingTransTypeId, Value, "SubmittingTransTypeId", True)
        End Set
    End Property

    <DataMember(name:="TransUsersId", EmitDefaultValue:=False)> _
    <DataField("trans_users_id")> _
    Protected m_TransUsersId As Integer
    Public Property TransUsersId() As Integer
        Get
            Return m_TransUsersId
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(Of Integer)(m_TransUsersId, Value, "TransUsersId", True)
        End Set
    End Property

    <DataMember(name:="LegalCancelNotice", EmitDefaultValue:=False)> _
    <DataField("legalcancelnotice", True)> _
    Protected m_LegalCancelNotice As Integer
    Public Property LegalCancelNotice() As Integer
        Get
            Return m_LegalCancelNotice
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(Of Integer)(m_LegalCancelNotice, Value, "LegalCancelNotice", True)
        End Set
    End Property

    <DataMember(name:="CancelDate", EmitDefaultValue:=False)> _
    <DataField("cancel_date", True)> _
    Protected m_CancelDate As InsDateTime
    Public Property CancelDate() As InsDateTime
        Get
            Return m_CancelDate
        End Get
        Set(ByVal Value As InsDateTime)
            SetFieldValue(Of InsDateTime)(m_CancelDate, Value, "CancelDate", True)
        End Set
    End Property

    <DataMember(name:="AbortRenewalProcess", EmitDefaultValue:=False)> _
    Private m_AbortRenewalProcess As Boolean
    Public Property AbortRenewalProcess() As Boolean
        Get
            Return m_AbortRenewalProcess
        End Get
        Set(ByVal value As Boolean)
            m_AbortRenewalProcess = value
        End Set
    End Property

    <DataMember(name:="ReinstatementWithPayment", EmitDefaultValue:=False)> _
    Private m_ReinstatementWithPayment As Boolean
    Public Property ReinstatementWithPayment() As Boolean
        Get
            Return m_ReinstatementWithPayment
        End Get
        Set(ByVal value As Boolean)
            m_ReinstatementWithPayment = value
        End Set
    End Property

    ''' <summary>
    ''' These serializer callbacks run at their named stages but have empty bodies, so serialization
    ''' and deserialization change no field here.
    ''' </summary>
    <OnSerializing()> _
  Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
    End Sub

    <OnSerialized()> _
    Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
    End Sub

    <OnDeserialized()> _
    Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
    End Sub

End Class
End Namespace
