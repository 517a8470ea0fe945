' Holds one authority group row: its id, its description and whether it is configurable. Each
' setter hands the new value and the property name to SetFieldValue from the InsObject base class.
' The three serialization callbacks work as a set around each write and each read. A blank
' description is nulled before writing, so it is left out of the output. It then becomes an empty
' string again after the write, and after any read that leaves it null.
Imports Diamond.Common.Attributes
Imports System.Runtime.Serialization

Namespace Objects.Administration

    <Serializable, _
    DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), _
    DataTable("connection_company", "AuthorityGroup", "authoritygroup_id")> _
    Public Class AuthorityGroup : Inherits InsObject

#Region "Members"

        ''' <summary>
        ''' With EmitDefaultValue False, an id of 0 is not written, and a reader that finds the
        ''' member absent leaves the field at 0.
        ''' </summary>
        <DataField("authoritygroup_id"), DataMember(Name:="AuthorityGroupId", EmitDefaultValue:=False)> _
        Protected m_AuthorityGroupId As Integer         'ID of the authority group

        <DataField("description"), DataMember(Name:="Description", EmitDefaultValue:=False)> _
        Protected m_Description As String = String.Empty         'Description of the authority group

        ''' <summary>
        ''' False is the default, so a group that is not configurable writes no Configurable member
        ''' at all.
        ''' </summary>
        <DataField("configurable"), DataMember(Name:="Configurable", EmitDefaultValue:=False)> _
        Protected m_Configurable As Boolean         'Configurable status of the authority group

#End Region 'Members

#Region "Properties"

        Public Property AuthorityGroupId() As Integer
            Get
                Return m_AuthorityGroupId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_AuthorityGroupId, value, "AuthorityGroupId")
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

        Public Property Configurable() As Boolean
            Get
                Return m_Configurable
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_Configurable, value, "Configurable")
            End Set
        End Property

#End Region 'Properties

#Region "Serialization"

        ''' <summary>
        ''' Whitespace-only text such as "   " becomes Nothing here, so EmitDefaultValue False drops
        ''' the member from the written data.
        ''' </summary>
        <OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_Description) Then
                m_Description = Nothing
            End If
        End Sub

        ''' <summary>
        ''' Runs after the write, so a description of "   " ends as String.Empty rather than going
        ''' back to its old spaces.
        ''' </summary>
        <OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If IsNothing(m_Description) Then
                m_Description = String.Empty
            End If
        End Sub

        ''' <summary>
        ''' The data contract reader does not run field initializers, so a missing Description would
        ''' otherwise stay Nothing despite the String.Empty initializer above.
        ''' </summary>
        <OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If IsNothing(m_Description) Then
                m_Description = String.Empty
            End If
        End Sub

#End Region 'Serialization

    End Class 'AuthorityGroup

End Namespace
