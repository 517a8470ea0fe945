' Maps the WatercraftGarage table, keyed by policy, image, unit_num and nameaddresssource_id, onto
' GaragedAddress and adds no members of its own.
#Region " Imports "

Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Enums

#End Region

Namespace Objects.Policy

	<Serializable()> _
		<DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
		<DataTable("Connection_Company", "WatercraftGarage", "", New String() {"policy_id", "policyimage_num", "unit_num", "nameaddresssource_id"})> _
	Public Class WatercraftGarage
		Inherits GaragedAddress

		Public Sub New()
			MyBase.New()
		End Sub


	End Class

End Namespace
