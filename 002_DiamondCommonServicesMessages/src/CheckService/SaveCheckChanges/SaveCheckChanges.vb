' Defines the SaveCheckChanges messages. The request carries a check id plus a check number, payee
' text and check date, and the response declares no members of its own. Serialization callbacks on
' the request keep both strings non-null in memory while leaving blank ones out of the message.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Diagnostics

Namespace CheckService.SaveCheckChanges

	<DataContract()>
	Public Class RequestData
		Inherits RequestDataBase

		<DataMember(Name:="CheckId", EmitDefaultValue:=False)>
		Private m_CheckId As Integer

		<DataMember(Name:="CheckNumber", EmitDefaultValue:=False)>
		Private m_CheckNumber As String = String.Empty

		<DataMember(Name:="CompanyStateLobId", EmitDefaultValue:=False)>
		Private m_PayTo As String = String.Empty

		<DataMember(Name:="CheckDate", EmitDefaultValue:=False)>
		Private m_CheckDate As InsDateTime

		Public Property CheckId As Integer
			Get
				Return Me.m_CheckId
			End Get
			Set(value As Integer)
				Me.m_CheckId = value
			End Set
		End Property

		Public Property CheckNumber As String
			Get
				Return Me.m_CheckNumber
			End Get
			Set(value As String)
				Me.m_CheckNumber = value
			End Set
		End Property

		Public Property PayTo As String
			Get
				Return Me.m_PayTo
			End Get
			Set(value As String)
				Me.m_PayTo = value
			End Set
		End Property

		Public Property CheckDate As InsDateTime
			Get
				Return Me.m_CheckDate
			End Get
			Set(value As InsDateTime)
				Me.m_CheckDate = value
			End Set
		End Property

		''' <summary>
		''' The two strings are handled independently; for example, a CheckNumber of "1001" with a
		''' PayTo of "  " sends only the number, and PayTo is dropped from the message.
		''' </summary>
		<OnSerializing()>
		Friend Sub OnSerializingMethod(context As StreamingContext)
			If String.IsNullOrWhiteSpace(Me.m_CheckNumber) Then
				Me.m_CheckNumber = Nothing
			End If

			If String.IsNullOrWhiteSpace(Me.m_PayTo) Then
				Me.m_PayTo = Nothing
			End If
		End Sub

		''' <summary>
		''' After writing, any Nothing is replaced by String.Empty, so whitespace-only values end up
		''' as String.Empty on the sender.
		''' </summary>
		<OnSerialized()>
		Friend Sub OnSerializedMethod(context As StreamingContext)
			If Me.m_CheckNumber Is Nothing Then
				Me.m_CheckNumber = String.Empty
			End If

			If Me.m_PayTo Is Nothing Then
				Me.m_PayTo = String.Empty
			End If
		End Sub

		''' <summary>
		''' Deserialization bypasses the String.Empty initializers, so absent members arrive as
		''' Nothing and are normalised here.
		''' </summary>
		<OnDeserialized()>
		Friend Sub OnDeserializedMethod(context As StreamingContext)
			If Me.m_CheckNumber Is Nothing Then
				Me.m_CheckNumber = String.Empty
			End If

			If Me.m_PayTo Is Nothing Then
				Me.m_PayTo = String.Empty
			End If
		End Sub

	End Class

	<DataContract()>
	Public Class ResponseData
		Inherits ResponseDataBase

	End Class

	<MessageContract(WrapperName:="SaveCheckChanges.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)

	End Class

	<MessageContract(WrapperName:="SaveCheckChanges.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class

End Namespace
