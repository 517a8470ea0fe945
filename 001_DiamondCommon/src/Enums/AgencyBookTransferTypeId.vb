' Chooses when an agency book transfer takes effect: a specific date, the renewal or anniversary
' date, midterm, or renewal on the same policy, numbered 1 to 5.
#Region " Imports "

Imports System.Runtime.Serialization

#End Region

Namespace Enums

#Region " AgencyBookTransferTypeId Enummerator "

	<Serializable(), DataContract(Name:="AgencyBookTransferTypeId")>
	Public Enum AgencyBookTransferTypeId
		<EnumMember(Value:="1")> SpecificDate = 1
		<EnumMember(Value:="2")> RenewalDate = 2
		<EnumMember(Value:="3")> AnniversaryDate = 3
		<EnumMember(Value:="4")> MidtermABT = 4
		<EnumMember(Value:="5")> RenewalDateSamePolicy = 5
	End Enum

#End Region

End Namespace
