' Another form of the agency reimbursement row, mapping the same six source fields as
' AgencyCompanyStateLobReimbursement under different property and contract names. The description
' is held as CompanyStateLobRemibursement and the amount as ARMB_Amount. Its DataTable attribute
' passes an empty third argument where the other class passes agencyreimbursement_id, with the
' same key array. Setters write through the inherited SetFieldValue, and the serialization hooks
' handle the one string field.
Option Strict Off
Option Explicit On

Imports System.Runtime.Serialization

Imports Diamond.Common.Objects
Imports Diamond.Common.Attributes


Namespace Objects.Policy.Agency

    ''' <summary>
    ''' Because the contract names differ from AgencyCompanyStateLobReimbursement (Description
    ''' against CompanyStateLobRemibursement, Amount against ARMB_Amount), a payload written by one
    ''' class does not fill the other's description or amount.
    ''' </summary>
    <DataTable("connection_company", "AgencyReimbursement", "", _
    New String() {"agencyreimbursement_id"})> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), _
    Serializable()> _
    Public Class AgencyReimbursement
        Inherits InsObject

        ' Data fields
        <DataField("agencyreimbursement_id")> _
        <DataMember(Name:="AgencyReimbursementId", EmitDefaultValue:=False)> _
        Protected m_AgencyReimbursementId As Integer

        <DataField("companystatelob_id")> _
        <DataMember(Name:="CompanyStateLobId", EmitDefaultValue:=False)> _
        Protected m_CompanyStateLobId As Integer

        ''' <summary>
        ''' The contract name is spelled CompanyStateLobRemibursementId, as is the property. Clients
        ''' bind to this exact spelling, so changing it changes the contract.
        ''' </summary>
        <DataField("companystatelobreimbursement_id")> _
        <DataMember(Name:="CompanyStateLobRemibursementId", EmitDefaultValue:=False)> _
        Protected m_CompanyStateLobRemibursementId As Integer

        ''' <summary>
        ''' This field maps the description source field but is exposed as
        ''' CompanyStateLobRemibursement. Unlike the other reimbursement class, its DataField
        ''' attribute has no second argument.
        ''' </summary>
        <DataField("description")> _
        <DataMember(Name:="CompanyStateLobRemibursement", EmitDefaultValue:=False)> _
        Protected m_CompanyStateLobRemibursement As String

        <DataField("agency_id")> _
        <DataMember(Name:="AgencyId", EmitDefaultValue:=False)> _
        Protected m_AgencyId As Integer

        ''' <summary>
        ''' Decimal; an amount of 0 is left out on write and reads back as 0.
        ''' </summary>
        <DataField("amount")> _
        <DataMember(Name:="ARMB_Amount", EmitDefaultValue:=False)> _
        Protected m_ARMB_Amount As Decimal


        ' Public accessors
        Public Property AgencyReimbursementId() As Integer
            Get
                Return m_AgencyReimbursementId
            End Get
            Set(ByVal Value As Integer)
                Me.SetFieldValue(Of Integer)(m_AgencyReimbursementId, Value, "AgencyReimbursementId")
            End Set
        End Property

        Public Property CompanyStateLobId() As Integer
            Get
                Return m_CompanyStateLobId
            End Get
            Set(ByVal Value As Integer)
                Me.SetFieldValue(Of Integer)(m_CompanyStateLobId, Value, "CompanyStateLobId")
            End Set
        End Property


        Public Property CompanyStateLobRemibursementId() As Integer
            Get
                Return m_CompanyStateLobRemibursementId
            End Get
            Set(ByVal Value As Integer)
                Me.SetFieldValue(Of Integer)(m_CompanyStateLobRemibursementId, Value, "CompanyStateLobRemibursementId")
            End Set
        End Property

        Public Property CompanyStateLobRemibursement() As String
            Get
                Return m_CompanyStateLobRemibursement
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue(m_CompanyStateLobRemibursement, Value, "CompanyStateLobRemibursement")
            End Set
        End Property

        Public Property AgencyId() As Integer
            Get
                Return m_AgencyId
            End Get
            Set(ByVal Value As Integer)
                Me.SetFieldValue(Of Integer)(m_AgencyId, Value, "AgencyId")
            End Set
        End Property

        Public Property ARMB_Amount() As Decimal
            Get
                Return m_ARMB_Amount
            End Get
            Set(ByVal Value As Decimal)
                Me.SetFieldValue(Of Decimal)(m_ARMB_Amount, Value, "ARMB_Amount")
            End Set
        End Property


        '-------------------------------------------------------------------------------------------------------------
        ' Serialization events
        '-------------------------------------------------------------------------------------------------------------
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' Blank or whitespace-only text becomes Nothing so it is not written.
            If String.IsNullOrWhiteSpace(m_CompanyStateLobRemibursement) Then
                m_CompanyStateLobRemibursement = Nothing
            End If
        End Sub

        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' Restores String.Empty after writing; text that was only whitespace comes back as "".
            If m_CompanyStateLobRemibursement Is Nothing Then
                m_CompanyStateLobRemibursement = String.Empty
            End If
        End Sub

        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' Text missing from a payload arrives as Nothing and becomes String.Empty here.
            If m_CompanyStateLobRemibursement Is Nothing Then
                m_CompanyStateLobRemibursement = String.Empty
            End If

        End Sub

    End Class ' Class AgencyReimbursement

End Namespace
