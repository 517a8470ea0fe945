' Selects how lines of business load for an agency: adding or editing one, or the AddAllLobs and
' AddAllStatesLobs bulk modes. NotSpecified is 0, the default.
#Region " Imports "

Imports System.Runtime.Serialization

' AgencyLobLoad.vb
'
'  Created:  2/27/2019
'

#End Region

Namespace Enums

#Region " AgencyLobLoad Enumerator "

	<Serializable, DataContract(Name:="AgencyLobLoad")>
	Public Enum AgencyLobLoad
		<EnumMember(Value:="0")> NotSpecified
		<EnumMember(Value:="1")> AddLob
		<EnumMember(Value:="2")> EditLob
		<EnumMember(Value:="3")> AddAllLobs
		<EnumMember(Value:="4")> AddAllStatesLobs
	End Enum

#End Region

End Namespace
