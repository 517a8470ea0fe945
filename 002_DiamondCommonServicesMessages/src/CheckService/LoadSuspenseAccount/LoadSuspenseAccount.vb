' Defines the LoadSuspenseAccount messages. The request carries a check process job id and a
' Boolean flag, and the response returns a suspense account id and name. The response's
' serialization callbacks keep the name non-null in memory while leaving blank names out of the
' message.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Diagnostics

Namespace CheckService.LoadSuspenseAccount

	<DataContract()>
	Public Class RequestData
		Inherits RequestDataBase

		<DataMember(Name:="CheckProcessJobId", EmitDefaultValue:=False)>
		Private m_CheckProcessJobId As Integer

		''' <summary>
		''' False is the default, so False is never written and an absent member reads as False.
		''' </summary>
		<DataMember(Name:="Unused", EmitDefaultValue:=False)>
		Private m_Unused As Boolean

		Public Property CheckProcessJobId As Integer
			Get
				Return Me.m_CheckProcessJobId
			End Get
			Set(value As Integer)
				Me.m_CheckProcessJobId = value
			End Set
		End Property

		Public Property Unused As Boolean
			Get
				Return Me.m_Unused
			End Get
			Set(value As Boolean)
				Me.m_Unused = value
			End Set
		End Property

	End Class

	<DataContract()>
	Public Class ResponseData
		Inherits ResponseDataBase

		<DataMember(Name:="SuspenseAccountId", EmitDefaultValue:=False)>
		Private m_SuspenseAccountId As Integer

		<DataMember(Name:="SuspenseAccountName", EmitDefaultValue:=False)>
		Private m_SuspenseAccountName As String = String.Empty

		Public Property SuspenseAccountId As Integer
			Get
				Return Me.m_SuspenseAccountId
			End Get
			Set(value As Integer)
				Me.m_SuspenseAccountId = value
			End Set
		End Property

		Public Property SuspenseAccountName As String
			Get
				Return Me.m_SuspenseAccountName
			End Get
			Set(value As String)
				Me.m_SuspenseAccountName = value
			End Set
		End Property

		''' <summary>
		''' A blank or whitespace name becomes Nothing just before writing, so EmitDefaultValue
		''' drops the member; for example, "  " is sent as no element at all.
		''' </summary>
		<OnSerializing()>
		Friend Sub OnSerializingMethod(context As StreamingContext)
			If String.IsNullOrWhiteSpace(Me.m_SuspenseAccountName) Then
				Me.m_SuspenseAccountName = Nothing
			End If
		End Sub

		''' <summary>
		''' Restores the non-null rule once writing finishes, so after serializing "  " the object
		''' holds String.Empty, not the original spaces.
		''' </summary>
		<OnSerialized()>
		Friend Sub OnSerializedMethod(context As StreamingContext)
			If Me.m_SuspenseAccountName Is Nothing Then
				Me.m_SuspenseAccountName = String.Empty
			End If
		End Sub

		''' <summary>
		''' The serializer skips the String.Empty initializer, so an omitted name arrives as Nothing
		''' and is turned into String.Empty here.
		''' </summary>
		<OnDeserialized()>
		Friend Sub OnDeserializedMethod(context As StreamingContext)
			If Me.m_SuspenseAccountName Is Nothing Then
				Me.m_SuspenseAccountName = String.Empty
			End If
		End Sub

	End Class

	<MessageContract(WrapperName:="LoadSuspenseAccount.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)

	End Class

	<MessageContract(WrapperName:="LoadSuspenseAccount.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class

End Namespace
