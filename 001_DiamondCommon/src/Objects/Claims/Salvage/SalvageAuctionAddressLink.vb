' Holds the five column values of one SalvageAuctionAddressLink record: claim control id, vehicle
' number, auction number, address id and name-address source id. Each protected field is mapped to
' a column by DataField and exposed to WCF by DataMember. The properties are plain get/set pairs
' over those fields with no checks. The three serialization callbacks leave every field untouched,
' so what a caller sets is exactly what the serializer writes.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Attributes

Namespace Objects.Claims.Salvage
    <Serializable()> _
    <DataContract(Name:="SalvageAuctionAddressLink", Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    <DataTable("Connection_Company", "SalvageAuctionAddressLink", "", _
        New String() {"claimcontrol_id", "claimcontrolvehicle_num", "salvageauction_num", "address_id"})> _
    Public Class SalvageAuctionAddressLink
        Inherits InsObject

#Region " Data Members "
        ''' <summary>
        ''' EmitDefaultValue:=False on each member means a field still at 0 is left out of the WCF
        ''' message, and the reader then sees 0 again because that is the field's own default.
        ''' </summary>
        <DataField("claimcontrol_id")> <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> Protected m_ClaimControlId As Integer
        <DataField("claimcontrolvehicle_num")> <DataMember(Name:="ClaimControlVehicleNum", EmitDefaultValue:=False)> Protected m_ClaimControlVehicleNum As Integer
        ''' <summary>
        ''' Byte, not Integer like its siblings, so the auction number is limited to 0 through 255;
        ''' a wider value has to be converted by the caller before it can be assigned.
        ''' </summary>
        <DataField("salvageauction_num")> <DataMember(Name:="SalvageAuctionNum", EmitDefaultValue:=False)> Protected m_SalvageAuctionNum As Byte
        <DataField("address_id")> <DataMember(Name:="AddressId", EmitDefaultValue:=False)> Protected m_AddressId As Integer
        <DataField("nameaddresssource_id")> <DataMember(Name:="NameAddressSourceId", EmitDefaultValue:=False)> Protected m_NameAddressSourceId As Integer

#End Region
#Region " Public Properties "
        ''' ClaimControlId
        Public Property ClaimControlId() As Integer
            Get
                Return m_ClaimControlId
            End Get
            Set
                ' These setters assign the field directly rather than going through the inherited
                ' SetFieldValue used by the other claim classes, so a change does nothing beyond
                ' the assignment.
                m_ClaimControlId = Value
            End Set
        End Property

        ''' ClaimControlVehicleNum
        Public Property ClaimControlVehicleNum() As Integer
            Get
                Return m_ClaimControlVehicleNum
            End Get
            Set
                m_ClaimControlVehicleNum = Value
            End Set
        End Property

        ''' SalvageAuctionNum
        Public Property SalvageAuctionNum() As Byte
            Get
                Return m_SalvageAuctionNum
            End Get
            Set
                m_SalvageAuctionNum = Value
            End Set
        End Property

        ''' AddressId
        Public Property AddressId() As Integer
            Get
                Return m_AddressId
            End Get
            Set
                m_AddressId = Value
            End Set
        End Property

        ''' NameAddressSourceId
        Public Property NameAddressSourceId() As Integer
            Get
                Return m_NameAddressSourceId
            End Get
            Set
                m_NameAddressSourceId = Value
            End Set
        End Property

#End Region
#Region " Custom Serialization "
        ''' <summary>
        ''' The serializer calls this just before writing; the body is empty, so fields go out as
        ''' they are.
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            'Do custom conversions prior to WCF Serialization
        End Sub

        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            'Do custom conversions after WCF serialization
        End Sub

        ''' <summary>
        ''' Nothing needs normalizing after reading, because every field is a value type whose
        ''' default of 0 is what an omitted member leaves behind.
        ''' </summary>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            'Do custom conversions after WCF deserialization
        End Sub
#End Region

    End Class
End Namespace
