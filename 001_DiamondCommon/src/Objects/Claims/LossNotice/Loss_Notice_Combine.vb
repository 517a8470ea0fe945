' Defines the serializable data objects for a claim loss notice: a feature record with its initial
' reserve and recovery amounts, four link records tying that feature to name, address, phone and
' email rows, a vehicle salvage entity, an additional-interest record and the shared entity base
' they build on. Each class pairs protected fields, which carry DataField column names and
' DataMember contract names, with public properties over them. Most setters hand the new value and
' the property name to the inherited SetFieldValue rather than assigning the field. Several
' getters create a blank child object or IdValue on first read, so callers never receive Nothing
' from them. LnFeature and the four link classes repeat the claimlnmaster_id, claimlnimage_num,
' claimln3rdparty_num and claimlnfeature_num columns in their DataTable lists.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Services.Messages.ClaimService
Imports Diamond.Common.Objects.Claims.Feature

Namespace Objects.Claims.LossNotice

    ''' <summary>
    ''' Loss-notice feature record. It extends FeatureBase with the four claim identifiers,
    ''' reported-by, personnel and financial child objects, and fourteen initial amounts: seven
    ''' reserve and anticipated-recovery values and a suit variant of each. The DataTable attribute
    ''' names the table, an empty string and the same four identifier columns that the first four
    ''' fields map.
    ''' </summary>
    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0", Name:="ClaimLossNoticeFeature")>
    <DataTable("connection_company", "ClaimLnFeature", "", "claimlnmaster_id", "claimlnimage_num", "claimln3rdparty_num", "claimlnfeature_num")>
    Public Class LnFeature
        Inherits FeatureBase
        Implements Interfaces.IPDetObjWithUnitNum

#Region "Member Variables"
        ''' <summary>
        ''' EmitDefaultValue False makes the data contract serializer skip a member holding its type
        ''' default. An unset Integer of 0 here is therefore left out of the message entirely rather
        ''' than sent as 0.
        ''' </summary>
        <DataField("claimlnmaster_id"), DataMember(Name:="ClaimLnMasterId", EmitDefaultValue:=False)> Protected m_ClaimLnMasterId As Integer
        <DataField("claimlnimage_num"), DataMember(Name:="ClaimLnImageNum", EmitDefaultValue:=False)> Protected m_ClaimLnImageNum As Integer
        <DataField("claimln3rdparty_num"), DataMember(Name:="ClaimLn3rdPartyNum", EmitDefaultValue:=False)> Protected m_ClaimLn3rdPartyNum As Integer
        ''' <summary>
        ''' Held as IdValue rather than Integer and exposed only through UnitNum, not through a
        ''' property of its own name. The DataField still maps it to the feature number column of
        ''' the record.
        ''' </summary>
        <DataField("claimlnFeature_num"), DataMember(Name:="ClaimLnFeatureNum", EmitDefaultValue:=False)> Protected m_ClaimLnFeatureNum As IdValue

        ''' <summary>
        ''' The three child objects below carry only DataMember and no DataField, so they travel in
        ''' the contract but are not mapped to a column of this record.
        ''' </summary>
        <DataMember(Name:="Financials", EmitDefaultValue:=False)> Protected m_Financials As Financials
        <DataMember(Name:="ReportedBy", EmitDefaultValue:=False)> Protected m_ReportedBy As ReportedBy
        <DataMember(Name:="Personnel", EmitDefaultValue:=False)> Protected m_Personnel As PersonnelData
        ''' <summary>
        ''' Initial amounts default to a Decimal 0, which EmitDefaultValue False omits. A receiver
        ''' of the message therefore cannot tell an explicit zero from an amount that was never set.
        ''' </summary>
        <DataField("initial_indemnity_reserve"), DataMember(Name:="InitialIndemnityReserve", EmitDefaultValue:=False)> Protected m_InitialIndemnityReserve As Decimal
        <DataField("initial_alae_reserve"), DataMember(Name:="InitialALAEReserve", EmitDefaultValue:=False)> Protected m_InitialALAEReserve As Decimal
        <DataField("initial_expense_reserve"), DataMember(Name:="InitialExpenseReserve", EmitDefaultValue:=False)> Protected m_InitialExpenseReserve As Decimal
        <DataField("initial_anticipated_expense_recovery"), DataMember(Name:="InitialAnticipatedExpenseRecovery", EmitDefaultValue:=False)> Protected m_InitialAnticipatedExpenseRecovery As Decimal
        <DataField("initial_anticipated_salvage"), DataMember(Name:="InitialAnticipatedSalvage", EmitDefaultValue:=False)> Protected m_InitialAnticipatedSalvage As Decimal
        <DataField("initial_anticipated_subro"), DataMember(Name:="InitialAnticipatedSubro", EmitDefaultValue:=False)> Protected m_InitialAnticipatedSubro As Decimal
        <DataField("initial_anticipated_other_recovery"), DataMember(Name:="InitialAnticipatedOtherRecovery", EmitDefaultValue:=False)> Protected m_InitialAnticipatedOtherRecovery As Decimal
        ''' <summary>
        ''' The suit amounts mirror the seven non-suit amounts above one for one, each mapped to its
        ''' own column ending in _suit.
        ''' </summary>
        <DataField("initial_expense_reserve_suit"), DataMember(Name:="InitialExpenseReserveSuit", EmitDefaultValue:=False)> Protected m_InitialExpenseReserveSuit As Decimal
        <DataField("initial_indemnity_reserve_suit"), DataMember(Name:="InitialIndemnityReserveSuit", EmitDefaultValue:=False)> Protected m_InitialIndemnityReserveSuit As Decimal
        <DataField("initial_alae_reserve_suit"), DataMember(Name:="InitialALAEReserveSuit", EmitDefaultValue:=False)> Protected m_InitialALAEReserveSuit As Decimal
        <DataField("initial_anticipated_salvage_suit"), DataMember(Name:="InitialAnticipatedSalvageSuit", EmitDefaultValue:=False)> Protected m_InitialAnticipatedSalvageSuit As Decimal
        <DataField("initial_anticipated_subro_suit"), DataMember(Name:="InitialAnticipatedSubroSuit", EmitDefaultValue:=False)> Protected m_InitialAnticipatedSubroSuit As Decimal
        <DataField("initial_anticipated_expense_recovery_suit"), DataMember(Name:="InitialAnticipatedExpenseRecoverySuit", EmitDefaultValue:=False)> Protected m_InitialAnticipatedExpenseRecoverySuit As Decimal
        <DataField("initial_anticipated_other_recovery_suit"), DataMember(Name:="InitialAnticipatedOtherRecoverySuit", EmitDefaultValue:=False)> Protected m_InitialAnticipatedOtherRecoverySuit As Decimal
#End Region

#Region "Properties"

        ''' <summary>
        ''' Setters pass the field, the new value, the property name and a flag to the inherited
        ''' SetFieldValue. The scalar identifiers and amounts pass True, while the collection and
        ''' child-object properties further down pass False.
        ''' </summary>
        Public Property ClaimLnMasterId() As Integer
            Get
                Return m_ClaimLnMasterId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_ClaimLnMasterId, Value, "ClaimLnMasterId", True)
            End Set
        End Property

        Public Property ClaimLnImageNum() As Integer
            Get
                Return m_ClaimLnImageNum
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_ClaimLnImageNum, Value, "ClaimLnImageNum", True)
            End Set
        End Property

        Public Property ClaimLn3rdPartyNum() As Integer
            Get
                Return m_ClaimLn3rdPartyNum
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_ClaimLn3rdPartyNum, Value, "ClaimLn3rdPartyNum", True)
            End Set
        End Property

        ''' <summary>
        ''' Implements the interface's UnitNum over the feature-number field. The first read builds
        ''' an empty IdValue, so callers can dereference the result without a null check. That
        ''' creation is a plain assignment and does not go through SetFieldValue. If the setter
        ''' stores Nothing, the next read replaces it with a fresh IdValue.
        ''' </summary>
        Public Property UnitNum() As IdValue Implements Interfaces.IPDetObjWithUnitNum.UnitNum
            Get
                If (m_ClaimLnFeatureNum Is Nothing) Then
                    m_ClaimLnFeatureNum = New IdValue()
                End If
                Return m_ClaimLnFeatureNum
            End Get
            Set(ByVal value As IdValue)
                SetFieldValue(m_ClaimLnFeatureNum, value, "ClaimLnFeatureNum", True)
            End Set
        End Property

        ''' <summary>
        ''' No DataField here either: the sub-exposure collection is part of the contract but is not
        ''' mapped to a column.
        ''' </summary>
        <DataMember(Name:="SubExposures", EmitDefaultValue:=False)>
        Protected m_SubExposures As InsCollection(Of ClaimSubExposure)
        ''' <summary>
        ''' Shadows hides any same-named member inherited from FeatureBase. A caller holding this
        ''' object as FeatureBase reaches the base member, not this collection. Unlike Financials,
        ''' the getter creates nothing, so it returns Nothing until a collection is assigned.
        ''' </summary>
        Public Shadows Property SubExposures As InsCollection(Of ClaimSubExposure)
            Get
                Return m_SubExposures
            End Get
            Set(value As InsCollection(Of ClaimSubExposure))
                SetFieldValue(m_SubExposures, value, "SubExposures", False)
            End Set
        End Property
        <DataMember(Name:="Coverages", EmitDefaultValue:=False)>
        Protected m_Coverages As InsCollection(Of ClaimCoverage)
        ''' <summary>
        ''' Shadowed in the same way as SubExposures and typed to ClaimCoverage. Reads return
        ''' Nothing until a collection is set.
        ''' </summary>
        Public Shadows Property Coverages As InsCollection(Of ClaimCoverage)
            Get
                Return m_Coverages
            End Get
            Set(ByVal value As InsCollection(Of ClaimCoverage))
                SetFieldValue(m_Coverages, value, "Coverages", False)
            End Set
        End Property
        <DataMember(Name:="SubCoverages", EmitDefaultValue:=False)>
        Protected m_SubCoverages As InsCollection(Of ClaimSubCoverage)
        ''' <summary>
        ''' Third shadowed collection, typed to ClaimSubCoverage. It is also not created on read, so
        ''' callers must check for Nothing before adding items.
        ''' </summary>
        Public Shadows Property SubCoverages As InsCollection(Of ClaimSubCoverage)
            Get
                Return m_SubCoverages
            End Get
            Set(ByVal value As InsCollection(Of ClaimSubCoverage))
                SetFieldValue(m_SubCoverages, value, "SubCoverages", False)
            End Set
        End Property

        ''' <summary>
        ''' The first read creates an empty Financials and calls ResetIsChanged on it before
        ''' returning it, so an object produced only by reading starts in its reset change state.
        ''' Later reads return that same instance until the setter replaces it.
        ''' </summary>
        Public Property Financials() As Financials
            Get
                If m_Financials Is Nothing Then
                    m_Financials = New Financials()
                    m_Financials.ResetIsChanged()
                End If
                Return m_Financials
            End Get
            Set(ByVal Value As Financials)
                SetFieldValue(m_Financials, Value, "Financials", False)
            End Set
        End Property

        ''' <summary>
        ''' Same create-and-reset pattern as Financials: the first read stores a new ReportedBy and
        ''' resets its change state. The getter therefore never returns Nothing.
        ''' </summary>
        Public Property ReportedBy() As ReportedBy
            Get
                If (m_ReportedBy Is Nothing) Then
                    m_ReportedBy = New ReportedBy()
                    m_ReportedBy.ResetIsChanged()
                End If
                Return m_ReportedBy
            End Get
            Set(ByVal Value As ReportedBy)
                SetFieldValue(m_ReportedBy, Value, "ReportedBy", False)
            End Set
        End Property

        ''' <summary>
        ''' Same create-and-reset pattern again, this time for PersonnelData. The setter passes
        ''' False to SetFieldValue, like the other child objects.
        ''' </summary>
        Public Property Personnel() As PersonnelData
            Get
                If (m_Personnel Is Nothing) Then
                    m_Personnel = New PersonnelData()
                    m_Personnel.ResetIsChanged()
                End If
                Return m_Personnel
            End Get
            Set(ByVal Value As PersonnelData)
                SetFieldValue(m_Personnel, Value, "Personnel", False)
            End Set
        End Property

        ''' <summary>
        ''' None of the amount setters checks the value before handing it to SetFieldValue. Any
        ''' range or sign rule has to come from outside this class.
        ''' </summary>
        Public Property InitialIndemnityReserve As Decimal
            Get
                Return m_InitialIndemnityReserve
            End Get
            Set(ByVal Value As Decimal)
                SetFieldValue(m_InitialIndemnityReserve, Value, "InitialIndemnityReserve", True)
            End Set
        End Property

        Public Property InitialALAEReserve As Decimal
            Get
                Return m_InitialALAEReserve
            End Get
            Set(ByVal Value As Decimal)
                SetFieldValue(m_InitialALAEReserve, Value, "InitialALAEReserve", True)
            End Set
        End Property

        Public Property InitialExpenseReserve As Decimal
            Get
                Return m_InitialExpenseReserve
            End Get
            Set(ByVal Value As Decimal)
                SetFieldValue(m_InitialExpenseReserve, Value, "InitialExpenseReserve", True)
            End Set
        End Property

        Public Property InitialAnticipatedExpenseRecovery As Decimal
            Get
                Return m_InitialAnticipatedExpenseRecovery
            End Get
            Set(ByVal Value As Decimal)
                SetFieldValue(m_InitialAnticipatedExpenseRecovery, Value, "InitialAnticipatedExpenseRecovery", True)
            End Set
        End Property

        Public Property InitialAnticipatedSalvage As Decimal
            Get
                Return m_InitialAnticipatedSalvage
            End Get
            Set(ByVal Value As Decimal)
                SetFieldValue(m_InitialAnticipatedSalvage, Value, "InitialAnticipatedSalvage", True)
            End Set
        End Property

        Public Property InitialAnticipatedSubro As Decimal
            Get
                Return m_InitialAnticipatedSubro
            End Get
            Set(ByVal Value As Decimal)
                SetFieldValue(m_InitialAnticipatedSubro, Value, "InitialAnticipatedSubro", True)
            End Set
        End Property
        Public Property InitialAnticipatedOtherRecovery As Decimal
            Get
                Return m_InitialAnticipatedOtherRecovery
            End Get
            Set(ByVal Value As Decimal)
                SetFieldValue(m_InitialAnticipatedOtherRecovery, Value, "InitialAnticipatedOtherRecovery", True)
            End Set
        End Property
        ''' <summary>
        ''' Start of the suit amounts. They are mapped and serialized exactly like the non-suit
        ''' ones, with their own DataField columns and contract names.
        ''' </summary>
        Public Property InitialExpenseReserveSuit As Decimal
            Get
                Return m_InitialExpenseReserveSuit
            End Get
            Set(ByVal Value As Decimal)
                SetFieldValue(m_InitialExpenseReserveSuit, Value, "InitialExpenseReserveSuit", True)
            End Set
        End Property

        Public Property InitialIndemnityReserveSuit As Decimal
            Get
                Return m_InitialIndemnityReserveSuit
            End Get
            Set(ByVal Value As Decimal)
                SetFieldValue(m_InitialIndemnityReserveSuit, Value, "InitialIndemnityReserveSuit", True)
            End Set
        End Property

        Public Property InitialALAEReserveSuit As Decimal
            Get
                Return m_InitialALAEReserveSuit
            End Get
            Set(ByVal Value As Decimal)
                SetFieldValue(m_InitialALAEReserveSuit, Value, "InitialALAEReserveSuit", True)
            End Set
        End Property
        Public Property InitialAnticipatedSalvageSuit As Decimal
            Get
                Return m_InitialAnticipatedSalvageSuit
            End Get
            Set(ByVal Value As Decimal)
                SetFieldValue(m_InitialAnticipatedSalvageSuit, Value, "InitialAnticipatedSalvageSuit", True)
            End Set
        End Property

        Public Property InitialAnticipatedSubroSuit As Decimal
            Get
                Return m_InitialAnticipatedSubroSuit
            End Get
            Set(ByVal Value As Decimal)
                SetFieldValue(m_InitialAnticipatedSubroSuit, Value, "InitialAnticipatedSubroSuit", True)
            End Set
        End Property

        Public Property InitialAnticipatedExpenseRecoverySuit As Decimal
            Get
                Return m_InitialAnticipatedExpenseRecoverySuit
            End Get
            Set(ByVal Value As Decimal)
                SetFieldValue(m_InitialAnticipatedExpenseRecoverySuit, Value, "InitialAnticipatedExpenseRecoverySuit", True)
            End Set
        End Property

        Public Property InitialAnticipatedOtherRecoverySuit As Decimal
            Get
                Return m_InitialAnticipatedOtherRecoverySuit
            End Get
            Set(ByVal Value As Decimal)
                SetFieldValue(m_InitialAnticipatedOtherRecoverySuit, Value, "InitialAnticipatedOtherRecoverySuit", True)
            End Set
        End Property
#End Region

#Region "IPDetObjWithUnitNum"

        ''' <summary>
        ''' Both name lookups return String.Empty, so this record reports no parent unit-number
        ''' field or property through the interface.
        ''' </summary>
        Public Function ParentUnitNumFieldName() As String Implements Interfaces.IPDetObjWithUnitNum.ParentUnitNumFieldName
            Return String.Empty
        End Function

        Public Function ParentUnitNumPropertyName() As String Implements Interfaces.IPDetObjWithUnitNum.ParentUnitNumPropertyName
            Return String.Empty
        End Function

        ''' <summary>
        ''' Left empty: the parent data handed in is ignored, and no field of this record changes
        ''' when the interface asks it to take parent numbers.
        ''' </summary>
        Public Sub SetParentNums(parentDatas() As ParentData) Implements Interfaces.IPDetObjWithUnitNum.SetParentNums
        End Sub

        ''' <summary>
        ''' These interface members are auto-properties with no DataField or DataMember attribute,
        ''' unlike the fields above. They are therefore outside the data contract and are not mapped
        ''' to columns.
        ''' </summary>
        Public Property DetailStatusCode As Integer Implements Interfaces.IPDetObjWithUnitNum.DetailStatusCode
        Public Property PolicyId As Integer Implements Interfaces.IPDetObjWithUnitNum.PolicyId
        Public Property PolicyImageNum As Integer Implements Interfaces.IPDetObjWithUnitNum.PolicyImageNum

#End Region

    End Class

    ''' <summary>
    ''' Link row tying a loss-notice feature, identified by its four claim numbers plus
    ''' nameaddresssource_id, to a name_id. The DataTable list ends at nameaddresssource_id, so
    ''' name_id is not among the columns it names.
    ''' </summary>
    <Serializable()>
    <DataContract(Name:="LnFeatureNameLink", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("connection_company", "ClaimLnFeatureNameLink", "", "claimlnmaster_id", "claimlnimage_num", "claimln3rdparty_num", "claimlnfeature_num", "nameaddresssource_id")>
    Public Class LnFeatureNameLink
        Inherits InsObject

#Region "MemberVariables"
        <DataField("claimlnmaster_id"), DataMember(Name:="ClaimLnMasterId", EmitDefaultValue:=False)> Protected m_ClaimLnMasterId As Integer
        <DataField("claimlnimage_num"), DataMember(Name:="ClaimLnImageNum", EmitDefaultValue:=False)> Protected m_ClaimLnImageNum As Integer
        <DataField("claimln3rdparty_num"), DataMember(Name:="ClaimLn3rdPartyNum", EmitDefaultValue:=False)> Protected m_ClaimLn3rdPartyNum As Integer
        ''' <summary>
        ''' An Integer here, whereas LnFeature holds the same column as an IdValue behind UnitNum.
        ''' </summary>
        <DataField("claimlnfeature_num"), DataMember(Name:="ClaimLnFeatureNum", EmitDefaultValue:=False)> Protected m_ClaimLnFeatureNum As Integer
        ''' <summary>
        ''' Fifth column in the DataTable list, after the four claim identifiers shared with
        ''' LnFeature.
        ''' </summary>
        <DataField("nameaddresssource_id"), DataMember(Name:="NameAddressSourceId", EmitDefaultValue:=False)> Protected m_NameAddressSourceId As Integer
        ''' <summary>
        ''' Mapped by DataField to name_id but absent from the DataTable column list above.
        ''' </summary>
        <DataField("name_id"), DataMember(Name:="NameId", EmitDefaultValue:=False)> Protected m_NameId As Integer
#End Region

#Region "Properties"

        Public Property ClaimLnMasterId As Integer
            Get
                Return m_ClaimLnMasterId
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimLnMasterId, value, "ClaimLnMasterId", True)
            End Set
        End Property

        Public Property ClaimLnImageNum As Integer
            Get
                Return m_ClaimLnImageNum
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimLnImageNum, value, "ClaimLnImageNum", True)
            End Set
        End Property

        Public Property ClaimLn3rdPartyNum As Integer
            Get
                Return m_ClaimLn3rdPartyNum
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimLn3rdPartyNum, value, "ClaimLn3rdPartyNum", True)
            End Set
        End Property

        Public Property ClaimLnFeatureNum As Integer
            Get
                Return m_ClaimLnFeatureNum
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimLnFeatureNum, value, "ClaimLnFeatureNum", True)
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

        Public Property NameId As Integer
            Get
                Return m_NameId
            End Get
            Set(value As Integer)
                SetFieldValue(m_NameId, value, "NameId", True)
            End Set
        End Property

#End Region

    End Class

    ''' <summary>
    ''' Same shape as the name link but pointing at an address_id. Like name_id, address_id is
    ''' outside the DataTable column list.
    ''' </summary>
    <Serializable()>
    <DataContract(Name:="LnFeatureAddressLink", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("connection_company", "ClaimLnFeatureAddressLink", "", "claimlnmaster_id", "claimlnimage_num", "claimln3rdparty_num", "claimlnfeature_num", "nameaddresssource_id")>
    Public Class LnFeatureAddressLink
        Inherits InsObject

#Region "MemberVariables"
        <DataField("claimlnmaster_id"), DataMember(Name:="ClaimLnMasterId", EmitDefaultValue:=False)> Protected m_ClaimLnMasterId As Integer
        <DataField("claimlnimage_num"), DataMember(Name:="ClaimLnImageNum", EmitDefaultValue:=False)> Protected m_ClaimLnImageNum As Integer
        <DataField("claimln3rdparty_num"), DataMember(Name:="ClaimLn3rdPartyNum", EmitDefaultValue:=False)> Protected m_ClaimLn3rdPartyNum As Integer
        ''' <summary>
        ''' Integer, like the name link's copy of this column, so the four link classes agree on the
        ''' type among themselves.
        ''' </summary>
        <DataField("claimlnfeature_num"), DataMember(Name:="ClaimLnFeatureNum", EmitDefaultValue:=False)> Protected m_ClaimLnFeatureNum As Integer
        <DataField("nameaddresssource_id"), DataMember(Name:="NameAddressSourceId", EmitDefaultValue:=False)> Protected m_NameAddressSourceId As Integer
        ''' <summary>
        ''' Mapped to address_id; the only field in which this class differs from LnFeatureNameLink.
        ''' </summary>
        <DataField("address_id"), DataMember(Name:="AddressId", EmitDefaultValue:=False)> Protected m_AddressId As Integer
#End Region

#Region "Properties"

        Public Property ClaimLnMasterId As Integer
            Get
                Return m_ClaimLnMasterId
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimLnMasterId, value, "ClaimLnMasterId", True)
            End Set
        End Property

        Public Property ClaimLnImageNum As Integer
            Get
                Return m_ClaimLnImageNum
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimLnImageNum, value, "ClaimLnImageNum", True)
            End Set
        End Property

        Public Property ClaimLn3rdPartyNum As Integer
            Get
                Return m_ClaimLn3rdPartyNum
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimLn3rdPartyNum, value, "ClaimLn3rdPartyNum", True)
            End Set
        End Property

        Public Property ClaimLnFeatureNum As Integer
            Get
                Return m_ClaimLnFeatureNum
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimLnFeatureNum, value, "ClaimLnFeatureNum", True)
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

        Public Property AddressId As Integer
            Get
                Return m_AddressId
            End Get
            Set(value As Integer)
                SetFieldValue(m_AddressId, value, "AddressId", True)
            End Set
        End Property

#End Region

    End Class


    ''' <summary>
    ''' Link row pointing at a phone_id. Unlike the name and address links, its DataTable list
    ''' includes that id, giving six columns after the table name and the empty string.
    ''' </summary>
    <Serializable()>
    <DataContract(Name:="LnFeaturePhoneLink", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("connection_company", "ClaimLnFeaturePhoneLink", "",
    "claimlnmaster_id", "claimlnimage_num", "claimln3rdparty_num", "claimlnfeature_num", "nameaddresssource_id", "phone_id")>
    Public Class LnFeaturePhoneLink
        Inherits InsObject

#Region "MemberVariables"
        <DataField("claimlnmaster_id"), DataMember(Name:="ClaimLnMasterId", EmitDefaultValue:=False)> Protected m_ClaimLnMasterId As Integer
        <DataField("claimlnimage_num"), DataMember(Name:="ClaimLnImageNum", EmitDefaultValue:=False)> Protected m_ClaimLnImageNum As Integer
        <DataField("claimln3rdparty_num"), DataMember(Name:="ClaimLn3rdPartyNum", EmitDefaultValue:=False)> Protected m_ClaimLn3rdPartyNum As Integer
        ''' <summary>
        ''' Same feature-number column and Integer type as the other link classes.
        ''' </summary>
        <DataField("claimlnfeature_num"), DataMember(Name:="ClaimLnFeatureNum", EmitDefaultValue:=False)> Protected m_ClaimLnFeatureNum As Integer
        <DataField("nameaddresssource_id"), DataMember(Name:="NameAddressSourceId", EmitDefaultValue:=False)> Protected m_NameAddressSourceId As Integer
        ''' <summary>
        ''' Listed in the DataTable attribute as well as mapped by DataField, in contrast to name_id
        ''' and address_id in the two classes above.
        ''' </summary>
        <DataField("phone_id"), DataMember(Name:="PhoneId", EmitDefaultValue:=False)> Protected m_PhoneId As Integer
#End Region

#Region "Properties"

        Public Property ClaimLnMasterId As Integer
            Get
                Return m_ClaimLnMasterId
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimLnMasterId, value, "ClaimLnMasterId", True)
            End Set
        End Property

        Public Property ClaimLnImageNum As Integer
            Get
                Return m_ClaimLnImageNum
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimLnImageNum, value, "ClaimLnImageNum", True)
            End Set
        End Property

        Public Property ClaimLn3rdPartyNum As Integer
            Get
                Return m_ClaimLn3rdPartyNum
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimLn3rdPartyNum, value, "ClaimLn3rdPartyNum", True)
            End Set
        End Property

        Public Property ClaimLnFeatureNum As Integer
            Get
                Return m_ClaimLnFeatureNum
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimLnFeatureNum, value, "ClaimLnFeatureNum", True)
            End Set
        End Property


        ''' <summary>
        ''' Fifth of the six listed columns, between the feature number and phone_id.
        ''' </summary>
        Public Property NameAddressSourceId As Integer
            Get
                Return m_NameAddressSourceId
            End Get
            Set(value As Integer)
                SetFieldValue(m_NameAddressSourceId, value, "NameAddressSourceId", True)
            End Set
        End Property

        Public Property PhoneId As Integer
            Get
                Return m_PhoneId
            End Get
            Set(value As Integer)
                SetFieldValue(m_PhoneId, value, "PhoneId", True)
            End Set
        End Property
#End Region

    End Class

    ''' <summary>
    ''' Link row pointing at an email_id. As with the phone link, the DataTable list names that id
    ''' after nameaddresssource_id, six columns in all.
    ''' </summary>
    <Serializable()>
    <DataContract(Name:="LnFeatureEmailLink", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("connection_company", "ClaimLnFeatureEmailLink", "", "claimlnmaster_id", "claimlnimage_num", "claimln3rdparty_num", "claimlnfeature_num", "nameaddresssource_id", "email_id")>
    Public Class LnFeatureEmailLink
        Inherits InsObject

#Region "Member Variables"
        <DataField("claimlnmaster_id"), DataMember(Name:="ClaimLnMasterId", EmitDefaultValue:=False)> Protected m_ClaimLnMasterId As Integer
        <DataField("claimlnimage_num"), DataMember(Name:="ClaimLnImageNum", EmitDefaultValue:=False)> Protected m_ClaimLnImageNum As Integer
        <DataField("claimln3rdparty_num"), DataMember(Name:="ClaimLn3rdPartyNum", EmitDefaultValue:=False)> Protected m_ClaimLn3rdPartyNum As Integer
        <DataField("claimlnfeature_num"), DataMember(Name:="ClaimLnFeatureNum", EmitDefaultValue:=False)> Protected m_ClaimLnFeatureNum As Integer
        <DataField("nameaddresssource_id"), DataMember(Name:="NameAddressSourceId", EmitDefaultValue:=False)> Protected m_NameAddressSourceId As Integer
        ''' <summary>
        ''' Listed in the DataTable attribute and mapped by DataField, matching the phone link's
        ''' treatment of phone_id.
        ''' </summary>
        <DataField("email_id"), DataMember(Name:="EmailId", EmitDefaultValue:=False)> Protected m_EmailId As Integer
#End Region

#Region "Properties"
        Public Property ClaimLnMasterId As Integer
            Get
                Return m_ClaimLnMasterId
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimLnMasterId, value, "ClaimLnMasterId", True)
            End Set
        End Property

        Public Property ClaimLnImageNum As Integer
            Get
                Return m_ClaimLnImageNum
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimLnImageNum, value, "ClaimLnImageNum", True)
            End Set
        End Property

        Public Property ClaimLn3rdPartyNum As Integer
            Get
                Return m_ClaimLn3rdPartyNum
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimLn3rdPartyNum, value, "ClaimLn3rdPartyNum", True)
            End Set
        End Property

        Public Property ClaimLnFeatureNum As Integer
            Get
                Return m_ClaimLnFeatureNum
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimLnFeatureNum, value, "ClaimLnFeatureNum", True)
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

        Public Property EmailId As Integer
            Get
                Return m_EmailId
            End Get
            Set(value As Integer)
                SetFieldValue(m_EmailId, value, "EmailId", True)
            End Set
        End Property
#End Region

    End Class

    ''' <summary>
    ''' Vehicle salvage entity. It inherits ClaimLnMasterId and ClaimLnImageNum from LnEntity and
    ''' adds only the vehicle number. The DataTable attribute passes Nothing for both names and
    ''' lists claimlnmaster_id, claimlnimage_num and claimlnvehicle_num. The Entity attribute names
    ''' four link tables, for name, address, phone and email, followed by five Boolean flags: True,
    ''' then four False.
    ''' </summary>
    <Serializable()>
    <DataContract(Name:="ClaimLossNoticeVehicleSalvage", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("connection_company", Nothing, Nothing, "claimlnmaster_id", "claimlnimage_num", "claimlnvehicle_num")>
    <[Entity]("ClaimLnVehicleSalvageNameLink", "ClaimLnVehicleSalvageAddressLink", "ClaimLnVehicleSalvagePhoneLink", "ClaimLnVehicleSalvageEmailLink", True, False, False, False, False)>
    Public Class LnVehicleSalvage
        Inherits LnEntity

#Region "Member Variables"

        ''' <summary>
        ''' Completes the three-column DataTable list. The other two columns come from the LnEntity
        ''' fields this class inherits.
        ''' </summary>
        <DataField("claimlnvehicle_num"), DataMember(Name:="ClaimLnVehicleNum", EmitDefaultValue:=False)> Protected m_ClaimLnVehicleNum As Integer
#End Region

#Region "Properties"

        ''' <summary>
        ''' Routed through SetFieldValue with True, like the scalar identifiers elsewhere in this
        ''' file.
        ''' </summary>
        Public Property ClaimLnVehicleNum As Integer
            Get
                Return m_ClaimLnVehicleNum
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimLnVehicleNum, value, "ClaimLnVehicleNum", True)
            End Set
        End Property

#End Region

    End Class

    ''' <summary>
    ''' Additional-interest record extending ClaimAI with the loss-notice master id and image
    ''' number. Like LnEntity, it has no DataTable attribute of its own.
    ''' </summary>
    <Serializable, DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0",
        Name:="ClaimLossNoticeAdditionalInterest")>
    Public Class LnAI
        Inherits ClaimAI

#Region "Member Variables"
        ''' <summary>
        ''' Typed IdValue, matching LnEntity rather than the Integer used for the same column in the
        ''' link classes.
        ''' </summary>
        <DataField("claimlnmaster_id"), DataMember(Name:="ClaimLnMasterId", EmitDefaultValue:=False)> Protected m_ClaimLnMasterId As IdValue
        <DataField("claimlnimage_num"), DataMember(Name:="ClaimLnImageNum", EmitDefaultValue:=False)> Protected m_ClaimLnImageNum As Integer
#End Region

#Region "Properties"
        Public Property ClaimLnMasterId() As IdValue
            Get
                ' Creates an empty IdValue on first read, so the getter never returns Nothing.
                If (m_ClaimLnMasterId Is Nothing) Then m_ClaimLnMasterId = New IdValue()
                Return m_ClaimLnMasterId
            End Get
            Set(ByVal value As IdValue)
                ' Assigns the field directly, not through SetFieldValue as the other classes'
                ' setters do. Assigning Nothing is accepted, and the next read then stores and
                ' returns a new IdValue.
                m_ClaimLnMasterId = value
            End Set
        End Property
        Public Property ClaimLnImageNum() As Integer
            Get
                Return m_ClaimLnImageNum
            End Get
            Set(ByVal value As Integer)
                ' Also a direct assignment, so changing the image number here bypasses whatever
                ' SetFieldValue does for the other classes.
                m_ClaimLnImageNum = value
            End Set
        End Property
#End Region

    End Class

    ''' <summary>
    ''' Base for loss-notice entities such as LnVehicleSalvage, adding the master id and image
    ''' number to ClaimEntity. LnVehicleSalvage supplies the DataTable and Entity attributes that
    ''' this class lacks.
    ''' </summary>
    <Serializable(),
        DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0", Name:="ClaimLossNoticeEntity")>
    Public Class LnEntity
        Inherits ClaimEntity

        <DataField("claimlnmaster_id"), DataMember(Name:="ClaimLnMasterId", EmitDefaultValue:=False)>
        Protected m_ClaimLnMasterId As IdValue
        <DataField("claimlnimage_num"), DataMember(Name:="ClaimLnImageNum", EmitDefaultValue:=False)>
        Protected m_ClaimLnImageNum As Integer

        ''' <summary>
        ''' Same lazy IdValue pattern as LnFeature.UnitNum. Unlike LnAI, the setter routes through
        ''' SetFieldValue, while creation on read is still a plain assignment.
        ''' </summary>
        Public Property ClaimLnMasterId() As IdValue
            Get
                If (m_ClaimLnMasterId Is Nothing) Then
                    m_ClaimLnMasterId = New IdValue()
                End If
                Return m_ClaimLnMasterId
            End Get
            Set(ByVal Value As IdValue)
                SetFieldValue(m_ClaimLnMasterId, Value, "ClaimLnMasterId", True)
            End Set
        End Property

        ''' <summary>
        ''' Integer image number passed to SetFieldValue with True, the same flag the other scalar
        ''' identifiers use.
        ''' </summary>
        Public Property ClaimLnImageNum() As Integer
            Get
                Return m_ClaimLnImageNum
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_ClaimLnImageNum, value, "ClaimLnImageNum", True)
            End Set
        End Property
    End Class

End Namespace
