' Holds one role record: its id, source, customer, authority level and description, mapped to
' columns through DataField attributes and exposed as DataContract members, plus a lazily created
' collection of ComposerAuthority entries. Most setters go through the inherited SetFieldValue,
' while RoleSource, Deleted and Authorities assign their fields directly. Three serialization
' callbacks work together on the two string fields. Just before writing, blank values become
' Nothing, so EmitDefaultValue:=False drops them. After writing, or after reading, Nothing is
' turned back into an empty string.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Contracts

Namespace Composer.Objects

    <Serializable()>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("Connection_Composer", "ComposerRole", "", "composerrole_id")>
    Partial Public Class ComposerRole
        Inherits InsObject

#Region "Container Fields"

        <DataField("composerrole_id")>
        <DataMember(Name:="ComposerRoleId", EmitDefaultValue:=False)>
        Protected m_ComposerRoleId As Int32

        <DataField("role_source")>
        <DataMember(Name:="RoleSource", EmitDefaultValue:=False)>
        Protected m_RoleSource As String

        ''' <summary>
        ''' Unlike the fields around it, this flag has no DataField attribute, so it is bound only
        ''' to the serialized contract and not to a column name.
        ''' </summary>
        <DataMember(Name:="Deleted", EmitDefaultValue:=False)>
        Protected m_Deleted As Boolean

        <DataField("customer_id")>
        <DataMember(Name:="CustomerId", EmitDefaultValue:=False)>
        Protected m_CustomerId As Int32

        <DataField("authoritylevel_num", True)>
        <DataMember(Name:="AuthorityLevel", EmitDefaultValue:=False)>
        Protected m_AuthorityLevel As Int32

        <DataField("dscr", True)>
        <DataMember(Name:="Description", EmitDefaultValue:=False)>
        Protected m_Description As String

        ''' <summary>
        ''' Also has no DataField attribute. It stays Nothing until the Authorities getter first
        ''' runs, and becomes Nothing again if a caller assigns Nothing.
        ''' </summary>
        <DataMember(Name:="Authorities", EmitDefaultValue:=False)>
        Protected m_Authorities As InsCollection(Of ComposerAuthority)

#End Region

#Region "Properties"

        Public Property ComposerRoleId As Int32
            Get
                Return (Me.m_ComposerRoleId)
            End Get
            Set(ByVal value As Int32)
                Me.SetFieldValue(Of Int32)(Me.m_ComposerRoleId, value, "ComposerRoleId", True)
            End Set
        End Property

        Public Property RoleSource As String
            Get
                ' Replaces Nothing with an empty string and stores it, so RoleSource never returns
                ' Nothing. Description has no such guard.
                If Me.m_RoleSource Is Nothing Then Me.m_RoleSource = ""
                Return (Me.m_RoleSource)
            End Get
            Set(ByVal value As String)
                ' Assigned directly rather than through SetFieldValue, unlike CustomerId,
                ' AuthorityLevel and Description.
                Me.m_RoleSource = value
            End Set
        End Property

        Public Property Deleted As Boolean
            Get
                Return (Me.m_Deleted)
            End Get
            Set(ByVal value As Boolean)
                Me.m_Deleted = value
            End Set
        End Property

        Public Property CustomerId As Int32
            Get
                Return (Me.m_CustomerId)
            End Get
            Set(ByVal value As Int32)
                Me.SetFieldValue(Of Int32)(Me.m_CustomerId, value, "CustomerId", True)
            End Set
        End Property

        Public Property AuthorityLevel As Int32
            Get
                Return (Me.m_AuthorityLevel)
            End Get
            Set(ByVal value As Int32)
                Me.SetFieldValue(Of Int32)(Me.m_AuthorityLevel, value, "AuthorityLevel", True)
            End Set
        End Property

        Public Property Description As String
            Get
                Return (Me.m_Description)
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(Of String)(Me.m_Description, value, "Description", True)
            End Set
        End Property

        Public Property Authorities As InsCollection(Of ComposerAuthority)
            Get
                ' Assigning Nothing through the setter is allowed. The next Get then replaces it
                ' with a new empty collection.
                If m_Authorities Is Nothing Then
                    m_Authorities = New InsCollection(Of ComposerAuthority)()
                End If
                Return m_Authorities
            End Get
            Set(ByVal value As InsCollection(Of ComposerAuthority))
                m_Authorities = value
            End Set
        End Property

#End Region

#Region "Serialiation Methods"

        <System.Runtime.Serialization.OnSerializing>
        Friend Sub OnSerializingMethod(context As StreamingContext)
            ' Runs just before serialization. Blank or whitespace-only strings are set to Nothing
            ' so that EmitDefaultValue:=False leaves them out; a Description of three spaces, for
            ' example, produces no element at all.
            If String.IsNullOrWhiteSpace(Me.m_Description) Then Me.m_Description = Nothing
            If String.IsNullOrWhiteSpace(Me.m_RoleSource) Then Me.m_RoleSource = Nothing
        End Sub

        <System.Runtime.Serialization.OnSerialized>
        Friend Sub OnSerializedMethod(context As StreamingContext)
            ' Runs after serialization and undoes the nulling above, but with String.Empty. The
            ' three-space Description therefore ends up as an empty string, not as its original
            ' spaces.
            If Me.m_Description Is Nothing Then Me.m_Description = String.Empty
            If Me.m_RoleSource Is Nothing Then Me.m_RoleSource = String.Empty
        End Sub

        <System.Runtime.Serialization.OnDeserialized>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
            ' An element missing from the input leaves its field Nothing. This step turns it into
            ' an empty string, so neither string is Nothing once deserialization completes.
            If Me.m_Description Is Nothing Then Me.m_Description = String.Empty
            If Me.m_RoleSource Is Nothing Then Me.m_RoleSource = String.Empty
        End Sub

#End Region

    End Class

End Namespace
