' Defines the PrintChecks messages. The request carries the collection of checks to print, and the
' response adds no members beyond those of ResponseDataBase.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Diagnostics

Imports Diamond.Common.Enums.Checks
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Checks

Namespace CheckService.PrintChecks

	''' <summary>
	''' KnownType registers Diamond.Common.Objects.Checks.Checks with the serializer for ChecksArray.
	''' </summary>
	<DataContract()>
	<KnownType(GetType(Diamond.Common.Objects.Checks.Checks))>
	Public Class RequestData
		Inherits RequestDataBase

		<DataMember(Name:="ChecksArray", EmitDefaultValue:=False)>
		Private m_ChecksArray As InsCollection(Of Diamond.Common.Objects.Checks.Checks)

		Public Property ChecksArray As InsCollection(Of Diamond.Common.Objects.Checks.Checks)
			Get
				' An omitted ChecksArray deserializes as Nothing. The getter replaces it with an
				' empty collection on first read and stores it, so later reads return that same
				' instance.
				If (Me.m_ChecksArray Is Nothing) Then
					Me.m_ChecksArray = New InsCollection(Of Diamond.Common.Objects.Checks.Checks)()
				End If

				Return Me.m_ChecksArray
			End Get
			Set(value As InsCollection(Of Diamond.Common.Objects.Checks.Checks))
				Me.m_ChecksArray = value
			End Set
		End Property

		<OnSerializing()>
		Friend Sub OnSerializingMethod(context As StreamingContext)

		End Sub

		<OnSerialized()>
		Friend Sub OnSerializedMethod(context As StreamingContext)

		End Sub

		<OnDeserialized()>
		Friend Sub OnDeserializedMethod(context As StreamingContext)

		End Sub

	End Class

	''' <summary>
	''' No DataMembers are declared, so the response body holds only what ResponseDataBase
	''' serializes.
	''' </summary>
	<DataContract()>
	Public Class ResponseData
		Inherits ResponseDataBase

	End Class

	<MessageContract(WrapperName:="PrintChecks.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)

	End Class

	<MessageContract(WrapperName:="PrintChecks.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class

End Namespace
