' Maps a Department row, keyed by department_id and carrying a branch id, to a data contract. The
' constructor and the serialization hooks keep Description an empty string in memory, and a blank
' Description is omitted from the payload.
Imports System.Runtime.Serialization
Imports System.Runtime.CompilerServices

Imports Diamond.Common.Attributes

Namespace Objects.Administration

<Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
<DataTable("Connection_Company", "Department", "department_id", "department_id")> _
<DataFieldMissing("pcadded_date", "added_date")> _
Public Class Department
    Inherits InsTableObject

    Public Sub New()
        m_Description = String.Empty
    End Sub

    ''' <summary>
    ''' BranchId is a plain Integer with no check here. A value of 0 is its unset state and is
    ''' omitted when serializing.
    ''' </summary>
    <DataField("branch_id")>
    <DataMember(Name:="BranchId", EmitDefaultValue:=False)> _
    Protected m_BranchId As Integer
    Public Property BranchId As Integer
        Get
            Return m_BranchId
        End Get
        Set(value As Integer)
            SetFieldValue(Of Integer)(m_BranchId, value, "BranchId", True)
        End Set
    End Property
    <DataField("department_id")>
    <DataMember(Name:="DepartmentId", EmitDefaultValue:=False)> _
    Protected m_DepartmentId As Integer
    Public Property DepartmentId As Integer
        Get
            Return m_DepartmentId
        End Get
        Set(value As Integer)
            SetFieldValue(Of Integer)(m_DepartmentId, value, "DepartmentId", True)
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

    ''' <summary>
    ''' Turning a blank value into Nothing lets EmitDefaultValue False skip it, so "   " is sent as
    ''' no element and comes back as an empty string afterwards.
    ''' </summary>
    <OnSerializing()> Friend Sub OnSerializingMethod(context As StreamingContext)
        If (String.IsNullOrWhiteSpace(m_Description)) Then m_Description = Nothing
    End Sub
    <OnSerialized()> Friend Sub OnSerializedMethod(context As StreamingContext)
        If (m_Description Is Nothing) Then m_Description = String.Empty
    End Sub
    ''' <summary>
    ''' Deserialization skips Sub New, so a payload without Description would otherwise leave it
    ''' Nothing.
    ''' </summary>
    <OnDeserialized()> Friend Sub OnDeserializedMethod(context As StreamingContext)
        If (m_Description Is Nothing) Then m_Description = String.Empty
    End Sub

End Class

End Namespace
