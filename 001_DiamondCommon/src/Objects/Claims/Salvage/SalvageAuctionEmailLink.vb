' Holds one row of the SalvageAuctionEmailLink table, which ties an email id to a claim control
' id, a vehicle number and an auction number, with a name-address source id alongside. Every
' setter assigns its field directly, and all three serialization callbacks are empty.
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Policy
Imports Newtonsoft.Json

Namespace Objects.Claims.Salvage
''' <summary>
''' A link object to determine the email address association with claim vehicle auction data.
''' </summary>
<DataTable("Connection_Company", "SalvageAuctionEmailLink", "", "claimcontrol_id", "claimcontrolvehicle_num", "salvageauction_num", "email_id")>
<Serializable()>
<DataContract(Name:="SalvageAuctionEmailLink", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
Public Class SalvageAuctionEmailLink
    Inherits InsObject
    ''' <summary>
    ''' This field and the next three are the four columns listed in the DataTable attribute, and
    ''' NameAddressSourceId is the only field outside that list. Because EmitDefaultValue is False,
    ''' any field left at 0 is omitted when serialized and reads back as 0.
    ''' </summary>
    <DataField("claimcontrol_id")>
    <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
    Protected m_ClaimControlId As Int32
    <DataField("claimcontrolvehicle_num")>
    <DataMember(Name:="ClaimControlVehicleNum", EmitDefaultValue:=False)>
    Protected m_ClaimControlVehicleNum As Int32
    ''' <summary>
    ''' Byte holds auction numbers from 0 through 255 only, the same range the other salvage auction
    ''' classes use.
    ''' </summary>
    <DataField("salvageauction_num")>
    <DataMember(Name:="SalvageAuctionNum", EmitDefaultValue:=False)>
    Protected m_SalvageAuctionNum As Byte
    <DataField("email_id")>
    <DataMember(Name:="EmailId", EmitDefaultValue:=False)>
    Protected m_EmailId As Int32
    <DataField("nameaddresssource_id")>
    <DataMember(Name:="NameAddressSourceId", EmitDefaultValue:=False)>
    Protected m_NameAddressSourceId As Int32

    Public Property ClaimControlId() As Int32
        Get
            Return m_ClaimControlId
        End Get
        Set(ByVal value As Int32)
            ' Plain assignment. None of this class's setters call SetFieldValue2, and the class
            ' inherits InsObject rather than InsTableObject.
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

    Public Property EmailId() As Int32
        Get
            Return m_EmailId
        End Get
        Set(ByVal value As Int32)
            m_EmailId = value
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
    ''' Left empty because the class has no string or InsDateTime fields. There is nothing to turn
    ''' into Nothing before writing or back into a default afterward, as the other salvage auction
    ''' classes do.
    ''' </summary>
    <OnSerializing()>
    Friend Sub OnSerializingMethod(context As StreamingContext)
    End Sub
#End Region

    <OnSerialized()>
    Friend Sub OnSerializedMethod(context As StreamingContext)
    End Sub

    <OnDeserialized()>
    Friend Sub OnDeserializedMethod(context As StreamingContext)
    End Sub
#End Region


End Class
End Namespace
