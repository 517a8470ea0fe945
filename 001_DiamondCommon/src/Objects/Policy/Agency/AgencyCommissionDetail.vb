' Holds one detail line of an agency commission: the commission id it belongs to, an amount, a
' detail type id, a description and a user id. Setters pass changes through the inherited
' SetFieldValue. Three callbacks swap a blank description to Nothing before writing, and back to
' String.Empty after writing and after reading.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Policy.Agency

''' <summary>
''' Unlike AgencyCommission, this class carries IdField. Its DataTable attribute gets an empty third
''' argument, followed by agencycommission_id and agencycommissiondetailtype_id.
''' </summary>
<Serializable()> _
<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
<IdField()> _
<DataTable("connection_company", "AgencyCommissionDetail", "", "agencycommission_id", "agencycommissiondetailtype_id")> _
Public Class AgencyCommissionDetail
    Inherits InsTableObject

#Region " Fields "

    <DataField("agencycommission_id"), _
   DataMember(Name:="AgencyCommissionId", EmitDefaultValue:=False)> _
    Protected m_AgencyCommissionId As Integer

    ''' <summary>
    ''' An amount of 0 is left out of the serialized output because EmitDefaultValue is False, and
    ''' it reads back as 0.
    ''' </summary>
    <DataField("amount"), _
   DataMember(Name:="Amount", EmitDefaultValue:=False)> _
    Protected m_Amount As Decimal

    <DataField("agencycommissiondetailtype_id"), _
   DataMember(Name:="AgencyCommissionDetailTypeId", EmitDefaultValue:=False)> _
    Protected m_AgencyCommissionDetailTypeId As Integer

    ''' <summary>
    ''' The only field here that is given the extra True argument in DataField.
    ''' </summary>
    <DataField("description", True), _
    DataMember(Name:="AgencyCommissionDetailDescription", EmitDefaultValue:=False)> _
    Protected m_AgencyCommissionDetailDescription As String

    <DataField("users_id"), _
   DataMember(Name:="UsersId", EmitDefaultValue:=False)> _
    Protected m_UsersId As Integer

#End Region

#Region " Public Properties "

    Public Property AgencyCommissionId() As Integer
        Get
            Return m_AgencyCommissionId
        End Get
        Set(ByVal value As Integer)
            ' Each setter hands the field, the new value, the property name and True to the base
            ' class rather than assigning the field.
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

    Public Property AgencyCommissionDetailDescription() As String
        Get
            Return m_AgencyCommissionDetailDescription
        End Get
        Set(ByVal value As String)
            SetFieldValue(Of String)(m_AgencyCommissionDetailDescription, value, "AgencyCommissionDetailDescription", True)
        End Set
    End Property

    Public Property UsersId() As Integer
        Get
            Return m_UsersId
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(Of Integer)(m_UsersId, value, "UsersId", True)
        End Set
    End Property

    Public Sub New()

    End Sub

#End Region

#Region " Serialization / Deserialization "

    <OnSerializing()> _
    Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

        ' A blank or whitespace-only description is set to Nothing so it is omitted from the
        ' output.
        If String.IsNullOrWhiteSpace(m_AgencyCommissionDetailDescription) Then
            m_AgencyCommissionDetailDescription = Nothing
        End If

    End Sub

    <OnSerialized()> _
    Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

        ' Puts String.Empty back after writing so in-memory readers do not get Nothing; a
        ' description of "  " ends up as String.Empty.
        If m_AgencyCommissionDetailDescription Is Nothing Then
            m_AgencyCommissionDetailDescription = String.Empty
        End If

    End Sub

    <OnDeserialized()> _
    Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

        ' A description absent from the input stays Nothing after reading and is replaced with
        ' String.Empty here.
        If m_AgencyCommissionDetailDescription Is Nothing Then
            m_AgencyCommissionDetailDescription = String.Empty
        End If

    End Sub

#End Region

End Class

End Namespace
