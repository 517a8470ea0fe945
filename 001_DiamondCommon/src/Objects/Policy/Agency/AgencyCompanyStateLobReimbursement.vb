' Describes one agency reimbursement amount tied to a company-state-lob reimbursement entry, with
' its ids, a description and a Decimal amount. Class attributes name a table and the
' agencyreimbursement_id key, and a DataFieldMissing attribute lists added_date and pcadded_date.
' Each field has a DataField source name and a DataMember contract name, and setters write through
' the inherited SetFieldValue. The serialization hooks apply blank-to-Nothing-and-back handling to
' Description, the only string field.
Option Strict Off
Option Explicit On

Imports System.Runtime.Serialization

Imports Diamond.Common.Objects
Imports Diamond.Common.Attributes


Namespace Objects.Policy.Agency

    ''' <summary>
    ''' The third argument names agencyreimbursement_id and the key array repeats it.
    ''' AgencyReimbursement in this folder passes an empty string there instead, with the same key
    ''' array.
    ''' </summary>
    <DataTable("connection_company", "AgencyReimbursement", "agencyreimbursement_id", _
    New String() {"agencyreimbursement_id"})> _
    <DataFieldMissing("added_date", "pcadded_date")> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), _
    Serializable()> _
    Public Class AgencyCompanyStateLobReimbursement
        Inherits InsObject

        ' Data fields
        <DataField("agencyreimbursement_id")> _
        <DataMember(Name:="AgencyReimbursementId", EmitDefaultValue:=False)> _
        Protected m_AgencyReimbursementId As Integer

        <DataField("companystatelobreimbursement_id")> _
        <DataMember(Name:="CompanyStateLobReimbursementId", EmitDefaultValue:=False)> _
        Protected m_CompanyStateLobReimbursementId As Integer

        <DataField("companystatelob_id")> _
        <DataMember(Name:="CompanyStateLobId", EmitDefaultValue:=False)> _
        Protected m_CompanyStateLobId As Integer

        ''' <summary>
        ''' This is the only field in the class whose DataField attribute passes a second argument,
        ''' True.
        ''' </summary>
        <DataField("description", True)> _
        <DataMember(Name:="Description", EmitDefaultValue:=False)> _
        Protected m_Description As String

        <DataField("agency_id")> _
        <DataMember(Name:="AgencyId", EmitDefaultValue:=False)> _
        Protected m_AgencyId As Integer

        ''' <summary>
        ''' Decimal keeps the amount exact; with EmitDefaultValue False, an amount of 0 is left out
        ''' when written and reads back as 0.
        ''' </summary>
        <DataField("amount")> _
        <DataMember(Name:="Amount", EmitDefaultValue:=False)> _
        Protected m_Amount As Decimal

        ' Public accessors
        Public Property AgencyReimbursementId() As Integer
            Get
                Return m_AgencyReimbursementId
            End Get
            Set(ByVal Value As Integer)
                ' The property name is passed as a literal string, so renaming the property means
                ' renaming the literal too.
                Me.SetFieldValue(Of Integer)(m_AgencyReimbursementId, Value, "AgencyReimbursementId")
            End Set
        End Property

        Public Property CompanyStateLobReimbursementId() As Integer
            Get
                Return m_CompanyStateLobReimbursementId
            End Get
            Set(ByVal Value As Integer)
                Me.SetFieldValue(Of Integer)(m_CompanyStateLobReimbursementId, Value, "CompanyStateLobReimbursementId")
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

        Public Property Description() As String
            Get
                Return m_Description
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue(m_Description, Value, "Description")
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

        Public Property Amount() As Decimal
            Get
                Return m_Amount
            End Get
            Set(ByVal Value As Decimal)
                Me.SetFieldValue(Of Decimal)(m_Amount, Value, "Amount")
            End Set
        End Property


        '-------------------------------------------------------------------------------------------------------------
        ' Serialization events
        '-------------------------------------------------------------------------------------------------------------
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' A blank or whitespace-only description becomes Nothing so the serializer leaves it
            ' out of the payload.
            If String.IsNullOrWhiteSpace(m_Description) Then
                m_Description = Nothing
            End If
        End Sub

        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' Restores String.Empty after writing; a description that was only whitespace is now
            ' "", not its old value.
            If m_Description Is Nothing Then
                m_Description = String.Empty
            End If
        End Sub

        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' A payload with no Description member leaves the field Nothing, which is replaced
            ' here by String.Empty so readers need no null check.
            If m_Description Is Nothing Then
                m_Description = String.Empty
            End If
        End Sub

    End Class ' Class AgencyCompanyStateLobReimbursement

End Namespace
