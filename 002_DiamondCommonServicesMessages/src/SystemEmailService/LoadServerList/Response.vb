' Contracts for listing the configured system email servers. The request declares no fields of its
' own. The response returns a Success flag and the servers as an InsCollection that its read-only
' getter creates on first use, so callers add servers to it and never get Nothing.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace SystemEmailService.LoadServerList

#Region "Request Data"
	''' <summary>
	''' This class declares no members beyond those of RequestDataBase.
	''' </summary>
	<DataContract()>
	Public Class RequestData
		Inherits RequestDataBase


	End Class
#End Region

#Region "Response Data"
	<DataContract()>
	<KnownType(GetType(Diamond.Common.Objects.SystemEmail.ServerListItem))>
	Public Class ResponseData
		Inherits ResponseDataBase

		<DataMember(Name:="Success", EmitDefaultValue:=False)>
		Private m_Success As Boolean

		<DataMember(Name:="Servers", EmitDefaultValue:=False)>
		Private m_Servers As Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.SystemEmail.ServerListItem)


		''' <summary>Indicates whether or not the call was successful.</summary>
		Public Property Success As Boolean
			Get
				Return Me.m_Success
			End Get
			Set(value As Boolean)
				Me.m_Success = value
			End Set
		End Property

		''' <summary>System email servers returned by this call.</summary>
		Public ReadOnly Property Servers As Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.SystemEmail.ServerListItem)
			Get
				' A message that left out Servers leaves this field Nothing after deserialization.
				' This check turns that into an empty collection on first read.
				If (Me.m_Servers Is Nothing) Then Me.m_Servers = New Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.SystemEmail.ServerListItem)
				Return Me.m_Servers
			End Get
		End Property


#Region "Serializing Events"

		''' <summary>
		''' The three serialization hooks have empty bodies and change nothing.
		''' </summary>
		<OnSerializing()>
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

		End Sub

		<OnSerialized()>
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

		End Sub

		<OnDeserialized()>
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

		End Sub

#End Region

	End Class
#End Region

#Region "Request"
	<MessageContract(WrapperName:="LoadServerList.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)

	End Class

#End Region

#Region "Response"
	<MessageContract(WrapperName:="LoadServerList.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class

#End Region

End Namespace
