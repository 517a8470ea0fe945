' Maps a row of the ClaimsInsuredSubmission table to a serializable object, holding its own id
' plus the policy id and policy image number it refers to. Each property reads its protected field
' and writes through SetFieldValue with a trailing True argument.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Claims

    <Serializable()>
    <DataContract(Name:="ClaimsInsuredSubmission", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("connection_company", "ClaimsInsuredSubmission", "claimsinsuredsubmission_id", _
        New String() {"policy_id", "policyimage_num"})>
    <DataFieldMissing({"pcadded_date", "last_modified_date"})>
    Public Class ClaimsInsuredSubmission
        Inherits InsObject

        Public Sub New()
            MyBase.New()
        End Sub

        <DataField("claimsinsuredsubmission_id")>
        <DataMember(Name:="ClaimsInsuredSubmissionId", EmitDefaultValue:=False)>
        Protected m_ClaimsInsuredSubmissionId As IdValue
        Public Property ClaimsInsuredSubmissionId As IdValue
            Get
                ' The id is created on first read when missing, so this getter never returns
                ' Nothing; the new IdValue is stored directly, not through SetFieldValue.
                If m_ClaimsInsuredSubmissionId Is Nothing Then
                    m_ClaimsInsuredSubmissionId = New IdValue
                End If
                Return m_ClaimsInsuredSubmissionId
            End Get
            Set(value As IdValue)
                SetFieldValue(m_ClaimsInsuredSubmissionId, value, NameOf(ClaimsInsuredSubmissionId), True)
            End Set
        End Property

        <DataField("policy_id")>
        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
        Protected m_PolicyId As Integer
        Public Property PolicyId As Integer
            Get
                Return m_PolicyId
            End Get
            Set(value As Integer)
                SetFieldValue(m_PolicyId, value, NameOf(PolicyId), True)
            End Set
        End Property

        <DataField("policyimage_num")>
        <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)>
        Protected m_PolicyImageNum As Integer
        Public Property PolicyImageNum As Integer
            Get
                Return m_PolicyImageNum
            End Get
            Set(value As Integer)
                SetFieldValue(m_PolicyImageNum, value, NameOf(PolicyImageNum), True)
            End Set
        End Property
    End Class
End Namespace
