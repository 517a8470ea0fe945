' Describes one attachment for listing and transfer: its id, file name and description, who
' attached or deleted it and when, status, type and category ids, archive, privacy and e-sign
' flags, optional file and thumbnail bytes, and another AttachListItem held in Original. DataField
' tags pair fields with names such as "filename" or "eff_date", while DataMember gives the
' separate names used when the object is serialized. Most setters go through the inherited
' SetFieldValue or SetFieldValue2 with the property name, but the category-link collection is
' assigned directly. Three serialization callbacks keep string and date fields non-Nothing in
' memory but absent from the output when they hold no value.
Imports Diamond.Common.Attributes
Imports System.Runtime.Serialization

Namespace Objects.Attachments

    <Diamond.Common.Attributes.DataTable("Connection_Company", "Attachment", "attachment_id", New String() {"attachment_id"})>
    <DataLoader("Connection_Company", "Attachment")>
    <KnownType(GetType(AttachListItem))>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), Serializable>
    Partial Public Class AttachListItem
        Inherits InsObject

#Region " Class Data "

        ''' <summary>
        ''' Data-field and serialized names differ here: "archived" becomes IsArchived, and below
        ''' "filename" becomes Name, "dscr" Description and "eff_date" DateAttached.
        ''' </summary>
        <DataField("archived"), DataMember(Name:="IsArchived", EmitDefaultValue:=False)> Protected m_IsArchived As Boolean
        ''' <summary>
        ''' Serializing an item also serializes the AttachListItem in Original, and any Original
        ''' that one holds in turn; this member has no DataField tag.
        ''' </summary>
        <DataMember(Name:="Original", EmitDefaultValue:=False)> Protected m_Original As AttachListItem
        <DataField("attachment_id"), DataMember(Name:="AttachmentId", EmitDefaultValue:=False)> Protected m_AttachmentId As IdValue
        ''' <summary>
        ''' FileBytes and Thumbnail carry no DataField tag; with EmitDefaultValue False they are
        ''' left out of the output whenever they are Nothing.
        ''' </summary>
        <DataMember(Name:="FileBytes", EmitDefaultValue:=False)> Protected m_FileBytes As Byte()
        <DataField("filename"), DataMember(Name:="Name", EmitDefaultValue:=False)> Protected m_Name As String = String.Empty
        <DataField("dscr"), DataMember(Name:="Description", EmitDefaultValue:=False)> Protected m_Description As String = String.Empty
        <DataField("eff_date"), DataMember(Name:="DateAttached", EmitDefaultValue:=False)> Protected m_DateAttached As InsDateTime
        <DataField("users_id"), DataMember(Name:="UsersId", EmitDefaultValue:=False)> Protected m_UsersId As Integer
        ''' <summary>
        ''' A DataField tag with a second True argument appears on claim_number, type_description,
        ''' is_esign, is_private, attachment_level_dscr and policy_number only.
        ''' </summary>
        <DataField("claim_number", True), DataMember(Name:="ClaimNumber", EmitDefaultValue:=False)> Protected m_ClaimNumber As String = String.Empty
        <DataField("del_date"), DataMember(Name:="DateDeleted", EmitDefaultValue:=False)> Protected m_DateDeleted As InsDateTime
        <DataField("del_users_id"), DataMember(Name:="UsersIdDeleted", EmitDefaultValue:=False)> Protected m_UsersIdDeleted As Integer
        <DataField("blob_id"), DataMember(Name:="BlobId", EmitDefaultValue:=False)> Protected m_BlobId As Integer
        <DataField("statuscode_id"), DataMember(Name:="StatusCodeId", EmitDefaultValue:=False)> Protected m_StatusCodeId As Integer
        <DataField("attachedby"), DataMember(Name:="AttachedBy", EmitDefaultValue:=False)> Protected m_AttachedBy As String = String.Empty
        ''' <summary>
        ''' These two ids are Short, so they hold 16-bit values and cannot store anything above
        ''' 32767.
        ''' </summary>
        <DataField("attachmenttype_id"), DataMember(Name:="AttachmentTypeId", EmitDefaultValue:=False)> Protected m_AttachmentTypeId As Short
        <DataField("attachmenttypecategory_id"), DataMember(Name:="AttachmentTypeCategoryId", EmitDefaultValue:=False)> Protected m_AttachmentTypeCategoryId As Short
        <DataField("type_description", True), DataMember(Name:="TypeDescription", EmitDefaultValue:=False)> Protected m_TypeDescription As String = String.Empty
        <DataField("is_esign", True), DataMember(Name:="IsEsign", EmitDefaultValue:=False)> Protected m_IsEsign As Boolean
        <DataField("is_private", True), DataMember(Name:="IsPrivate", EmitDefaultValue:=False)> Protected m_IsPrivate As Boolean
        ''' <summary>
        ''' Unlike the other string fields this one is Private, has no String.Empty initializer and
        ''' is not touched by the serialization callbacks, so it can read back as Nothing on a new
        ''' object and after a deserialization that did not include it.
        ''' </summary>
        <DataField("attachment_level_dscr", True), DataMember(Name:="AttachmentLevelDescription", EmitDefaultValue:=False)> Private m_AttachmentLevelDescription As String
        <DataField("originationtype_id"), DataMember(Name:="OriginationTypeId", EmitDefaultValue:=False)> Protected m_OriginationTypeId As Integer

        ''' <summary>
        ''' GetBuffer and TreeNode carry no DataMember, so a data-contract round trip does not carry
        ''' them; they only hold what a caller assigns on this instance.
        ''' </summary>
        Public GetBuffer As Byte()
        Public TreeNode As Object
        ''' <summary>
        ''' Key and Level have DataMember but no DataField tag, unlike PolicyNumber declared between
        ''' them.
        ''' </summary>
        <DataMember(Name:="Key", EmitDefaultValue:=False)> Protected m_Key As String = String.Empty
        <DataField("policy_number", True), DataMember(Name:="PolicyNumber", EmitDefaultValue:=False)> Protected m_PolicyNumber As String = String.Empty
        <DataMember(Name:="Level", EmitDefaultValue:=False)> Protected m_Level As String = String.Empty
        <DataMember(Name:="Thumbnail", EmitDefaultValue:=False)> Protected m_Thumbnail As Byte()
        ''' <summary>
        ''' Private, and the only member whose property setter does not go through SetFieldValue.
        ''' </summary>
        <DataMember(Name:="AttachmentUserCategoryLinks", EmitDefaultValue:=False)>
        Private m_AttachmentUserCategoryLinks As InsCollection(Of AttachmentUserCategoryLink)

#End Region

#Region " Public Properties "

        Property IsArchived As Boolean
            Get
                Return Me.m_IsArchived
            End Get
            Set
                ' IsArchived, ClaimNumber and PolicyNumber use SetFieldValue2 with True; every
                ' other setter here uses SetFieldValue.
                SetFieldValue2(Me.m_IsArchived, Value, "IsArchived", True)
            End Set
        End Property

        Public Property Original As AttachListItem
            Get
                Return Me.m_Original
            End Get
            Set(value As AttachListItem)
                SetFieldValue(Me.m_Original, value, "Original")
            End Set
        End Property

        Public Property AttachmentId As IdValue
            Get
                ' Creating the IdValue on first read means callers never receive Nothing; a read
                ' alone therefore changes the field, and from then on the id is no longer Nothing
                ' and is written when serialized.
                If Me.m_AttachmentId Is Nothing Then
                    Me.m_AttachmentId = New IdValue
                End If
                Return Me.m_AttachmentId
            End Get
            Set(value As IdValue)
                SetFieldValue(Me.m_AttachmentId, value, "AttachmentId")
            End Set
        End Property

        Public Property FileBytes As Byte()
            Get
                ' Returns the array itself, not a copy, so changing its elements changes this
                ' item's bytes without passing through SetFieldValue.
                Return Me.m_FileBytes
            End Get
            Set(ByVal Value As Byte())
                SetFieldValue(Me.m_FileBytes, Value, "FileBytes")
            End Set
        End Property

        Public Property Name As String
            Get
                Return Me.m_Name
            End Get
            Set(ByVal value As String)
                SetFieldValue(Me.m_Name, value, "Name")
            End Set
        End Property

        Public Property Description As String
            Get
                Return Me.m_Description
            End Get
            Set(ByVal value As String)
                SetFieldValue(Me.m_Description, value, "Description")
            End Set
        End Property

        Public Property DateAttached As InsDateTime
            Get
                Return Me.m_DateAttached
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(Me.m_DateAttached, value, "DateAttached")
            End Set
        End Property

        Public Property UsersId As Integer
            Get
                Return Me.m_UsersId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(Me.m_UsersId, Value, "UsersId")
            End Set
        End Property

        Public Property ClaimNumber As String
            Get
                Return Me.m_ClaimNumber
            End Get
            Set(Value As String)
                SetFieldValue2(Me.m_ClaimNumber, Value, "ClaimNumber", True)
            End Set
        End Property

        Public Property DateDeleted As InsDateTime
            Get
                Return Me.m_DateDeleted
            End Get
            Set(ByVal Value As InsDateTime)
                SetFieldValue(Me.m_DateDeleted, Value, "DateDeleted")
            End Set
        End Property

        Public Property UsersIdDeleted As Integer
            Get
                Return Me.m_UsersIdDeleted
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(Me.m_UsersIdDeleted, Value, "UsersIdDeleted")
            End Set
        End Property

        Public Property BlobId As Integer
            Get
                Return Me.m_BlobId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Me.m_BlobId, value, "BlobId")
            End Set
        End Property

        Public Property StatusCodeId As Integer
            Get
                Return Me.m_StatusCodeId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(Me.m_StatusCodeId, Value, "StatusCodeId")
            End Set
        End Property

        Public Property AttachedBy As String
            Get
                Return Me.m_AttachedBy
            End Get
            Set(value As String)
                SetFieldValue(Me.m_AttachedBy, value, "AttachedBy")
            End Set
        End Property

        Public Property AttachmentTypeId As Short
            Get
                Return Me.m_AttachmentTypeId
            End Get
            Set(ByVal Value As Short)
                SetFieldValue(Me.m_AttachmentTypeId, Value, "AttachmentTypeId")
            End Set
        End Property

        Public Property AttachmentTypeCategoryId As Short
            Get
                Return Me.m_AttachmentTypeCategoryId
            End Get
            Set(value As Short)
                SetFieldValue(Me.m_AttachmentTypeCategoryId, value, "AttachmentTypeCategoryId")
            End Set
        End Property

        Public Property TypeDescription As String
            Get
                Return m_TypeDescription
            End Get
            Set(value As String)
                Me.SetFieldValue(Me.m_TypeDescription, value, "TypeDescription")
            End Set
        End Property

        Public Property IsEsign As Boolean
            Get
                Return Me.m_IsEsign
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(Me.m_IsEsign, value, "IsEsign")
            End Set
        End Property


        Public Property IsPrivate As Boolean
            Get
                Return Me.m_IsPrivate
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(Me.m_IsPrivate, value, "IsPrivate")
            End Set
        End Property

        Public Property AttachmentLevelDescription As String
            Get
                Return Me.m_AttachmentLevelDescription
            End Get
            Set(ByVal value As String)
                SetFieldValue(Me.m_AttachmentLevelDescription, value, "AttachmentLevelDescription")
            End Set
        End Property

        Public Property OriginationTypeId As Integer
            Get
                Return Me.m_OriginationTypeId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(Me.m_OriginationTypeId, Value, "OriginationTypeId")
            End Set
        End Property

        Public Property Key As String
            Get
                Return Me.m_Key
            End Get
            Set(ByVal value As String)
                SetFieldValue(Me.m_Key, value, "Key")
            End Set
        End Property

        Public Property PolicyNumber As String
            Get
                Return Me.m_PolicyNumber
            End Get
            Set(ByVal Value As String)
                SetFieldValue2(Me.m_PolicyNumber, Value, "PolicyNumber", True)
            End Set
        End Property

        Public Property Level As String
            Get
                Return Me.m_Level
            End Get
            Set(ByVal value As String)
                SetFieldValue(Me.m_Level, value, "Level")
            End Set
        End Property

        Public Property AttachmentUserCategoryLinks As InsCollection(Of AttachmentUserCategoryLink)
            Get
                ' Lazily creates an empty collection; assigning Nothing is allowed, and the next
                ' read replaces it with a fresh empty one.
                If m_AttachmentUserCategoryLinks Is Nothing Then m_AttachmentUserCategoryLinks = New InsCollection(Of AttachmentUserCategoryLink)
                Return m_AttachmentUserCategoryLinks
            End Get
            Set(ByVal value As InsCollection(Of AttachmentUserCategoryLink))
                ' Stores the caller's collection instance as is, so later changes to that
                ' collection show up on this item.
                m_AttachmentUserCategoryLinks = value
            End Set
        End Property

        Public Property Thumbnail As Byte()
            Get
                Return Me.m_Thumbnail
            End Get
            Set(ByVal Value As Byte())
                SetFieldValue(Me.m_Thumbnail, Value, "Thumbnail")
            End Set
        End Property

#End Region

#Region " Pattern Methods "

        <Runtime.Serialization.OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' Runs before writing: blank or whitespace-only strings become Nothing so
            ' EmitDefaultValue False leaves them out, e.g. a Name of "   " is not written at all.
            ' Dates reporting IsEmpty are put into their Nothing state through SetToNothing.
            If String.IsNullOrWhiteSpace(m_Name) Then m_Name = Nothing
            If String.IsNullOrWhiteSpace(m_Description) Then m_Description = Nothing
            If String.IsNullOrWhiteSpace(m_ClaimNumber) Then m_ClaimNumber = Nothing
            If String.IsNullOrWhiteSpace(m_AttachedBy) Then m_AttachedBy = Nothing
            If String.IsNullOrWhiteSpace(m_TypeDescription) Then m_TypeDescription = Nothing
            If String.IsNullOrWhiteSpace(m_Key) Then m_Key = Nothing
            If String.IsNullOrWhiteSpace(m_PolicyNumber) Then m_PolicyNumber = Nothing
            If String.IsNullOrWhiteSpace(m_Level) Then m_Level = Nothing
            If m_DateAttached.IsEmpty Then m_DateAttached.SetToNothing()
            If m_DateDeleted.IsEmpty Then m_DateDeleted.SetToNothing()
        End Sub

        <Runtime.Serialization.OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' Runs after writing and undoes OnSerializingMethod on this live object so callers see
            ' String.Empty, not Nothing; the original whitespace is not restored, so a Name of "
            ' " is String.Empty after any serialization.
            If m_Name Is Nothing Then m_Name = String.Empty
            If m_Description Is Nothing Then m_Description = String.Empty
            If m_ClaimNumber Is Nothing Then m_ClaimNumber = String.Empty
            If m_AttachedBy Is Nothing Then m_AttachedBy = String.Empty
            If m_TypeDescription Is Nothing Then m_TypeDescription = String.Empty
            If m_Key Is Nothing Then m_Key = String.Empty
            If m_PolicyNumber Is Nothing Then m_PolicyNumber = String.Empty
            If m_Level Is Nothing Then m_Level = String.Empty
            If m_DateAttached.IsNothing Then m_DateAttached.SetToEmpty()
            If m_DateDeleted.IsNothing Then m_DateDeleted.SetToEmpty()
        End Sub

        <Runtime.Serialization.OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' The serializer does not run constructors or field initializers on the objects it
            ' creates, so members absent from the payload arrive as Nothing; this restores the
            ' String.Empty defaults and switches dates left in the Nothing state to empty.
            If m_Name Is Nothing Then m_Name = String.Empty
            If m_Description Is Nothing Then m_Description = String.Empty
            If m_ClaimNumber Is Nothing Then m_ClaimNumber = String.Empty
            If m_AttachedBy Is Nothing Then m_AttachedBy = String.Empty
            If m_TypeDescription Is Nothing Then m_TypeDescription = String.Empty
            If m_Key Is Nothing Then m_Key = String.Empty
            If m_PolicyNumber Is Nothing Then m_PolicyNumber = String.Empty
            If m_Level Is Nothing Then m_Level = String.Empty
            If m_DateAttached.IsNothing Then m_DateAttached.SetToEmpty()
            If m_DateDeleted.IsNothing Then m_DateDeleted.SetToEmpty()
        End Sub

#End Region

    End Class

End Namespace
