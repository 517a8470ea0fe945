' Identifies one of two database schemas, with CX as 1 and DBO as 2. No member is 0, so an unset
' field names neither schema.
#Region " Using "

Imports System.Runtime.Serialization

#End Region

Namespace Composer.Enums.StaticData

#Region " Schema Class "

	''' <summary>
	''' Schema enumeration
	''' </summary>
	''' <remarks></remarks>
	<Serializable, DataContract(Name:="Schema")>
	Public Enum Schema

		<EnumMember(Value:="1")> CX = 1
		<EnumMember(Value:="2")> DBO = 2

	End Enum

#End Region

End Namespace
