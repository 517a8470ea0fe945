' Maps a branch row: its own id, the id of the company it belongs to, and a description. Every
' setter hands the new value and the property name to SetFieldValue, inherited from
' InsTableObject. The three serialization callbacks keep blank descriptions out of the written
' data. They turn a null description back into an empty string after each write and each read.
Imports Diamond.Common.Attributes
Imports System.Runtime.Serialization

Namespace Objects.Administration

    <Serializable, _
    DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), _
    DataTable("Connection_Company", "branch", "branch_id", "branch_id"), _
    DataFieldMissing("pcadded_date", "added_date")> _
    Public Class Branch : Inherits InsTableObject

#Region "Members"

        <DataField("branch_id"), DataMember(Name:="BranchId", EmitDefaultValue:=False)> _
        Protected m_BranchId As Integer             'ID of the branch

        ''' <summary>
        ''' A CompanyId of 0 is the Integer default and is therefore not emitted; a reader then
        ''' leaves it at 0.
        ''' </summary>
        <DataField("company_id"), DataMember(Name:="CompanyId", EmitDefaultValue:=False)> _
        Protected m_CompanyId As Integer            'Company ID that is related to the branch

        ''' <summary>
        ''' Starts as String.Empty, but a data contract read skips initializers, which is why
        ''' OnDeserializedMethod resets a missing value.
        ''' </summary>
        <DataField("description"), DataMember(Name:="Description", EmitDefaultValue:=False)> _
        Protected m_Description As String = String.Empty            'Description of the branch

#End Region 'Members

#Region "Properties"

        Public Property BranchId() As Integer
            Get
                Return m_BranchId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_BranchId, value, "BranchId")
            End Set
        End Property

        Public Property CompanyId() As Integer
            Get
                Return m_CompanyId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_CompanyId, value, "CompanyId")
            End Set
        End Property

        Public Property Description() As String
            Get
                Return m_Description
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Description, value, "Description")
            End Set
        End Property

#End Region 'Properties

#Region "Serialization"

        ''' <summary>
        ''' For example, a description of "  " is nulled here so that EmitDefaultValue False omits
        ''' it from the output.
        ''' </summary>
        <OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_Description) Then
                m_Description = Nothing
            End If
        End Sub

        ''' <summary>
        ''' The original whitespace is not restored after the write; the property returns "" from
        ''' then on.
        ''' </summary>
        <OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If IsNothing(m_Description) Then
                m_Description = String.Empty
            End If
        End Sub

        ''' <summary>
        ''' A payload with no Description member leaves Nothing behind, and this check replaces it
        ''' with "".
        ''' </summary>
        <OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If IsNothing(m_Description) Then
                m_Description = String.Empty
            End If
        End Sub

#End Region 'Serialization

    End Class 'Branch

End Namespace
