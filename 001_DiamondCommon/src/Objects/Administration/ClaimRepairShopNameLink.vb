' Holds a single link from a claim repair shop to a name record plus the name/address source,
' backed by the ClaimRepairShopNameLink table. Three integer fields carry both a column mapping
' and a data contract member name. The matching properties return the field and send changes
' through SetFieldValue inherited from InsObject.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Administration
    ''' <summary>
    ''' Administration.ClaimRepairShopNameLink
    ''' </summary>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), Serializable()> _
    <DataTable("Connection_Company", "ClaimRepairShopNameLink", "", "claimrepairshop_id,name_id,,nameaddresssource_id")> _
    Public Class ClaimRepairShopNameLink
        Inherits InsObject

#Region " Private Variables "
        <DataField("claimrepairshop_id")> _
         <DataMember(Name:="ClaimRepairShopId", EmitDefaultValue:=False)> _
         Protected m_ClaimRepairShopId As Integer

        ''' <summary>
        ''' The field is spelled m_Nameid while the property and the DataMember use NameId. The
        ''' getter and setter below both refer to m_Nameid.
        ''' </summary>
        <DataField("name_id")> _
         <DataMember(Name:="NameId", EmitDefaultValue:=False)> _
         Protected m_Nameid As Integer

        ''' <summary>
        ''' With EmitDefaultValue False, a zero source id does not appear in the serialized form and
        ''' reads back as 0.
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
        Public Property NameId As Integer
            Get
                Return m_Nameid
            End Get
            Set(value As Integer)
                ' The name "NameId" passed to SetFieldValue is the property name, not the name_id
                ' column.
                SetFieldValue(m_Nameid, value, "NameId", True)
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
