' Records one link between a claim repair shop and a phone record, with its name/address source,
' stored in the ClaimRepairShopPhoneLink table. Serialization and table mapping both come from
' attributes on the protected fields. The three properties add no validation; each setter defers
' to SetFieldValue with the field and the property's public name.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Administration
    ''' <summary>
    ''' Administration.ClaimRepairShopPhoneLink
    ''' </summary>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), Serializable()> _
    <DataTable("Connection_Company", "ClaimRepairShopPhoneLink", "", "claimrepairshop_id,phone_id,,nameaddresssource_id")> _
    Public Class ClaimRepairShopPhoneLink
        Inherits InsObject

#Region " Private Variables "
        <DataField("claimrepairshop_id")> _
         <DataMember(Name:="ClaimRepairShopId", EmitDefaultValue:=False)> _
         Protected m_ClaimRepairShopId As Integer

        ''' <summary>
        ''' A PhoneId of 0 is skipped in the serialized output because EmitDefaultValue is False,
        ''' and a missing value deserializes as 0.
        ''' </summary>
        <DataField("phone_id")> _
         <DataMember(Name:="PhoneId", EmitDefaultValue:=False)> _
         Protected m_PhoneId As Integer

        ''' <summary>
        ''' The source column name is shared with every other link class here, and each maps it to
        ''' NameAddressSourceId.
        ''' </summary>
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
        Public Property PhoneId As Integer
            Get
                Return m_PhoneId
            End Get
            Set(value As Integer)
                ' The write goes through SetFieldValue, so code that assigns the protected field
                ' directly bypasses that call.
                SetFieldValue(m_PhoneId, value, "PhoneId", True)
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
