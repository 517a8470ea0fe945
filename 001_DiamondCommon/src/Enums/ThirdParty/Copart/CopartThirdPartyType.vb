' Names auction operations, each an add, update, cancel or lot status update for one of two sale
' channels, coded 29 to 36.
Namespace Enums.ThirdParty.Copart
	<Serializable, System.Runtime.Serialization.DataContract(Name:="CopartThirdPartyType")>
	Public Enum CopartThirdPartyType
		''' <summary>
		''' Codes alternate between the two channels, odd for APS2 and even for Offsite, so each
		''' action takes a consecutive pair.
		''' </summary>
		<System.Runtime.Serialization.EnumMember(Value:="29")> CopartAPS2AuctionAdd = 29
		<System.Runtime.Serialization.EnumMember(Value:="30")> CopartOffsiteAuctionAdd = 30
		<System.Runtime.Serialization.EnumMember(Value:="31")> CopartAPS2AuctionUpdate = 31
		<System.Runtime.Serialization.EnumMember(Value:="32")> CopartOffsiteAuctionUpdate = 32
		<System.Runtime.Serialization.EnumMember(Value:="33")> CopartAPS2AuctionCancel = 33
		<System.Runtime.Serialization.EnumMember(Value:="34")> CopartOffsiteAuctionCancel = 34
		<System.Runtime.Serialization.EnumMember(Value:="35")> CopartAPS2LotStatusUpdate = 35
		<System.Runtime.Serialization.EnumMember(Value:="36")> CopartOffsiteLotStatusUpdate = 36
	End Enum
End Namespace
