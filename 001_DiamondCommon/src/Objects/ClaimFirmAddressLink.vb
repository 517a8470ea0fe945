' Holds a serializable link between a claim firm, an address and a name-address source, each an
' Int32 id, and maps it through attributes to the ClaimFirmAddressLink table under
' Connection_Company, with all three columns as its key. Each property reads its protected field
' directly and passes writes to the inherited SetFieldValue along with the property's name.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects

    ''' <summary>
    ''' The key columns are one comma-joined string inside the array, not three separate elements.
    ''' </summary>
    <Serializable(), _
     DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0"), _
     DataTable("Connection_Company", "ClaimFirmAddressLink", "", New String() {"claimfirm_id,address_id,nameaddresssource_id"})> _
    Public Class ClaimFirmAddressLink
        Inherits InsObject

#Region "Object Properties"

        ' ClaimFirmId
        <DataField("claimfirm_id"), _
        DataMember(Name:="ClaimFirmId", EmitDefaultValue:=False)> _
         Protected m_ClaimFirmId As Int32
        ''' <summary>
        ''' With EmitDefaultValue False, an id of 0 is left out of the data contract output, and a
        ''' reader that finds it missing keeps the Int32 default of 0.
        ''' </summary>
        Public Property ClaimFirmId() As Int32
            Get
                Return Me.m_ClaimFirmId
            End Get
            Set(ByVal Value As Int32)
                ' The setter never assigns the field itself; storing the value is left to
                ' SetFieldValue.
                Me.SetFieldValue(Of Int32)(Me.m_ClaimFirmId, Value, "ClaimFirmId", True)
            End Set
        End Property
        ' AddressId
        <DataField("address_id"), _
        DataMember(Name:="AddressId", EmitDefaultValue:=False)> _
         Protected m_AddressId As Int32
        Public Property AddressId() As Int32
            Get
                Return Me.m_AddressId
            End Get
            Set(ByVal Value As Int32)
                Me.SetFieldValue(Of Int32)(Me.m_AddressId, Value, "AddressId", True)
            End Set
        End Property
        ' NameAddressSourceId
        <DataField("nameaddresssource_id"), _
        DataMember(Name:="NameAddressSourceId", EmitDefaultValue:=False)> _
         Protected m_NameAddressSourceId As Int32
        Public Property NameAddressSourceId() As Int32
            Get
                Return Me.m_NameAddressSourceId
            End Get
            Set(ByVal Value As Int32)
                Me.SetFieldValue(Of Int32)(Me.m_NameAddressSourceId, Value, "NameAddressSourceId", True)
            End Set
        End Property
#End Region

    End Class
End Namespace
