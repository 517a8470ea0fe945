' Carries one agency commission record: ids for the commission, CompanyStateLobId, agency,
' commission type and user, plus a type code, a type description, a start date and an end date.
' Every setter hands its change to the inherited SetFieldValue. Three serialization callbacks keep
' the wire form and the in-memory form apart. Blank strings and an empty start date become nothing
' before writing, and go back to empty after writing and after reading.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Policy.Agency

<Serializable()> _
<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
<DataTable("connection_company", "AgencyCommission", "agencycommission_id", "agencycommission_id")>
Public Class AgencyCommission
    Inherits InsTableObject

#Region " Fields "

    ''' <summary>
    ''' With EmitDefaultValue False, an id of 0 is left out of the serialized output and reads back
    ''' as 0, so a receiver cannot tell zero from absent.
    ''' </summary>
    <DataField("agencycommission_id"), _
   DataMember(Name:="AgencyCommissionId", EmitDefaultValue:=False)> _
    Protected m_AgencyCommissionId As Integer

    <DataField("companystatelob_id"), _
   DataMember(Name:="CompanyStateLobId", EmitDefaultValue:=False)> _
    Protected m_CompanyStateLobId As Integer

    <DataField("agency_id"), _
   DataMember(Name:="AgencyId", EmitDefaultValue:=False)> _
    Protected m_AgencyId As Integer

    <DataField("agencycommissiontype_id"), _
   DataMember(Name:="AgencyCommissionTypeId", EmitDefaultValue:=False)> _
    Protected m_AgencyCommissionTypeId As Integer

    ''' <summary>
    ''' Only this field lacks a DataField attribute, so it travels in the data contract without a
    ''' DataField name of its own.
    ''' </summary>
    <DataMember(Name:="AgencyCommissionType", EmitDefaultValue:=False)> _
    Protected m_AgencyCommissionType As String

    <DataField("start_date"), _
    DataMember(Name:="StartDate", EmitDefaultValue:=False)> _
    Protected m_StartDate As InsDateTime

    ''' <summary>
    ''' Bound to DataField "description" with an extra True argument that no other field here
    ''' passes, yet serialized under the member name AgencyCommissionTypeDescription.
    ''' </summary>
    <DataField("description",True), _
   DataMember(Name:="AgencyCommissionTypeDescription", EmitDefaultValue:=False)> _
   Protected m_AgencyCommissionTypeDescription As String

    ''' <summary>
    ''' A plain Date rather than InsDateTime, so none of the callbacks below touch it; its default
    ''' value is simply omitted when written.
    ''' </summary>
    <DataField("end_date"), _
       DataMember(Name:="EndDate", EmitDefaultValue:=False)> _
        Protected m_EndDate As Date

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
            ' Every setter here passes the field, the new value, the public property name and True
            ' to SetFieldValue instead of assigning the field directly.
            SetFieldValue(Of Integer)(m_AgencyCommissionId, value, "AgencyCommissionId", True)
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

    Public Property AgencyId() As Integer
        Get
            Return m_AgencyId
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(Of Integer)(m_AgencyId, value, "AgencyId", True)
        End Set
    End Property

    Public Property AgencyCommissionTypeId() As Integer
        Get
            Return m_AgencyCommissionTypeId
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(Of Integer)(m_AgencyCommissionTypeId, value, "AgencyCommissionTypeId", True)
        End Set
    End Property

    Public Property AgencyCommissionType() As String
        Get
            Return m_AgencyCommissionType
        End Get
        Set(ByVal value As String)
            SetFieldValue(Of String)(m_AgencyCommissionType, value, "AgencyCommissionType", True)
        End Set
    End Property

    Public Property StartDate() As InsDateTime
        Get
            Return m_StartDate
        End Get
        Set(ByVal value As InsDateTime)
            SetFieldValue(Of InsDateTime)(m_StartDate, value, "StartDate", True)
        End Set
    End Property

    Public Property AgencyCommissionTypeDescription() As String
        Get
            Return m_AgencyCommissionTypeDescription
        End Get
        Set(value As String)
            SetFieldValue(Of String)(m_AgencyCommissionTypeDescription, value, "AgencyCommissionTypeDescription", True)
        End Set
    End Property

       Public Property EndDate() As Date
        Get
            Return m_EndDate
        End Get
        Set(ByVal value As Date)
            SetFieldValue(Of Date)(m_EndDate, value, "EndDate", True)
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

    ''' <summary>
    ''' Does nothing; the data contract serializer creates instances without running constructors,
    ''' so OnDeserializedMethod is where string and date defaults are set after reading.
    ''' </summary>
    Public Sub New()

    End Sub

#End Region

#Region " Serialization / Deserialization "

    <OnSerializing()> _
    Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

        ' Blank or whitespace-only strings become Nothing so that, with EmitDefaultValue False,
        ' they are left out of the output; a type of "  " is not written at all.
        If String.IsNullOrWhiteSpace(m_AgencyCommissionType) Then
            m_AgencyCommissionType = Nothing
        End If

        If String.IsNullOrWhiteSpace(m_AgencyCommissionTypeDescription) Then
            m_AgencyCommissionTypeDescription = Nothing
        End If

        If m_StartDate.IsEmpty() Then
            m_StartDate.SetToNothing()
        End If

    End Sub

    <OnSerialized()> _
    Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

        ' Restores the in-memory form once writing ends, so callers never see Nothing; a
        ' whitespace-only value such as "  " comes back as String.Empty, not as the original
        ' spaces.
        If m_AgencyCommissionType Is Nothing Then
            m_AgencyCommissionType = String.Empty
        End If

        If m_AgencyCommissionTypeDescription Is Nothing Then
            m_AgencyCommissionTypeDescription = String.Empty
        End If

        If m_StartDate.IsNothing() Then
            m_StartDate.SetToEmpty()
        End If

    End Sub

    <OnDeserialized()> _
    Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

        ' Members missing from the input stay Nothing after reading, so they are set to
        ' String.Empty here, matching what OnSerializedMethod leaves behind.
        If m_AgencyCommissionType Is Nothing Then
            m_AgencyCommissionType = String.Empty
        End If

        If m_AgencyCommissionTypeDescription Is Nothing Then
            m_AgencyCommissionTypeDescription = String.Empty
        End If

        If m_StartDate.IsNothing() Then
            m_StartDate.SetToEmpty()
        End If

    End Sub

#End Region

End Class

End Namespace
