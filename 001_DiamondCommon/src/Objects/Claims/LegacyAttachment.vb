' Describes a file attached to a claim: display name, file name, attach time, description and the
' user who attached it, serialized by data contract from the protected fields. Every member is
' optional and is left out when it holds its type's default, so an AttachedByUser never read
' through its property stays Nothing and is not written.
Imports System.Runtime.Serialization

Namespace Objects.Claims
	<System.Serializable(), DataContract(Name:="LegacyAttachment", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
	Public Class LegacyAttachment
		<DataMember(Name:="Name", IsRequired:=False, EmitDefaultValue:=False)> _
		Protected m_Name As String = String.Empty
		Public Property Name() As String
			Get
				Return m_Name
			End Get
			Set(ByVal value As String)
				m_Name = value
			End Set
		End Property

		<DataMember(Name:="FileName", IsRequired:=False, EmitDefaultValue:=False)> _
		Protected m_FileName As String = String.Empty
		Public Property FileName() As String
			Get
				Return m_FileName
			End Get
			Set(ByVal value As String)
				m_FileName = value
			End Set
		End Property

		''' <summary>
		''' A DateTime never assigned stays at DateTime.MinValue, which is its default, so it is not
		''' emitted; a receiver then reads MinValue back, the same as if the date had been absent.
		''' </summary>
		<DataMember(Name:="AttachedDate", IsRequired:=False, EmitDefaultValue:=False)> _
		Protected m_AttachedDate As DateTime
		Public Property AttachedDate() As DateTime
			Get
				Return m_AttachedDate
			End Get
			Set(ByVal value As DateTime)
				m_AttachedDate = value
			End Set
		End Property

		<DataMember(Name:="Description", IsRequired:=False, EmitDefaultValue:=False)> _
		Protected m_Description As String = String.Empty
		Public Property Description() As String
			Get
				Return m_Description
			End Get
			Set(ByVal value As String)
				m_Description = value
			End Set
		End Property

		<DataMember(Name:="AttachedByUser", IsRequired:=False, EmitDefaultValue:=False)> _
		Protected m_AttachedByUser As LegacyUser
		Public Property AttachedByUser() As LegacyUser
			Get
				' The getter therefore never returns Nothing, but the blank user it creates stays
				' in the field and goes out with the attachment.
				If m_AttachedByUser Is Nothing Then m_AttachedByUser = New LegacyUser
				Return m_AttachedByUser
			End Get
			Set(ByVal value As LegacyUser)
				m_AttachedByUser = value
			End Set
		End Property

	End Class
End Namespace
