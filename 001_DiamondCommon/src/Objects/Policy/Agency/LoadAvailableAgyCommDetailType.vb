' Holds one row pairing an agency commission id with an amount, a detail type id, a
' CompanyStateLobId and a description. It derives from InsObject and carries no DataTable
' attribute. Its callbacks turn a blank description into Nothing before writing, and back to
' String.Empty after writing and after reading.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Policy.Agency

<Serializable()> _
<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
Public Class LoadAvailableAgyCommDetailType
    Inherits InsObject

#Region " Fields "

    ''' <summary>
    ''' With EmitDefaultValue False, Integer and Decimal fields equal to 0 are omitted when written
    ''' and read back as 0.
    ''' </summary>
    <DataField("agencycommission_id"), _
   DataMember(Name:="AgencyCommissionId", EmitDefaultValue:=False)> _
    Protected m_AgencyCommissionId As Integer

    <DataField("amount"), _
   DataMember(Name:="Amount", EmitDefaultValue:=False)> _
    Protected m_Amount As Decimal

    <DataField("agencycommissiondetailtype_id"), _
   DataMember(Name:="AgencyCommissionDetailTypeId", EmitDefaultValue:=False)> _
    Protected m_AgencyCommissionDetailTypeId As Integer

    <DataField("companystatelob_id"), _
   DataMember(Name:="CompanyStateLobId", EmitDefaultValue:=False)> _
    Protected m_CompanyStateLobId As Integer

    ''' <summary>
    ''' Unlike the description fields in AgencyCommission and AgencyCommissionDetail, this DataField
    ''' has no True argument, and its member name is plain Description.
    ''' </summary>
    <DataField("description"), _
    DataMember(Name:="Description", EmitDefaultValue:=False)> _
    Protected m_Description As String

#End Region

#Region " Public Properties "

    Public Property AgencyCommissionId() As Integer
        Get
            Return m_AgencyCommissionId
        End Get
        Set(ByVal value As Integer)
            ' Setters pass the field, the value, the property name and True to the inherited
            ' SetFieldValue instead of assigning the field directly.
            SetFieldValue(Of Integer)(m_AgencyCommissionId, value, "AgencyCommissionId", True)
        End Set
    End Property

    Public Property Amount() As Decimal
        Get
            Return m_Amount
        End Get
        Set(ByVal value As Decimal)
            SetFieldValue(Of Decimal)(m_Amount, value, "Amount", True)
        End Set
    End Property

    Public Property AgencyCommissionDetailTypeId() As Integer
        Get
            Return m_AgencyCommissionDetailTypeId
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(Of Integer)(m_AgencyCommissionDetailTypeId, value, "AgencyCommissionDetailTypeId", True)
        End Set
    End Property

    Public Property CompanyStateLobId() As Integer
        Get
            Return m_CompanyStateLobId
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(Of Integer)(m_CompanyStateLobId, value, "CompanyStateLobId", True)
        End Set
    End Property

    Public Property Description As String
        Get
            Return m_Description
        End Get
        Set(ByVal value As String)
            SetFieldValue(Of String)(m_Description, value, "Description", True)
        End Set
    End Property

    Public Sub New()

    End Sub

#End Region

#Region " Serialization / Deserialization "

    <OnSerializing()> _
    Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

        ' A blank or whitespace-only description is set to Nothing so it is left out of the
        ' output.
        If String.IsNullOrWhiteSpace(m_Description) Then
            m_Description = Nothing
        End If

    End Sub

    <OnSerialized()> _
    Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

        ' Restores String.Empty after writing, so a description of "  " comes back as
        ' String.Empty.
        If m_Description Is Nothing Then
            m_Description = String.Empty
        End If

    End Sub

    <OnDeserialized()> _
    Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

        ' A description missing from the input remains Nothing after reading and is set to
        ' String.Empty here.
        If m_Description Is Nothing Then
            m_Description = String.Empty
        End If

    End Sub

#End Region


End Class

End Namespace
