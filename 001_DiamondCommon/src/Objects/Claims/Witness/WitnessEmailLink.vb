' Maps a row of the WitnessEmailLink table, keyed in its DataTable column list by claimcontrol_id,
' claimwitness_num, nameaddresssource_id and email_id. It is serialized as ClaimWitnessEmailLink,
' a name listed in Witness's Entity attribute. The integer ClaimControlId property reads and
' writes through the Id of an IdValue field rather than storing the integer directly.
Imports Diamond.Common.Objects.Hybrid
Imports Diamond.Common.Attributes

Namespace Objects.Claims.Witness

<Serializable>
<Runtime.Serialization.DataContract(Name:="ClaimWitnessEmailLink", Namespace:="http://www.ralrolor.com/common/objects/1.0")>
<DataTable("connection_company", "WitnessEmailLink", "", New String() {"claimcontrol_id", "claimwitness_num", "nameaddresssource_id", "email_id"})>
Public Class WitnessEmailLink
    Inherits Common.Objects.InsObject

	#Region "Attributes"
	
	''' <summary>
	''' Kept as an IdValue, so the serialized member is an IdValue object while callers only ever
	''' see an Integer through the property.
	''' </summary>
	<DataField("claimcontrol_id")>
    <Runtime.Serialization.DataMember(Name:="ClaimControlId", EmitDefaultValue:=false)>
    Protected m_ClaimControlId As IdValue
	
	<DataField("claimwitness_num")>
    <Runtime.Serialization.DataMember(Name:="ClaimWitnessNum", EmitDefaultValue:=false)>
    Protected m_ClaimWitnessNum As Integer
	
	<DataField("nameaddresssource_id")>
    <Runtime.Serialization.DataMember(Name:="NameAddressSourceId", EmitDefaultValue:=false)>
    Protected m_NameAddressSourceId As Integer
	
	<DataField("email_id")>
    <Runtime.Serialization.DataMember(Name:="EmailId", EmitDefaultValue:=false)>
    Protected m_EmailId As Integer
	#End Region

    Public Property ClaimControlId As Integer
        Get
            ' Relies on CType from IdValue to Integer and, unlike the setter, does not create the
            ' IdValue, so a read before any set or deserialization converts Nothing.
            Return CType(m_ClaimControlId, Integer)
        End Get
        Set
            ' The IdValue has to exist before its Id can be passed to SetFieldValue on the next
            ' line.
            If m_ClaimControlId Is Nothing Then m_ClaimControlId = New IdValue()
            SetFieldValue(m_ClaimControlId.Id, value, "ClaimControlId", True)
        End Set
    End Property

    Public Property ClaimWitnessNum As Integer
        Get
            Return m_ClaimWitnessNum
        End Get
        Set
            SetFieldValue(m_ClaimWitnessNum, value, "ClaimWitnessNum", True)
        End Set
    End Property

    Public Property NameAddressSourceId As Integer
        Get
            Return m_NameAddressSourceId
        End Get
        Set
            SetFieldValue(m_NameAddressSourceId, value, "NameAddressSourceId", True)
        End Set
    End Property

    Public Property EmailId As Integer
        Get
            Return m_EmailId
        End Get
        Set
            SetFieldValue(m_EmailId, value, "EmailId", True)
        End Set
    End Property
End Class

End Namespace
