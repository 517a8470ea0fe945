' Defines the claim repair shop record. The inherited ClaimEntity attribute machinery maps it to
' the ClaimRepairShop table keyed by claimrepairshop_id, and data-contract serialization sends it
' under the name ClaimRepairShop. Each property reads its protected backing field and writes
' through the inherited SetFieldValue with its own property name and True.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Claims.Appraisal
    <Serializable()> _
    <DataContract(Name:="ClaimRepairShop", Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    <DataTable("connection_company", "ClaimRepairShop", "claimrepairshop_id", "claimrepairshop_id")> _
    <Entity("ClaimRepairShopNameLink", "ClaimRepairShopAddressLink", "ClaimRepairShopPhoneLink", "ClaimRepairShopEmailLink", True, False, False, False, False)> _
    Public Class RepairShop
        Inherits ClaimEntity

        ''' <summary>
        ''' With EmitDefaultValue False, a RepairShopId of 0, an inactive shop or a Nothing string
        ''' is left out of serialized output. This class has no serialization callbacks, so an
        ''' omitted string arrives as Nothing rather than String.Empty as in Appraiser.
        ''' </summary>
        <DataField("claimrepairshop_id"), DataMember(Name:="RepairShopId", EmitDefaultValue:=False)> _
        Protected m_RepairShopId As Integer

        <DataField("preferred_shop"), DataMember(Name:="PreferredShop", EmitDefaultValue:=False)> _
        Protected m_PreferredShop As Boolean

        <DataField("claimpayee_id"), DataMember(Name:="ClaimPayeeId", EmitDefaultValue:=False)> _
        Protected m_ClaimPayeeId As Integer

        <DataField("active"), DataMember(Name:="Active", EmitDefaultValue:=False)> _
        Protected m_Active As Boolean

        <DataField("claimrepairshopratingtype_id"), DataMember(Name:="ClaimRepairShopRatingTypeId", EmitDefaultValue:=False)> _
        Protected m_ClaimRepairShopRatingTypeId As Integer

        ''' <summary>
        ''' display_name_for_list is the only DataField in this class given True as a second
        ''' argument.
        ''' </summary>
        <DataField("display_name_for_list", True), DataMember(Name:="DisplayNameForList", EmitDefaultValue:=False)> _
        Protected m_DisplayNameForList As String

        ''' <summary>
        ''' The DMV facility number is an Integer while the sales tax number is a String. Leading
        ''' zeros or letters in a facility number therefore cannot be kept in this field.
        ''' </summary>
        <DataField("state_dmv_facility_number"), DataMember(Name:="StateDMVFacilityNumber", EmitDefaultValue:=False)> _
        Protected m_StateDMVFacilityNumber As Integer

        <DataField("state_sales_tax_number"), DataMember(Name:="StateSalesTaxNumber", EmitDefaultValue:=False)> _
        Protected m_StateSalesTaxNumber As String

        Public Property RepairShopId() As Integer
            Get
                Return m_RepairShopId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_RepairShopId, Value, "RepairShopId", True)
            End Set
        End Property

        Public Property PreferredShop() As Boolean
            Get
                Return m_PreferredShop
            End Get
            Set(ByVal Value As Boolean)
                SetFieldValue(m_PreferredShop, Value, "PreferredShop", True)
            End Set
        End Property

        Public Property ClaimPayeeId() As Integer
            Get
                Return m_ClaimPayeeId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_ClaimPayeeId, Value, "ClaimPayeeId", True)
            End Set
        End Property

        Public Property Active() As Boolean
            Get
                Return m_Active
            End Get
            Set(ByVal Value As Boolean)
                SetFieldValue(m_Active, Value, "Active", True)
            End Set
        End Property

        Public Property ClaimRepairShopRatingTypeId() As Integer
            Get
                Return m_ClaimRepairShopRatingTypeId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_ClaimRepairShopRatingTypeId, Value, "ClaimRepairShopRatingTypeId", True)
            End Set
        End Property

        Public Property DisplayNameForList() As String
            Get
                Return m_DisplayNameForList
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_DisplayNameForList, Value, "DisplayNameForList", True)
            End Set
        End Property

        Public Property StateDMVFacilityNumber() As Integer
            Get
                Return m_StateDMVFacilityNumber
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_StateDMVFacilityNumber, Value, "StateDMVFacilityNumber", True)
            End Set
        End Property

        Public Property StateSalesTaxNumber() As String
            Get
                Return m_StateSalesTaxNumber
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_StateSalesTaxNumber, Value, "StateSalesTaxNumber", True)
            End Set
        End Property
    End Class
End Namespace
