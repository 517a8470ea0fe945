' Stores one association between a claim repair shop and an address record, tagged with the
' name/address source, in the ClaimRepairShopAddressLink table. It is also a data contract, so the
' same fields serve both the table mapping and the wire format. Properties expose the three
' integers, with every write passed to SetFieldValue under the property's public name.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Administration
    ''' <summary>
    '''Administration.ClaimRepairShopAddressLink
    ''' </summary>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), Serializable()> _
    <DataTable("Connection_Company", "ClaimRepairShopAddressLink", "", "claimrepairshop_id,address_id,,nameaddresssource_id")> _
    Public Class ClaimRepairShopAddressLink
        Inherits InsObject

#Region " Private Variables "
        ''' <summary>
        ''' The DataField names the table column, while the DataMember gives the serialized name
        ''' ClaimRepairShopId. Both are needed because the class is used for the table and for the
        ''' data contract.
        ''' </summary>
        <DataField("claimrepairshop_id")> _
         <DataMember(Name:="ClaimRepairShopId", EmitDefaultValue:=False)> _
         Protected m_ClaimRepairShopId As Integer

        ''' <summary>
        ''' An AddressId of 0 is the Integer default and is omitted from serialized output, since
        ''' EmitDefaultValue is False.
        ''' </summary>
        <DataField("address_id")> _
         <DataMember(Name:="AddressId", EmitDefaultValue:=False)> _
         Protected m_AddressId As Integer

        <DataField("nameaddresssource_id")> _
         <DataMember(Name:="NameAddressSourceId", EmitDefaultValue:=False)> _
         Protected m_NameAddressSourceId As Integer
#End Region
#Region " Public Properties "
        Public Property ClaimRepairShopId As Integer
            Get
                Return m_ClaimRepairShopId
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimRepairShopId, value, "ClaimRepairShopId", True)
            End Set
        End Property
        Public Property AddressId As Integer
            Get
                Return m_AddressId
            End Get
            Set(value As Integer)
                ' SetFieldValue receives the field by reference plus "AddressId". Changes should
                ' keep that name aligned with the property.
                SetFieldValue(m_AddressId, value, "AddressId", True)
            End Set
        End Property
        Public Property NameAddressSourceId As Integer
            Get
                Return m_NameAddressSourceId
            End Get
            Set(value As Integer)
                SetFieldValue(m_NameAddressSourceId, value, "NameAddressSourceId", True)
            End Set
        End Property
#End Region
    End Class
End Namespace
