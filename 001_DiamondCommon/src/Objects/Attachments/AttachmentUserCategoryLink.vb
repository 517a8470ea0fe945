' Maps one pairing of an attachment id and a user category id to a link row with a two-column key,
' exposing both as plain Integers whose setters pass the new value and the property name to the
' inherited SetFieldValue.
Imports System
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Attachments

    <Serializable(), _
     DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), _
     DataTable("Connection_Company", "AttachmentUserCategoryLink", "", New String() {"attachment_id", "usercategory_id"})>
    Public Class AttachmentUserCategoryLink
        Inherits InsObject

#Region " Private Fields "

        ''' <summary>
        ''' Derives from InsObject rather than InsTableObject and keeps plain Integers, so there is
        ''' no lazy creation; a zero id is the default and is left out of serialized output because
        ''' EmitDefaultValue is False.
        ''' </summary>
        <DataField("attachment_id")>
        <DataMember(Name:="AttachmentId", EmitDefaultValue:=False)>
        Protected m_AttachmentId As Integer

        <DataField("usercategory_id")>
        <DataMember(Name:="UserCategoryId", EmitDefaultValue:=False)>
        Protected m_UserCategoryId As Integer

#End Region

#Region " Public Properties "

        Public Property AttachmentId() As Integer
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_AttachmentId, value, "AttachmentId", True)
            End Set
            Get
                Return m_AttachmentId
            End Get
        End Property

        Public Property UserCategoryId() As Integer
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_UserCategoryId, value, "UserCategoryId", True)
            End Set
            Get
                Return m_UserCategoryId
            End Get
        End Property

#End Region

    End Class

End Namespace
