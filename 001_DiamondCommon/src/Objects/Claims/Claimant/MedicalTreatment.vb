Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Claims.Claimant
    ''' <summary>
    ''' One medical treatment of a claimant.
    ''' </summary>
    <Serializable()>
    <DataContract(Name:="ClaimantMedicalTreatment", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("connection_company", "ClaimantMedicalTreatment", "", "claimcontrol_id", "claimant_num", "medicaltreatment_num")>
    Public Class MedicalTreatment
        Inherits InsObject

        ''' <summary>
        ''' The data contract is named ClaimantMedicalTreatment rather than the class name, so
        ''' serialized messages use that name. The key is claimcontrol_id, claimant_num and
        ''' medicaltreatment_num, and 0 here is omitted when serialized.
        ''' </summary>
        <DataField("claimcontrol_id")>
        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
        Protected m_ClaimControlId As Integer
        ''' <summary>
        ''' The claimant within the claim. It is the second key column, and MedicalTreatmentSummary
        ''' uses the same column in the same position.
        ''' </summary>
        <DataField("claimant_num")>
        <DataMember(Name:="ClaimantNum", EmitDefaultValue:=False)>
        Protected m_ClaimantNum As Integer
        ''' <summary>
        ''' The treatment's number within the claimant. It is the last key column, so each treatment
        ''' of a claimant needs its own number.
        ''' </summary>
        <DataField("medicaltreatment_num")>
        <DataMember(Name:="MedicalTreatmentNum", EmitDefaultValue:=False)>
        Protected m_MedicalTreatmentNum As Integer
        ''' <summary>
        ''' Column treatment_date, held as an InsDateTime. It is omitted from serialized output when
        ''' it equals its type's default value.
        ''' </summary>
        <DataField("treatment_date")>
        <DataMember(Name:="TreatmentDate", EmitDefaultValue:=False)>
        Protected m_TreatmentDate As InsDateTime
        ''' <summary>
        ''' Stored in column dscr but exposed under the contract name Description. A value of
        ''' Nothing is left out of the message.
        ''' </summary>
        <DataField("dscr")>
        <DataMember(Name:="Description", EmitDefaultValue:=False)>
        Protected m_Description As String
        ''' <summary>
        ''' Decimal amount in column amount. An amount of 0 is not emitted and reads back as 0.
        ''' </summary>
        <DataField("amount")>
        <DataMember(Name:="Amount", EmitDefaultValue:=False)>
        Protected m_Amount As Decimal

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

        Public Property MedicalTreatmentNum As Integer
            Get
                Return m_MedicalTreatmentNum
            End Get
            Set(value As Integer)
                SetFieldValue(m_MedicalTreatmentNum, value, "MedicalTreatmentNum", True)
            End Set
        End Property

        Public Property TreatmentDate As InsDateTime
            Get
                Return m_TreatmentDate
            End Get
            Set(value As InsDateTime)
                ' TreatmentDate goes through SetFieldValue with its name and True, like the other
                ' properties.
                SetFieldValue(m_TreatmentDate, value, "TreatmentDate", True)
            End Set
        End Property

        Public Property Description As String
            Get
                Return m_Description
            End Get
            Set(value As String)
                SetFieldValue(m_Description, value, "Description", True)
            End Set
        End Property

        Public Property Amount As Decimal
            Get
                Return m_Amount
            End Get
            Set(value As Decimal)
                SetFieldValue(m_Amount, value, "Amount", True)
            End Set
        End Property

    End Class
End Namespace
