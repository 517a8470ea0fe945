' Maps a row of the ClaimsInsuredSubmissionQuestionLOB table to a serializable object that ties a
' question id to an LOB id, with an effective date and an expiration date. All ids here are plain
' Integers, so none is created on demand, and zero values are left out of serialized data. The
' date getters compare against Nothing, which for Date is DateTime.MinValue, so an unset date is
' read as that value and never as a null.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Claims

    <Serializable()>
    <DataContract(Name:="ClaimsInsuredSubmissionQuestionLOB", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("connection_company", "ClaimsInsuredSubmissionQuestionLOB", "claimsinsuredsubmissionquestionlob_id", _
        New String() {"claimsinsuredsubmissionquestion_id", "lob_id", "effectivedate", "expirationdate"})>
    <DataFieldMissing({"pcadded_date", "last_modified_date"})>
    Public Class ClaimsInsuredSubmissionQuestionLOB
        Inherits InsObject

        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' The primary key is an Integer here, not an IdValue, so an unassigned key reads as zero
        ''' rather than as an object.
        ''' </summary>
        <DataField("claimsinsuredsubmissionquestionlob_id")>
        <DataMember(Name:="ClaimsInsuredSubmissionQuestionLOBId", EmitDefaultValue:=False)>
        Protected m_ClaimsInsuredSubmissionQuestionLOBId As Integer
        Public Property ClaimsInsuredSubmissionQuestionLOBId As Integer
            Get
                Return m_ClaimsInsuredSubmissionQuestionLOBId
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimsInsuredSubmissionQuestionLOBId, value, NameOf(ClaimsInsuredSubmissionQuestionLOBId), True)
            End Set
        End Property

        <DataField("claimsinsuredsubmissionquestion_id")>
        <DataMember(Name:="ClaimsInsuredSubmissionQuestionId", EmitDefaultValue:=False)>
        Protected m_ClaimsInsuredSubmissionQuestionId As Integer
        Public Property ClaimsInsuredSubmissionQuestionId As Integer
            Get
                Return m_ClaimsInsuredSubmissionQuestionId
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimsInsuredSubmissionQuestionId, value, NameOf(ClaimsInsuredSubmissionQuestionId), True)
            End Set
        End Property

        <DataField("lob_id")>
        <DataMember(Name:="LOBId", EmitDefaultValue:=False)>
        Protected m_LOBId As Integer
        Public Property LOBId As Integer
            Get
                Return m_LOBId
            End Get
            Set(value As Integer)
                SetFieldValue(m_LOBId, value, NameOf(LOBId), True)
            End Set
        End Property

        <DataField("effectivedate")>
        <DataMember(Name:="EffectiveDate", EmitDefaultValue:=False)>
        Protected m_EffectiveDate As Date
        Public Property EffectiveDate As Date
            Get
                ' Nothing for a Date is DateTime.MinValue, so an unset date returns MinValue on
                ' both paths; callers should test for MinValue, not for a null.
                If m_EffectiveDate = Nothing Then
                    Return Nothing
                End If
                Return m_EffectiveDate
            End Get
            Set(value As Date)
                ' MinValue is the type's default, so it is omitted on serialization because
                ' EmitDefaultValue is False, and it deserializes back to MinValue.
                SetFieldValue(m_EffectiveDate, value, NameOf(EffectiveDate), True)
            End Set
        End Property

        <DataField("expirationdate")>
        <DataMember(Name:="ExpirationDate", EmitDefaultValue:=False)>
        Protected m_ExpirationDate As Date
        Public Property ExpirationDate As Date
            Get
                ' As with EffectiveDate, an expiration date that was never set comes back as
                ' DateTime.MinValue.
                If m_ExpirationDate = Nothing Then
                    Return Nothing
                End If
                Return m_ExpirationDate
            End Get
            Set(value As Date)
                SetFieldValue(m_ExpirationDate, value, NameOf(ExpirationDate), True)
            End Set
        End Property
    End Class
End Namespace
