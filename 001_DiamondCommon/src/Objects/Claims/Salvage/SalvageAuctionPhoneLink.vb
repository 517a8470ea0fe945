Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Policy
Imports Newtonsoft.Json

Namespace Objects.Claims.Salvage
''' <summary>
''' A link object to determine the phone address association with claim vehicle auction data.
''' </summary>
<DataTable("Connection_Company", "SalvageAuctionPhoneLink", "", "claimcontrol_id", "claimcontrolvehicle_num", "salvageauction_num", "phone_id")>
<Serializable()>
<DataContract(Name:="SalvageAuctionPhoneLink", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
Public Class SalvageAuctionPhoneLink
    Inherits InsObject
    ''' <summary>
    ''' Maps to claimcontrol_id, the first column listed in the DataTable attribute. With
    ''' EmitDefaultValue False, a 0 here is omitted from data-contract output and comes back as 0.
    ''' </summary>
    <DataField("claimcontrol_id")>
    <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
    Protected m_ClaimControlId As Int32
    <DataField("claimcontrolvehicle_num")>
    <DataMember(Name:="ClaimControlVehicleNum", EmitDefaultValue:=False)>
    Protected m_ClaimControlVehicleNum As Int32
    ''' <summary>
    ''' The Byte type limits this value to 0 through 255. A wider integer converted for the setter
    ''' throws OverflowException when it falls outside that range under checked conversion.
    ''' </summary>
    <DataField("salvageauction_num")>
    <DataMember(Name:="SalvageAuctionNum", EmitDefaultValue:=False)>
    Protected m_SalvageAuctionNum As Byte
    ''' <summary>
    ''' phone_id takes the place that name_id holds in the name link, as the last column in the
    ''' DataTable attribute list.
    ''' </summary>
    <DataField("phone_id")>
    <DataMember(Name:="PhoneId", EmitDefaultValue:=False)>
    Protected m_PhoneId As Int32
    ''' <summary>
    ''' Not part of the DataTable attribute's column list, though it is still mapped through
    ''' DataField.
    ''' </summary>
    <DataField("nameaddresssource_id")>
    <DataMember(Name:="NameAddressSourceId", EmitDefaultValue:=False)>
    Protected m_NameAddressSourceId As Int32

    ''' <summary>
    ''' Getters and setters pass values straight through, so negative or zero identifiers are stored
    ''' as given. Subclasses can bypass them through the Protected fields.
    ''' </summary>
    Public Property ClaimControlId() As Int32
        Get
            Return m_ClaimControlId
        End Get
        Set(ByVal value As Int32)
            m_ClaimControlId = value
        End Set
    End Property

    Public Property ClaimControlVehicleNum() As Int32
        Get
            Return m_ClaimControlVehicleNum
        End Get
        Set(ByVal value As Int32)
            m_ClaimControlVehicleNum = value
        End Set
    End Property

    Public Property SalvageAuctionNum() As Byte
        Get
            Return m_SalvageAuctionNum
        End Get
        Set(ByVal value As Byte)
            m_SalvageAuctionNum = value
        End Set
    End Property

    Public Property PhoneId() As Int32
        Get
            Return m_PhoneId
        End Get
        Set(ByVal value As Int32)
            m_PhoneId = value
        End Set
    End Property

    Public Property NameAddressSourceId() As Int32
        Get
            Return m_NameAddressSourceId
        End Get
        Set(ByVal value As Int32)
            m_NameAddressSourceId = value
        End Set
    End Property


    ' Serialization Hooks

#Region "Serialization Hooks"
#Region "Legacy"
    ''' <summary>
    ''' Invoked before serialization despite Friend access. Its empty body keeps the output
    ''' identical to the current field values.
    ''' </summary>
    <OnSerializing()>
    Friend Sub OnSerializingMethod(context As StreamingContext)
    End Sub
#End Region

    <OnSerialized()>
    Friend Sub OnSerializedMethod(context As StreamingContext)
    End Sub

    ''' <summary>
    ''' Called once deserialization finishes. Nothing here restores members skipped as 0, so they
    ''' remain 0.
    ''' </summary>
    <OnDeserialized()>
    Friend Sub OnDeserializedMethod(context As StreamingContext)
    End Sub
#End Region


End Class
End Namespace
