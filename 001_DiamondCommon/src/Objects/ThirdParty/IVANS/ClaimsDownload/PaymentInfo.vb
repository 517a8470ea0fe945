' Holds one payment on a downloaded claim: claim control ID, claimant number, transaction category
' ID, amount, check number and payment date. Fields serialize as DataMember fields and carry
' DataField column names, and every property setter goes through the inherited SetFieldValue with
' its property name. The serialization hooks touch only the check number, the single String field.
Imports Diamond.Common.Attributes
Imports System.Runtime.Serialization
Imports System.Security.Permissions

Namespace Objects.ThirdParty.IVANS.ClaimsDownload
<Serializable()>
<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
Public Class PaymentInfo
    Inherits InsObject

    <DataMember()>
    <DataField("claimcontrol_id", True)>
    Dim m_ClaimControlId As Int32
    <DataMember()>
    <DataField("claimant_num", True)>
    Dim m_ClaimantNum As Int32
    <DataMember()>
    <DataField("claimtransactioncategory_id", True)>
    Dim m_ClaimTransactionCategoryId As Int32
    <DataMember()>
    <DataField("amount", True)>
    Dim m_Amount As Decimal
    <DataMember()>
    <DataField("check_number", True)>
    Dim m_CheckNumber As String
    <DataMember()>
    <DataField("payment_date", True)>
    Dim m_PaymentDate As InsDateTime

    Sub New()
    End Sub

    Public Property ClaimControlId As Int32
        Get
            Return m_ClaimControlId
        End Get
        Set(value As Int32)
            SetFieldValue(m_ClaimControlId, value, "ClaimControlId")
        End Set
    End Property
    Public Property ClaimantNum As Int32
        Get
            Return m_ClaimantNum
        End Get
        Set(value As Int32)
            SetFieldValue(m_ClaimantNum, value, "ClaimantNum")
        End Set
    End Property
    Public Property ClaimTransactionCategoryId As Int32
        Get
            Return m_ClaimTransactionCategoryId
        End Get
        Set(value As Int32)
            SetFieldValue(m_ClaimTransactionCategoryId, value, "ClaimTransactionCategoryId")
        End Set
    End Property
    Public Property Amount As Decimal
        Get
            Return m_Amount
        End Get
        Set(value As Decimal)
            SetFieldValue(m_Amount, value, "Amount")
        End Set
    End Property
    Public Property CheckNumber As String
        Get
            Return m_CheckNumber
        End Get
        Set(value As String)
            SetFieldValue(m_CheckNumber, value, "CheckNumber")
        End Set
    End Property
    Public Property PaymentDate As InsDateTime
        Get
            Return m_PaymentDate
        End Get
        Set(value As InsDateTime)
            SetFieldValue(m_PaymentDate, value, "PaymentDate")
        End Set
    End Property

    ''' <summary>
    ''' Before writing, a check number that is Nothing, empty or whitespace becomes Nothing; Amount
    ''' and PaymentDate go out as they stand.
    ''' </summary>
    <OnSerializing>
    Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        If String.IsNullOrWhiteSpace(m_CheckNumber) Then m_CheckNumber = Nothing
    End Sub

    ''' <summary>
    ''' After writing, Nothing is put back as String.Empty, so a check number of two spaces ends as
    ''' String.Empty on the live object, not as the original spaces.
    ''' </summary>
    <OnSerialized>
    Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        If m_CheckNumber Is Nothing Then m_CheckNumber = String.Empty
    End Sub

    ''' <summary>
    ''' After reading, a missing or null check number becomes String.Empty, so callers can use
    ''' CheckNumber without a Nothing test.
    ''' </summary>
    <OnDeserialized>
    Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        If m_CheckNumber Is Nothing Then m_CheckNumber = String.Empty
    End Sub

End Class
End Namespace
