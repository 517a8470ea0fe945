Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Claims.Claimant
    ''' <summary>
    ''' Summary text of a claimant's medical treatment.
    ''' </summary>
    <Serializable()>
    <DataContract(Name:="ClaimantMedicalTreatmentSummary", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("connection_company", "ClaimantMedicalTreatmentSummary", "", "claimcontrol_id", "claimant_num")>
    Public Class MedicalTreatmentSummary
        Inherits InsObject

        ''' <summary>
        ''' The key is only claimcontrol_id and claimant_num, so each claimant has at most one
        ''' summary row. A value of 0 is omitted when serialized.
        ''' </summary>
        <DataField("claimcontrol_id")>
        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
        Protected m_ClaimControlId As Integer
        ''' <summary>
        ''' Second and last key column. MedicalTreatment uses the same column name and adds a
        ''' treatment number after it.
        ''' </summary>
        <DataField("claimant_num")>
        <DataMember(Name:="ClaimantNum", EmitDefaultValue:=False)>
        Protected m_ClaimantNum As Integer
        ''' <summary>
        ''' Column summary, held as one string. A value of Nothing is not emitted.
        ''' </summary>
        <DataField("summary")>
        <DataMember(Name:="Summary", EmitDefaultValue:=False)>
        Protected m_Summary As String

        Public Property ClaimControlId As Integer
            Get
                Return m_ClaimControlId
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimControlId, value, "ClaimControlId", True)
            End Set
        End Property

        Public Property ClaimantNum As Integer
            Get
                Return m_ClaimantNum
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimantNum, value, "ClaimantNum", True)
            End Set
        End Property

        Public Property Summary As String
            Get
                Return m_Summary
            End Get
            Set(value As String)
                ' Writes through SetFieldValue with the property name and True instead of
                ' assigning m_Summary.
                SetFieldValue(m_Summary, value, "Summary", True)
            End Set
        End Property

    End Class
End Namespace
