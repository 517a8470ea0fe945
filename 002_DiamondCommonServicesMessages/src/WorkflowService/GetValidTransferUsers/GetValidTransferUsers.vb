' Defines the request and response for listing the users a task may be transferred to: the request
' gives the user, agency and customer ids and a ForComposer flag, and the response returns an
' InsCollection of User. Every member is left off the wire at its default (0, False or Nothing),
' so a response whose Users was never set arrives with Users as Nothing.
Imports Diamond.Common.Objects

Namespace WorkflowService.GetValidTransferUsers

	<System.Runtime.Serialization.DataContract()>
	Public Class RequestData
		Inherits RequestDataBase

		#Region " Private Members "

		<System.Runtime.Serialization.DataMember(Name:="UsersId", EmitDefaultValue:=False)>
		Private m_UsersId As Integer

		<System.Runtime.Serialization.DataMember(Name:="AgencyId", EmitDefaultValue:=False)>
		Private m_AgencyId As Integer

		<System.Runtime.Serialization.DataMember(Name:="ForComposer", EmitDefaultValue:=False)>
		Private m_ForComposer As Boolean

		''' <summary>
		''' CustomerId is a Short, so it only holds values from -32768 to 32767, and 0 is not sent.
		''' </summary>
		<System.Runtime.Serialization.DataMember(Name:="CustomerId", EmitDefaultValue:=False)>
		Private m_CustomerId As Short

		#End Region

		#Region " Public Properties "

		Public Property UsersId As Integer
			Get
				Return m_UsersId
			End Get
			Set(value As Integer)
				m_UsersId = value
			End Set
		End Property

		Public Property AgencyId As Integer
			Get
				Return m_AgencyId
			End Get
			Set(value As Integer)
				m_AgencyId = value
			End Set
		End Property

		Public Property ForComposer As Boolean
			Get
				Return m_ForComposer
			End Get
			Set(value As Boolean)
				m_ForComposer = value
			End Set
		End Property

		Public Property CustomerId As Short
			Get
				Return m_CustomerId
			End Get
			Set(value As Short)
				m_CustomerId = value
			End Set
		End Property

		#End Region

	End Class

	''' <summary>
	''' Registers User and ComposerUser as known types so the serializer can resolve either one when
	''' it appears in the response graph, such as an entry in Users.
	''' </summary>
	<System.Runtime.Serialization.DataContract()>
	<System.Runtime.Serialization.KnownType(GetType(User))>
	<System.Runtime.Serialization.KnownType(GetType(Global.Diamond.Common.Composer.Objects.ComposerUser))>
	Public Class ResponseData
		Inherits ResponseDataBase

		#Region " Private Members "

		<System.Runtime.Serialization.DataMember(Name:="Users", EmitDefaultValue:=False)>
		Private m_Users As InsCollection(Of User)

		#End Region

		#Region " Public Properties "

		''' <summary>
		''' This getter does not create a list, unlike DataItems in LoadOpenTasks, so callers must
		''' check Users for Nothing.
		''' </summary>
		Public Property Users As InsCollection(Of User)
			Get
				Return m_Users
			End Get
			Set(value As InsCollection(Of User))
				m_Users = value
			End Set
		End Property

		#End Region

		#Region " Serialization "

		<System.Runtime.Serialization.OnSerializing>
		Friend Sub OnSerializingMethod(context As System.Runtime.Serialization.StreamingContext)

		End Sub

		<System.Runtime.Serialization.OnSerialized>
		Friend Sub OnSerializedMethod(context As System.Runtime.Serialization.StreamingContext)

		End Sub

		<System.Runtime.Serialization.OnDeserialized>
		Friend Sub OnDeserializedMethod(context As System.Runtime.Serialization.StreamingContext)

		End Sub

		#End Region

	End Class

	<System.ServiceModel.MessageContract(WrapperName:="GetValidTransferUsers.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)
	End Class

	<System.ServiceModel.MessageContract(WrapperName:="GetValidTransferUsers.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class

End Namespace
