' Declares four serializable records mapped to the ClaimLnImageNameLink, ClaimLnImageAddressLink,
' ClaimLnImagePhoneLink and ClaimLnImageEmailLink tables. All four carry the same five fields:
' witness number, claim control id, claim line master id, image number and name/address source id.
' They differ only in a sixth field, which holds name_id, address_id, phone_id or email_id. Each
' DataTable column list names the master id, the image number, the source id and that sixth
' column. The witness number and claim control id are mapped as data fields but are not in that
' list. Every property returns its protected field and sends writes through the inherited
' SetFieldValue, passing the property's own name.
Imports Diamond.Common.Objects.Hybrid
Imports Diamond.Common.Attributes

Namespace Objects.Claims.Witness

''' <summary>
''' Every member uses EmitDefaultValue false, so a field left at 0, False or Nothing is not written.
''' For example, ClaimLnImageNum = 0 is omitted when serialized and reads back as 0 after
''' deserializing, so a missing member and a zero cannot be told apart.
''' </summary>
<Serializable>
<Runtime.Serialization.DataContract(Name:="ClaimWitnessImageNameLink", Namespace:="http://www.ralrolor.com/common/objects/1.0")>
<DataTable("connection_company", "ClaimLnImageNameLink", "", New String() {"claimlnmaster_id", "claimlnimage_num", "nameaddresssource_id", "name_id"})>
Public Class WitnessImageNameLink
    Inherits Common.Objects.InsObject

	#Region "Attributes"
	
	''' <summary>
	''' This is a data field but not one of the four columns in the DataTable column list above, and
	''' the same holds for claimcontrol_id.
	''' </summary>
	<DataField("claimwitness_num")>
    <Runtime.Serialization.DataMember(Name:="ClaimWitnessNum", EmitDefaultValue:=false)>
    Protected m_ClaimWitnessNum As Integer
	
	''' <summary>
	''' Kept as an IdValue, which the ClaimControlId getter builds empty on first read, so that
	''' getter never returns Nothing to callers.
	''' </summary>
	<DataField("claimcontrol_id")>
    <Runtime.Serialization.DataMember(Name:="ClaimControlId", EmitDefaultValue:=false)>
    Protected m_ClaimControlId As IdValue
	
	''' <summary>
	''' Also an IdValue, but its getter has no such guard, so ClaimLnMasterId returns Nothing until
	''' a value is assigned or deserialized.
	''' </summary>
	<DataField("claimlnmaster_id")>
    <Runtime.Serialization.DataMember(Name:="ClaimLnMasterId", EmitDefaultValue:=false)>
    Protected m_ClaimLnMasterId As IdValue
	
	<DataField("claimlnimage_num")>
    <Runtime.Serialization.DataMember(Name:="ClaimLnImageNum", EmitDefaultValue:=false)>
    Protected m_ClaimLnImageNum As Integer
	
	<DataField("nameaddresssource_id")>
    <Runtime.Serialization.DataMember(Name:="NameAddressSourceId", EmitDefaultValue:=false)>
    Protected m_NameAddressSourceId As Integer
	
	<DataField("name_id")>
    <Runtime.Serialization.DataMember(Name:="NameId", EmitDefaultValue:=false)>
    Protected m_NameId As Integer
	#End Region

    Public Property ClaimWitnessNum As Integer
        Get
            Return m_ClaimWitnessNum
        End Get
        Set
            SetFieldValue(m_ClaimWitnessNum, value, "ClaimWitnessNum", True)
        End Set
    End Property

    Public Property ClaimControlId As IdValue
        Get
            ' Creating the IdValue here gives a read a side effect: afterwards the field is no
            ' longer Nothing, so it is written on serialization even if nobody set a value.
            If m_ClaimControlId Is Nothing Then m_ClaimControlId = New IdValue()
            Return m_ClaimControlId
        End Get
        Set
            SetFieldValue(m_ClaimControlId, value, "ClaimControlId", True)
        End Set
    End Property

    ''' <summary>
    ''' Callers must test for Nothing before using members of the returned IdValue, since nothing is
    ''' created on read.
    ''' </summary>
    Public Property ClaimLnMasterId As IdValue
        Get
            Return m_ClaimLnMasterId
        End Get
        Set
            SetFieldValue(m_ClaimLnMasterId, value, "ClaimLnMasterId", True)
        End Set
    End Property

    ''' <summary>
    ''' The integer fields start at 0, and with EmitDefaultValue false a 0 is left out of the
    ''' serialized data.
    ''' </summary>
    Public Property ClaimLnImageNum As Integer
        Get
            Return m_ClaimLnImageNum
        End Get
        Set
            SetFieldValue(m_ClaimLnImageNum, value, "ClaimLnImageNum", True)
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

    Public Property NameId As Integer
        Get
            Return m_NameId
        End Get
        Set
            SetFieldValue(m_NameId, value, "NameId", True)
        End Set
    End Property
End Class

''' <summary>
''' Same layout as WitnessImageNameLink, except that the sixth field is address_id, which replaces
''' name_id as the last DataTable column. A change to the five shared fields has to be repeated in
''' all four classes of this file.
''' </summary>
<Serializable>
<Runtime.Serialization.DataContract(Name:="ClaimWitnessImageAddressLink", Namespace:="http://www.ralrolor.com/common/objects/1.0")>
<DataTable("connection_company", "ClaimLnImageAddressLink", "", New String() {"claimlnmaster_id", "claimlnimage_num", "nameaddresssource_id", "address_id"})>
Public Class WitnessImageAddressLink
    Inherits Common.Objects.InsObject

	#Region "Attributes"
	
	''' <summary>
	''' As in the name link, the witness number and the claim control id are data fields outside the
	''' DataTable column list.
	''' </summary>
	<DataField("claimwitness_num")>
    <Runtime.Serialization.DataMember(Name:="ClaimWitnessNum", EmitDefaultValue:=false)>
    Protected m_ClaimWitnessNum As Integer
	
	<DataField("claimcontrol_id")>
    <Runtime.Serialization.DataMember(Name:="ClaimControlId", EmitDefaultValue:=false)>
    Protected m_ClaimControlId As IdValue
	
	<DataField("claimlnmaster_id")>
    <Runtime.Serialization.DataMember(Name:="ClaimLnMasterId", EmitDefaultValue:=false)>
    Protected m_ClaimLnMasterId As IdValue
	
	<DataField("claimlnimage_num")>
    <Runtime.Serialization.DataMember(Name:="ClaimLnImageNum", EmitDefaultValue:=false)>
    Protected m_ClaimLnImageNum As Integer
	
	<DataField("nameaddresssource_id")>
    <Runtime.Serialization.DataMember(Name:="NameAddressSourceId", EmitDefaultValue:=false)>
    Protected m_NameAddressSourceId As Integer
	
	<DataField("address_id")>
    <Runtime.Serialization.DataMember(Name:="AddressId", EmitDefaultValue:=false)>
    Protected m_AddressId As Integer
	#End Region

    Public Property ClaimWitnessNum As Integer
        Get
            Return m_ClaimWitnessNum
        End Get
        Set
            SetFieldValue(m_ClaimWitnessNum, value, "ClaimWitnessNum", True)
        End Set
    End Property

    Public Property ClaimControlId As IdValue
        Get
            ' Same lazy creation as the name link: after one read of ClaimControlId, the field
            ' holds a non-Nothing IdValue that will be serialized.
            If m_ClaimControlId Is Nothing Then m_ClaimControlId = New IdValue()
            Return m_ClaimControlId
        End Get
        Set
            SetFieldValue(m_ClaimControlId, value, "ClaimControlId", True)
        End Set
    End Property

    Public Property ClaimLnMasterId As IdValue
        Get
            ' Returns Nothing until assigned or deserialized, because no IdValue is created on
            ' this path.
            Return m_ClaimLnMasterId
        End Get
        Set
            SetFieldValue(m_ClaimLnMasterId, value, "ClaimLnMasterId", True)
        End Set
    End Property

    Public Property ClaimLnImageNum As Integer
        Get
            Return m_ClaimLnImageNum
        End Get
        Set
            SetFieldValue(m_ClaimLnImageNum, value, "ClaimLnImageNum", True)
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

    ''' <summary>
    ''' AddressId is serialized under that name and mapped to address_id; a 0 is omitted when
    ''' serialized.
    ''' </summary>
    Public Property AddressId As Integer
        Get
            Return m_AddressId
        End Get
        Set
            SetFieldValue(m_AddressId, value, "AddressId", True)
        End Set
    End Property
End Class

''' <summary>
''' Phone variant, in which phone_id takes the sixth slot and is the last entry of the DataTable
''' column list.
''' </summary>
<Serializable>
<Runtime.Serialization.DataContract(Name:="ClaimWitnessImagePhoneLink", Namespace:="http://www.ralrolor.com/common/objects/1.0")>
<DataTable("connection_company", "ClaimLnImagePhoneLink", "", New String() {"claimlnmaster_id", "claimlnimage_num", "nameaddresssource_id", "phone_id"})>
Public Class WitnessImagePhoneLink
    Inherits Common.Objects.InsObject

	#Region "Attributes"
	
	<DataField("claimwitness_num")>
    <Runtime.Serialization.DataMember(Name:="ClaimWitnessNum", EmitDefaultValue:=false)>
    Protected m_ClaimWitnessNum As Integer
	
	<DataField("claimcontrol_id")>
    <Runtime.Serialization.DataMember(Name:="ClaimControlId", EmitDefaultValue:=false)>
    Protected m_ClaimControlId As IdValue
	
	<DataField("claimlnmaster_id")>
    <Runtime.Serialization.DataMember(Name:="ClaimLnMasterId", EmitDefaultValue:=false)>
    Protected m_ClaimLnMasterId As IdValue
	
	<DataField("claimlnimage_num")>
    <Runtime.Serialization.DataMember(Name:="ClaimLnImageNum", EmitDefaultValue:=false)>
    Protected m_ClaimLnImageNum As Integer
	
	<DataField("nameaddresssource_id")>
    <Runtime.Serialization.DataMember(Name:="NameAddressSourceId", EmitDefaultValue:=false)>
    Protected m_NameAddressSourceId As Integer
	
	<DataField("phone_id")>
    <Runtime.Serialization.DataMember(Name:="PhoneId", EmitDefaultValue:=false)>
    Protected m_PhoneId As Integer
	#End Region

    Public Property ClaimWitnessNum As Integer
        Get
            Return m_ClaimWitnessNum
        End Get
        Set
            SetFieldValue(m_ClaimWitnessNum, value, "ClaimWitnessNum", True)
        End Set
    End Property

    Public Property ClaimControlId As IdValue
        Get
            ' Reading builds an empty IdValue when the field is Nothing, so the getter's result
            ' can always be dereferenced.
            If m_ClaimControlId Is Nothing Then m_ClaimControlId = New IdValue()
            Return m_ClaimControlId
        End Get
        Set
            SetFieldValue(m_ClaimControlId, value, "ClaimControlId", True)
        End Set
    End Property

    Public Property ClaimLnMasterId As IdValue
        Get
            ' No guard here, so this may return Nothing.
            Return m_ClaimLnMasterId
        End Get
        Set
            SetFieldValue(m_ClaimLnMasterId, value, "ClaimLnMasterId", True)
        End Set
    End Property

    Public Property ClaimLnImageNum As Integer
        Get
            Return m_ClaimLnImageNum
        End Get
        Set
            SetFieldValue(m_ClaimLnImageNum, value, "ClaimLnImageNum", True)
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

    ''' <summary>
    ''' PhoneId maps to phone_id and, like the other integers, is dropped from the serialized form
    ''' when 0.
    ''' </summary>
    Public Property PhoneId As Integer
        Get
            Return m_PhoneId
        End Get
        Set
            SetFieldValue(m_PhoneId, value, "PhoneId", True)
        End Set
    End Property
End Class

''' <summary>
''' Email variant, in which email_id takes the sixth slot and ends the DataTable column list.
''' </summary>
<Serializable>
<Runtime.Serialization.DataContract(Name:="ClaimWitnessImageEmailLink", Namespace:="http://www.ralrolor.com/common/objects/1.0")>
<DataTable("connection_company", "ClaimLnImageEmailLink", "", New String() {"claimlnmaster_id", "claimlnimage_num", "nameaddresssource_id", "email_id"})>
Public Class WitnessImageEmailLink
    Inherits Common.Objects.InsObject

	#Region "Attributes"
	
	<DataField("claimwitness_num")>
    <Runtime.Serialization.DataMember(Name:="ClaimWitnessNum", EmitDefaultValue:=false)>
    Protected m_ClaimWitnessNum As Integer
	
	<DataField("claimcontrol_id")>
    <Runtime.Serialization.DataMember(Name:="ClaimControlId", EmitDefaultValue:=false)>
    Protected m_ClaimControlId As IdValue
	
	<DataField("claimlnmaster_id")>
    <Runtime.Serialization.DataMember(Name:="ClaimLnMasterId", EmitDefaultValue:=false)>
    Protected m_ClaimLnMasterId As IdValue
	
	<DataField("claimlnimage_num")>
    <Runtime.Serialization.DataMember(Name:="ClaimLnImageNum", EmitDefaultValue:=false)>
    Protected m_ClaimLnImageNum As Integer
	
	<DataField("nameaddresssource_id")>
    <Runtime.Serialization.DataMember(Name:="NameAddressSourceId", EmitDefaultValue:=false)>
    Protected m_NameAddressSourceId As Integer
	
	<DataField("email_id")>
    <Runtime.Serialization.DataMember(Name:="EmailId", EmitDefaultValue:=false)>
    Protected m_EmailId As Integer
	#End Region

    Public Property ClaimWitnessNum As Integer
        Get
            Return m_ClaimWitnessNum
        End Get
        Set
            SetFieldValue(m_ClaimWitnessNum, value, "ClaimWitnessNum", True)
        End Set
    End Property

    Public Property ClaimControlId As IdValue
        Get
            ' Same lazy creation, so ClaimControlId on this class is never Nothing when read.
            If m_ClaimControlId Is Nothing Then m_ClaimControlId = New IdValue()
            Return m_ClaimControlId
        End Get
        Set
            SetFieldValue(m_ClaimControlId, value, "ClaimControlId", True)
        End Set
    End Property

    Public Property ClaimLnMasterId As IdValue
        Get
            ' May return Nothing until set or deserialized.
            Return m_ClaimLnMasterId
        End Get
        Set
            SetFieldValue(m_ClaimLnMasterId, value, "ClaimLnMasterId", True)
        End Set
    End Property

    Public Property ClaimLnImageNum As Integer
        Get
            Return m_ClaimLnImageNum
        End Get
        Set
            SetFieldValue(m_ClaimLnImageNum, value, "ClaimLnImageNum", True)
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

    ''' <summary>
    ''' EmailId maps to email_id and is omitted from serialization when 0.
    ''' </summary>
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
