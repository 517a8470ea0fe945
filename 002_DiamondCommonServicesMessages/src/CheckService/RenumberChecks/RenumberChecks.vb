' Defines the RenumberChecks messages. The request carries the checks to renumber, their CheckType
' and a starting number as text, and the response returns a number as text. Both data classes use
' serialization callbacks that keep their string non-null in memory but leave blank values out of
' the message.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Diagnostics

Imports Diamond.Common.Enums.Checks
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Checks

Namespace CheckService.RenumberChecks

	<DataContract()>
	<KnownType(GetType(Diamond.Common.Objects.Checks.Checks))>
	Public Class RequestData
		Inherits RequestDataBase

		<DataMember(Name:="ChecksArray", EmitDefaultValue:=False)>
		Private m_ChecksArray As InsCollection(Of Diamond.Common.Objects.Checks.Checks)

		<DataMember(Name:="CheckType", EmitDefaultValue:=False)>
		Private m_CheckType As CheckType

		''' <summary>
		''' Held as a string, so leading zeros or non-digit characters pass through unchanged.
		''' </summary>
		<DataMember(Name:="StartNumber", EmitDefaultValue:=False)>
		Private m_StartNumber As String = String.Empty

		Public Property ChecksArray As InsCollection(Of Diamond.Common.Objects.Checks.Checks)
			Get
				' A missing collection becomes an empty one on first read, as in the other check
				' messages.
				If (Me.m_ChecksArray Is Nothing) Then
					Me.m_ChecksArray = New InsCollection(Of Diamond.Common.Objects.Checks.Checks)()
				End If

				Return Me.m_ChecksArray
			End Get
			Set(value As InsCollection(Of Diamond.Common.Objects.Checks.Checks))
				Me.m_ChecksArray = value
			End Set
		End Property

		Public Property CheckType As CheckType
			Get
				Return Me.m_CheckType
			End Get
			Set(value As CheckType)
				Me.m_CheckType = value
			End Set
		End Property

		Public Property StartNumber As String
			Get
				Return Me.m_StartNumber
			End Get
			Set(value As String)
				Me.m_StartNumber = value
			End Set
		End Property

		''' <summary>
		''' A blank or whitespace StartNumber becomes Nothing so it is not written; for example, "
		''' " is sent as no element and the receiver gets String.Empty.
		''' </summary>
		<OnSerializing()>
		Friend Sub OnSerializingMethod(context As StreamingContext)
			If String.IsNullOrWhiteSpace(Me.m_StartNumber) Then
				Me.m_StartNumber = Nothing
			End If
		End Sub

		''' <summary>
		''' Restores String.Empty after writing so the sender's object stays non-null.
		''' </summary>
		<OnSerialized()>
		Friend Sub OnSerializedMethod(context As StreamingContext)
			If Me.m_StartNumber Is Nothing Then
				Me.m_StartNumber = String.Empty
			End If
		End Sub

		''' <summary>
		''' Deserialization skips the String.Empty initializer, so without this step a missing
		''' StartNumber would stay Nothing.
		''' </summary>
		<OnDeserialized()>
		Friend Sub OnDeserializedMethod(context As StreamingContext)
			If Me.m_StartNumber Is Nothing Then
				Me.m_StartNumber = String.Empty
			End If
		End Sub

	End Class

	<DataContract()>
	Public Class ResponseData
		Inherits ResponseDataBase

		<DataMember(Name:="Number", EmitDefaultValue:=False)>
		Private m_Number As String = String.Empty

		Public Property Number As String
			Get
				Return Me.m_Number
			End Get
			Set(value As String)
				Me.m_Number = value
			End Set
		End Property

		''' <summary>
		''' Applies the same blank-to-Nothing step to Number; the two hooks below turn Nothing back
		''' into String.Empty.
		''' </summary>
		<OnSerializing()>
		Friend Sub OnSerializingMethod(context As StreamingContext)
			If String.IsNullOrWhiteSpace(Me.m_Number) Then
				Me.m_Number = Nothing
			End If
		End Sub

		<OnSerialized()>
		Friend Sub OnSerializedMethod(context As StreamingContext)
			If Me.m_Number Is Nothing Then
				Me.m_Number = String.Empty
			End If
		End Sub

		<OnDeserialized()>
		Friend Sub OnDeserializedMethod(context As StreamingContext)
			If Me.m_Number Is Nothing Then
				Me.m_Number = String.Empty
			End If
		End Sub

	End Class

	<MessageContract(WrapperName:="RenumberChecks.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)

	End Class

	<MessageContract(WrapperName:="RenumberChecks.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class

End Namespace
