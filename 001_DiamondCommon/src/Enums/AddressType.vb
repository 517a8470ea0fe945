' Distinguishes mailing addresses from risk addresses, with NoGeocode variants at 3 and 4. No
' member is 0, so a default-initialized field matches none of them.
#Region " Imports "

Imports System.Runtime.Serialization

#End Region

Namespace Enums

#Region " AddressType Enumerator "

	''' <summary>
	''' The AddressType Enumerator
	''' </summary>
	<Serializable, DataContract(Name:="AddressType")>
	Public Enum AddressType
		<EnumMember(Value:="1")> MailingAddress = 1
		<EnumMember(Value:="2")> RiskAddress = 2
		<EnumMember(Value:="3")> MailingAddressNoGeocode = 3
		<EnumMember(Value:="4")> RiskAddressNoGeocode = 4
	End Enum

#End Region

End Namespace
