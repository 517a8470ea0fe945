' Represents one link among a user, an authority group and an authority, together with an active
' flag and three descriptive strings. The three ids carry the same column names that the DataTable
' attribute lists. Every property setter goes through the inherited SetFieldValue, passing the
' property's own name. The serialization callbacks handle the three strings as a group. Blank
' values are set to Nothing before writing so EmitDefaultValue:=False omits them, and Nothing is
' replaced with String.Empty after writing or reading.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Contracts

Namespace Composer.Objects

    <Serializable()>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("Connection_Composer", "ComposerUsersComposerAuthorityLink", "", "composerusers_id", "composerauthoritygroup_id", "composerauthority_id")>
    Public Class ComposerUsersAuthority
        Inherits InsObject

#Region "Container Fields"

        ''' <summary>
        ''' One of three ids whose column names the DataTable attribute also lists, in this same
        ''' order. Because EmitDefaultValue is False, an id of zero is left out of serialized
        ''' output.
        ''' </summary>
        <DataField("composerusers_id")>
        <DataMember(Name:="UsersId", EmitDefaultValue:=False)>
        Protected m_UsersId As Int32

        <DataField("composerauthoritygroup_id")>
        <DataMember(Name:="AuthorityGroupId", EmitDefaultValue:=False)>
        Protected m_AuthorityGroupId As Int32

        <DataField("composerauthority_id")>
        <DataMember(Name:="AuthorityId", EmitDefaultValue:=False)>
        Protected m_AuthorityId As Int32

        ''' <summary>
        ''' With EmitDefaultValue:=False, an inactive link (False) is omitted when written and reads
        ''' back as False, the Boolean default.
        ''' </summary>
        <DataField("is_active", True)>
        <DataMember(Name:="Active", EmitDefaultValue:=False)>
        Protected m_Active As Boolean

        ''' <summary>
        ''' This string and the two after it are the only members that the serialization callbacks
        ''' below normalise.
        ''' </summary>
        <DataField("authority_dscr", True)>
        <DataMember(Name:="AuthorityDescription", EmitDefaultValue:=False)>
        Protected m_AuthorityDescription As String

        <DataField("authoritygroup_dscr", True)>
        <DataMember(Name:="AuthorityGroupDescription", EmitDefaultValue:=False)>
        Protected m_AuthorityGroupDescription As String

        <DataField("authority_definition", True)>
        <DataMember(Name:="Definition", EmitDefaultValue:=False)>
        Protected m_Definition As String
#End Region

#Region "Properties"

        Public Property UsersId As Int32
            Get
                Return (Me.m_UsersId)
            End Get
            Set(ByVal value As Int32)
                Me.SetFieldValue(Of Int32)(Me.m_UsersId, value, "UsersId", True)
            End Set
        End Property


        Public Property AuthorityGroupId As Int32
            Get
                Return (Me.m_AuthorityGroupId)
            End Get
            Set(ByVal value As Int32)
                Me.SetFieldValue(Of Int32)(Me.m_AuthorityGroupId, value, "AuthorityGroupId", True)
            End Set
        End Property


        Public Property AuthorityId As Int32
            Get
                Return (Me.m_AuthorityId)
            End Get
            Set(ByVal value As Int32)
                Me.SetFieldValue(Of Int32)(Me.m_AuthorityId, value, "AuthorityId", True)
            End Set
        End Property

        Public Property Active As Boolean
            Get
                Return (Me.m_Active)
            End Get
            Set(ByVal value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_Active, value, "Active", True)
            End Set
        End Property

        Public Property AuthorityDescription As String
            Get
                ' There is no Nothing guard here, unlike RoleSource on ComposerRole, so the getter
                ' returns whatever the field holds, including Nothing.
                Return (Me.m_AuthorityDescription)
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(Of String)(Me.m_AuthorityDescription, value, "AuthorityDescription", True)
            End Set
        End Property

        Public Property AuthorityGroupDescription As String
            Get
                Return (Me.m_AuthorityGroupDescription)
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(Of String)(Me.m_AuthorityGroupDescription, value, "AuthorityGroupDescription", True)
            End Set
        End Property

        Public Property Definition As String
            Get
                Return (Me.m_Definition)
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(Of String)(Me.m_Definition, value, "Definition", True)
            End Set
        End Property

#End Region

#Region "Serialiation Methods"

        <System.Runtime.Serialization.OnSerializing>
        Friend Sub OnSerializingMethod(context As StreamingContext)
            ' Before writing, blank or whitespace-only strings become Nothing so they are left
            ' out; an AuthorityDescription of a single tab, for example, produces no element.
            If String.IsNullOrWhiteSpace(Me.m_AuthorityDescription) Then Me.m_AuthorityDescription = Nothing
            If String.IsNullOrWhiteSpace(Me.m_AuthorityGroupDescription) Then Me.m_AuthorityGroupDescription = Nothing
            If String.IsNullOrWhiteSpace(Me.m_Definition) Then Me.m_Definition = Nothing
        End Sub

        <System.Runtime.Serialization.OnSerialized>
        Friend Sub OnSerializedMethod(context As StreamingContext)
            ' After writing, Nothing becomes String.Empty. The tab from the example above is not
            ' restored, so serializing turns whitespace-only values into empty strings.
            If Me.m_AuthorityDescription Is Nothing Then Me.m_AuthorityDescription = String.Empty
            If Me.m_AuthorityGroupDescription Is Nothing Then Me.m_AuthorityGroupDescription = String.Empty
            If Me.m_Definition Is Nothing Then Me.m_Definition = String.Empty
        End Sub

        <System.Runtime.Serialization.OnDeserialized>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
            ' After reading, any of the three strings absent from the input is Nothing and is set
            ' to String.Empty, so none of them is Nothing once deserialization finishes.
            If Me.m_AuthorityDescription Is Nothing Then Me.m_AuthorityDescription = String.Empty
            If Me.m_AuthorityGroupDescription Is Nothing Then Me.m_AuthorityGroupDescription = String.Empty
            If Me.m_Definition Is Nothing Then Me.m_Definition = String.Empty
        End Sub

#End Region

    End Class

End Namespace
