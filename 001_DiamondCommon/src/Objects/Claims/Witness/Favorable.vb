' Maps a single yes/no value, held as a Boolean, to the yesno_id column of the YesNo table named
' in the DataTable attribute. It is serialized under the ClaimWitnessFavorable contract, and a
' False value is left out of the output because EmitDefaultValue is false.
Imports Diamond.Common.Objects.Hybrid
Imports Diamond.Common.Attributes

Namespace Objects.Claims.Witness

<Serializable>
<Runtime.Serialization.DataContract(Name:="ClaimWitnessFavorable", Namespace:="http://www.ralrolor.com/common/objects/1.0")>
<DataTable("connection_company", "YesNo", "yesno_id", New String() {})>
Public Class Favorable
    Inherits Common.Objects.InsObject

	#Region "Attributes"
	
	<DataField("yesno_id")>
    <Runtime.Serialization.DataMember(Name:="FavorableId", EmitDefaultValue:=false)>
    Protected m_FavorableId As Boolean
	#End Region

    Public Property FavorableId As Boolean
        Get
            Return m_FavorableId
        End Get
        Set
            SetFieldValue(m_FavorableId, value, "FavorableId", True)
        End Set
    End Property
End Class

End Namespace
