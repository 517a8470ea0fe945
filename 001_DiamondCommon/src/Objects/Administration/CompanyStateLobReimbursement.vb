' Maps one CompanyStateLobReimbursement row, identified in its DataTable attribute by
' companystatelobreimbursement_id, to a data contract holding an id, a description, a link id and
' a decimal amount. It inherits InsObject rather than InsTableObject. The constructor and the
' three serialization hooks keep Description non-null in memory while leaving a blank description
' out of the payload.
Imports System.Runtime.Serialization
Imports System.Runtime.CompilerServices

Imports Diamond.Common.Attributes

Namespace Objects.Administration

<Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
<DataTable("Connection_Company", "CompanyStateLobReimbursement", "", "companystatelobreimbursement_id")>
<DataFieldMissing("pcadded_date", "added_date")> _
Public Class CompanyStateLobReimbursement
    Inherits InsObject

    Public Sub New()
        ' Description starts as an empty string so code using the object needs no null check.
        m_Description = String.Empty
    End Sub

    ''' <summary>
    ''' The property and wire name spell Remibursement while the column spells reimbursement, so
    ''' each must be used exactly as written.
    ''' </summary>
    <DataField("companystatelobreimbursement_id")>
    <DataMember(Name:="CompanyStateLobRemibursementId", EmitDefaultValue:=False)> _
    Protected m_CompanyStateLobRemibursementId As Integer
    Public Property CompanyStateLobRemibursementId As Integer
        Get
            Return m_CompanyStateLobRemibursementId
        End Get
        Set(value As Integer)
            SetFieldValue(Of Integer)(m_CompanyStateLobRemibursementId, value, "CompanyStateLobRemibursementId", True)
        End Set
    End Property
    <DataField("description")>
    <DataMember(Name:="Description", EmitDefaultValue:=False)> _
    Protected m_Description As String
    Public Property Description As String
        Get
            Return m_Description
        End Get
        Set(value As String)
            SetFieldValue(Of String)(m_Description, value, "Description", True)
        End Set
    End Property
    <DataField("companystatelob_id")>
    <DataMember(Name:="CompanyStateLobId", EmitDefaultValue:=False)> _
    Protected m_CompanyStateLobId As Integer
    Public Property CompanyStateLobId As Integer
        Get
            Return m_CompanyStateLobId
        End Get
        Set(value As Integer)
            SetFieldValue(Of Integer)(m_CompanyStateLobId, value, "CompanyStateLobId", True)
        End Set
    End Property
    <DataField("amount")>
    <DataMember(Name:="Amount", EmitDefaultValue:=False)> _
    Protected m_Amount As Decimal
    Public Property Amount As Decimal
        Get
            Return m_Amount
        End Get
        Set(value As Decimal)
            SetFieldValue(Of Decimal)(m_Amount, value, "Amount", True)
        End Set
    End Property
    <OnSerializing()> Friend Sub OnSerializingMethod(context As StreamingContext)
        ' A blank or whitespace Description becomes Nothing just before serializing, so
        ' EmitDefaultValue False omits it. For example, "  " is sent as no element and then left
        ' as an empty string on this object.
        If (String.IsNullOrWhiteSpace(m_Description)) Then m_Description = Nothing
    End Sub
    <OnSerialized()> Friend Sub OnSerializedMethod(context As StreamingContext)
        If (m_Description Is Nothing) Then m_Description = String.Empty
    End Sub
    ''' <summary>
    ''' Data contract deserialization does not run Sub New, so a payload without Description would
    ''' leave the field Nothing. This hook restores the empty-string default.
    ''' </summary>
    <OnDeserialized()> Friend Sub OnDeserializedMethod(context As StreamingContext)
        If (m_Description Is Nothing) Then m_Description = String.Empty
    End Sub
End Class

End Namespace
