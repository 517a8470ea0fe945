Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace SystemEmailService.SendMessage

	<DataContract()>
	Public Class RequestData
		Inherits RequestDataBase

		<DataMember(Name:="Configuration", EmitDefaultValue:=False)>
		Private m_Configuration As Diamond.Common.Objects.SystemEmail.Configuration

		<DataMember(Name:="Server", EmitDefaultValue:=False)>
		Private m_Server As Diamond.Common.Objects.SystemEmail.ServerListItem

		''' <summary>
		''' A type id of 0 is not written and reads back as 0.
		''' </summary>
		<DataMember(Name:="SystemEmailTypeId", EmitDefaultValue:=False)>
		Private m_SystemEmailTypeId As Integer

		<DataMember(Name:="Subject", EmitDefaultValue:=False)>
		Private m_Subject As String

		<DataMember(Name:="Body", EmitDefaultValue:=False)>
		Private m_Body As String

		<DataMember(Name:="Attachments", EmitDefaultValue:=False)>
		Private m_Attachments As List(Of String)


		''' <summary>Configuration to use for sending.</summary>
		Public Property Configuration As Diamond.Common.Objects.SystemEmail.Configuration
			Get
				Return Me.m_Configuration
			End Get
			Set(value As Diamond.Common.Objects.SystemEmail.Configuration)
				Me.m_Configuration = value
			End Set
		End Property

		''' <summary>COnfiguration of the SMPTP or other server on which to send this message.</summary>
		Public Property Server As Diamond.Common.Objects.SystemEmail.ServerListItem
			Get
				Return Me.m_Server
			End Get
			Set(value As Diamond.Common.Objects.SystemEmail.ServerListItem)
				Me.m_Server = value
			End Set
		End Property

		''' <summary>This is what is  used by the code to determine how the email message is attached to what it is attached to in the app.</summary>
		Public Property SystemEmailTypeId As Integer
			Get
				Return Me.m_SystemEmailTypeId
			End Get
			Set(value As Integer)
				Me.m_SystemEmailTypeId = value
			End Set
		End Property

		''' <summary>The text to be used for the subject of the email.  If you do not set this, we will use the Subject setup on the email we find in the database.</summary>
		Public Property Subject As String
			Get
				Return Me.m_Subject
			End Get
			Set(value As String)
				Me.m_Subject = value
			End Set
		End Property

		''' <summary>The text to be used for the body of the email.  If you do not set this, we will use the Body setup on the email we find in the database.</summary>
		Public Property Body As String
			Get
				Return Me.m_Body
			End Get
			Set(value As String)
				Me.m_Body = value
			End Set
		End Property

		''' <summary>The files to be sent as attachments.</summary>
		Public ReadOnly Property Attachments As List(Of String)
			Get
				' Created on first read so Add works on both new and received requests. An
				' untouched list is Nothing and is left off the wire.
				If (Me.m_Attachments Is Nothing) Then Me.m_Attachments = New List(Of String)
				Return Me.m_Attachments
			End Get
		End Property


#Region "Serializing Events"

		''' <summary>
		''' Text that is empty or only whitespace becomes Nothing, so it is left off the wire just
		''' like an unset value. For example, a Subject of "  " is not sent.
		''' </summary>
		<OnSerializing()>
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
			If String.IsNullOrWhiteSpace(Me.m_Subject) Then Me.m_Subject = Nothing
			If String.IsNullOrWhiteSpace(Me.m_Body) Then Me.m_Body = Nothing
		End Sub
		''' <summary>
		''' Puts String.Empty back after writing so the sender's object does not keep Nothing.
		''' Whitespace-only text comes back as "", not as its original spaces.
		''' </summary>
		<OnSerialized()>
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
			If Me.m_Subject Is Nothing Then Me.m_Subject = String.Empty
			If Me.m_Body Is Nothing Then Me.m_Body = String.Empty
		End Sub
		''' <summary>
		''' A missing Subject or Body arrives as Nothing and becomes String.Empty, so receivers
		''' never read Nothing.
		''' </summary>
		<OnDeserialized()>
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
			If Me.m_Subject Is Nothing Then Me.m_Subject = String.Empty
			If Me.m_Body Is Nothing Then Me.m_Body = String.Empty
		End Sub

#End Region

	End Class
End Namespace
