' Holds one salvage auction record for a claim vehicle in two forms at once: each private field
' carries a DataField column name for table mapping and a DataMember name for the data contract,
' and a matching public property exposes it. Most scalar setters pass through the inherited
' SetFieldValue along with the property's name, while the four identifier setters and the
' attachment-link setter assign the field directly. Related parties and child lists are
' ClaimEntity and InsCollection members that are created on first read. Three serialization
' callbacks share a fixed list of fourteen strings and five dates. Before writing, blank values
' become Nothing so they are left out of the output. After writing, and again after reading, those
' values are put back to empty.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Claims.Salvage

    ''' <summary>
    ''' Represents a salvage auction
    ''' </summary>
    <DataContract(Name:="SalvageAuction", [Namespace]:="http://www.ralrolor.com/common/objects/1.0"),
        DataTable("Connection_Company", "SalvageAuction", "", New String() {"claimcontrol_id", "claimcontrolvehicle_num", "salvageauction_num"}),
        Serializable>
    <KnownType(GetType(ClaimEntity))>
    Partial Public Class SalvageAuction
        Inherits InsObject

        ''' <summary>
        ''' The DataTable attribute's column list names this column together with
        ''' claimcontrolvehicle_num and salvageauction_num. Because EmitDefaultValue is False, a
        ''' zero id is left out of the serialized form, and reading that form back leaves the field
        ''' at 0.
        ''' </summary>
        <DataField("claimcontrol_id")>
        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
        Protected m_ClaimControlId As Integer

        ''' <summary>
        ''' This is the second of the three columns listed on the DataTable attribute. Like the
        ''' claim id, it is an Integer, so a value of 0 is omitted when written.
        ''' </summary>
        <DataField("claimcontrolvehicle_num")>
        <DataMember(Name:="ClaimControlVehicleNum", EmitDefaultValue:=False)>
        Protected m_ClaimControlVehicleNum As Integer

        ''' <summary>
        ''' This column is not in the DataTable attribute's column list, yet its property setter
        ''' assigns the field directly, as the three listed id columns do.
        ''' </summary>
        <DataField("thirdparty_id")>
        <DataMember(Name:="ThirdPartyId", EmitDefaultValue:=False)>
        Protected m_ThirdPartyId As Integer

        ''' <summary>
        ''' This is the third column in the DataTable attribute's list, stored as a Byte, so only 0
        ''' through 255 fit. A narrowing conversion of a larger number into it, such as 300, raises
        ''' an overflow instead of wrapping.
        ''' </summary>
        <DataField("salvageauction_num")>
        <DataMember(Name:="SalvageAuctionNum", EmitDefaultValue:=False)>
        Protected m_SalvageAuctionNum As Byte

        ''' <summary>
        ''' This field starts as String.Empty but is not in the serialization callbacks' lists. An
        ''' empty value therefore stays non-null and is still written, because EmitDefaultValue
        ''' False only skips Nothing.
        ''' </summary>
        <DataField("auction_number")>
        <DataMember(Name:="AuctionNumber", EmitDefaultValue:=False)>
        Protected m_AuctionNumber As String = String.Empty

        ''' <summary>
        ''' This is one of the fourteen strings the callbacks null out when blank. An empty or
        ''' whitespace-only lot number is therefore left out of the serialized form, and after
        ''' reading it comes back as String.Empty.
        ''' </summary>
        <DataField("salvage_lot_number")>
        <DataMember(Name:="SalvageLotNumber", EmitDefaultValue:=False)>
        Protected m_SalvageLotNumber As String = String.Empty

        ''' <summary>
        ''' Type ids held as Byte accept only 0 to 255. A value of 0 counts as the default, so it is
        ''' not written and reads back as 0.
        ''' </summary>
        <DataField("auctiontype_id")>
        <DataMember(Name:="AuctionTypeId", EmitDefaultValue:=False)>
        Protected m_AuctionTypeId As Byte
        ''' <summary>
        ''' As with the auction type, a status id of 0 is omitted from the serialized output.
        ''' </summary>
        <DataField("auctionstatustype_id")>
        <DataMember(Name:="AuctionStatusTypeId", EmitDefaultValue:=False)>
        Protected m_AuctionStatusTypeId As Byte

        ''' <summary>
        ''' This date has no initializer and is not among the five dates the callbacks switch
        ''' between empty and nothing. Its serialized form therefore depends only on InsDateTime
        ''' itself.
        ''' </summary>
        <DataField("auction_start_date")>
        <DataMember(Name:="AuctionStartDate", EmitDefaultValue:=False)>
        Protected m_AuctionStartDate As InsDateTime

        ''' <summary>
        ''' This date is handled like the auction start date and is not touched by the serialization
        ''' callbacks.
        ''' </summary>
        <DataField("bid_expiration_date")>
        <DataMember(Name:="BidExpirationDate", EmitDefaultValue:=False)>
        Protected m_BidExpirationDate As InsDateTime

        ''' <summary>
        ''' A Short field covers -32768 to 32767, a wider range than the Byte type ids nearby.
        ''' </summary>
        <DataField("copartmake_id")>
        <DataMember(Name:="CopartMakeId", EmitDefaultValue:=False)>
        Protected m_CopartMakeId As Short

        ''' <summary>
        ''' This is a Byte type id, so it is limited to 0 to 255, and 0 is omitted when serialized.
        ''' </summary>
        <DataField("copartvehicletype_id")>
        <DataMember(Name:="CopartVehicleTypeId", EmitDefaultValue:=False)>
        Protected m_CopartVehicleTypeId As Byte

        ''' <summary>
        ''' The callbacks null out this note when it is blank and restore it to String.Empty
        ''' afterwards.
        ''' </summary>
        <DataField("salvage_lot_notes")>
        <DataMember(Name:="SalvageLotNotes", EmitDefaultValue:=False)>
        Protected m_SalvageLotNotes As String = String.Empty

        ''' <summary>
        ''' The sale date is separate from the salvage sold date further down, and nothing in this
        ''' class copies one into the other.
        ''' </summary>
        <DataField("sale_date")>
        <DataMember(Name:="SaleDate", EmitDefaultValue:=False)>
        Protected m_SaleDate As InsDateTime

        ''' <summary>
        ''' This date is not in the callbacks' date list.
        ''' </summary>
        <DataField("assignment_date")>
        <DataMember(Name:="AssignmentDate", EmitDefaultValue:=False)>
        Protected m_AssignmentDate As InsDateTime

        ''' <summary>
        ''' This is a Byte type id. With EmitDefaultValue False, a 0 is not written.
        ''' </summary>
        <DataField("auctiondeliverytype_id")>
        <DataMember(Name:="AuctionDeliveryTypeId", EmitDefaultValue:=False)>
        Protected m_AuctionDeliveryTypeId As Byte

        ''' <summary>
        ''' With EmitDefaultValue False, only True is written for this Boolean. A payload without it
        ''' reads back as False, so an absent value and an explicit False look the same to the
        ''' receiver.
        ''' </summary>
        <DataField("preview_allow_indicator")>
        <DataMember(Name:="PreviewAllowIndicator", EmitDefaultValue:=False)>
        Protected m_PreviewAllowIndicator As Boolean

        ''' <summary>
        ''' Like the other indicators, this flag is written only when True.
        ''' </summary>
        <DataField("bid_approval_required_indicator")>
        <DataMember(Name:="BidApprovalRequiredIndicator", EmitDefaultValue:=False)>
        Protected m_BidApprovalRequiredIndicator As Boolean

        ''' <summary>
        ''' Every Decimal field in this class passes False as the second DataField argument, while
        ''' the other field kinds pass only the column name. A zero amount is the default, so it is
        ''' omitted when serialized and reads back as 0.
        ''' </summary>
        <DataField("minimum_bid_amount", False)>
        <DataMember(Name:="MinimumBidAmount", EmitDefaultValue:=False)>
        Protected m_MinimumBidAmount As Decimal

        ''' <summary>
        ''' This amount is stored as set, and nothing in this class derives it from the minimum bid
        ''' or any other amount.
        ''' </summary>
        <DataField("sold_amount", False)>
        <DataMember(Name:="SoldAmount", EmitDefaultValue:=False)>
        Protected m_SoldAmount As Decimal

        ''' <summary>
        ''' This flag and the hold number below are set independently. Setting the flag True does
        ''' not require or clear a number.
        ''' </summary>
        <DataField("seller_hold_indicator")>
        <DataMember(Name:="SellerHoldIndicator", EmitDefaultValue:=False)>
        Protected m_SellerHoldIndicator As Boolean

        ''' <summary>
        ''' This string is not in the callbacks' lists, so an empty hold number is still written as
        ''' an empty string rather than omitted.
        ''' </summary>
        <DataField("seller_hold_number")>
        <DataMember(Name:="SellerHoldNumber", EmitDefaultValue:=False)>
        Protected m_SellerHoldNumber As String = String.Empty

        ''' <summary>
        ''' This is kept apart from PickupDate further down. Each is set through its own property,
        ''' and neither is filled from the other.
        ''' </summary>
        <DataField("actual_pickup_date")>
        <DataMember(Name:="ActualPickupDate", EmitDefaultValue:=False)>
        Protected m_ActualPickupDate As InsDateTime

        ''' <summary>
        ''' This date is not among the five dates the callbacks normalize.
        ''' </summary>
        <DataField("salvage_sold_date")>
        <DataMember(Name:="SalvageSoldDate", EmitDefaultValue:=False)>
        Protected m_SalvageSoldDate As InsDateTime

        ''' <summary>
        ''' This date is not among the five dates the callbacks normalize either.
        ''' </summary>
        <DataField("final_payment_date")>
        <DataMember(Name:="FinalPaymentDate", EmitDefaultValue:=False)>
        Protected m_FinalPaymentDate As InsDateTime

        ''' <summary>
        ''' This is another date the callbacks leave as it is.
        ''' </summary>
        <DataField("seller_settlement_date")>
        <DataMember(Name:="SellerSettlementDate", EmitDefaultValue:=False)>
        Protected m_SellerSettlementDate As InsDateTime

        ''' <summary>
        ''' This date is outside the callbacks' date list.
        ''' </summary>
        <DataField("salvage_closed_date")>
        <DataMember(Name:="SalvageClosedDate", EmitDefaultValue:=False)>
        Protected m_SalvageClosedDate As InsDateTime

        ''' <summary>
        ''' The callbacks null out this code and its description when blank and restore both to
        ''' String.Empty afterwards.
        ''' </summary>
        <DataField("cancellation_code")>
        <DataMember(Name:="CancellationCode", EmitDefaultValue:=False)>
        Protected m_CancellationCode As String = String.Empty

        ''' <summary>
        ''' The wire name keeps the abbreviated column spelling, unlike InspectionDescription, whose
        ''' wire name differs from its column.
        ''' </summary>
        <DataField("cancellation_dscr")>
        <DataMember(Name:="CancellationDscr", EmitDefaultValue:=False)>
        Protected m_CancellationDscr As String = String.Empty

        ''' <summary>
        ''' This Short id sits beside the AuctionSalvageYard entity further down. Nothing in this
        ''' class keeps the id and that entity in step.
        ''' </summary>
        <DataField("salvageyard_id")>
        <DataMember(Name:="SalvageYardId", EmitDefaultValue:=False)>
        Protected m_SalvageYardId As Short

        ''' <summary>
        ''' This is an Integer type id, so it has the full Integer range, unlike the Byte ids. A
        ''' value of 0 is omitted when serialized.
        ''' </summary>
        <DataField("iaavehicletype_id")>
        <DataMember(Name:="IAAVehicleTypeId", EmitDefaultValue:=False)>
        Protected m_IAAVehicleTypeId As Integer

        ''' <summary>
        ''' This indicator is written only when True.
        ''' </summary>
        <DataField("title_work_only_indicator")>
        <DataMember(Name:="TitleWorkOnlyIndicator", EmitDefaultValue:=False)>
        Protected m_TitleWorkOnlyIndicator As Boolean

        ''' <summary>
        ''' This indicator is also written only when True.
        ''' </summary>
        <DataField("title_direct_program_indicator")>
        <DataMember(Name:="TitleDirectProgramIndicator", EmitDefaultValue:=False)>
        Protected m_TitleDirectProgramIndicator As Boolean

        ''' <summary>
        ''' This is an Integer id, and 0 is omitted from the serialized form.
        ''' </summary>
        <DataField("iaainspectionservicetype_id")>
        <DataMember(Name:="IAAInspectionServiceTypeId", EmitDefaultValue:=False)>
        Protected m_IAAInspectionServiceTypeId As Integer

        ''' <summary>
        ''' The column is inspection_dscr, but the wire name is InspectionDescription. Renaming
        ''' either name affects only its own side.
        ''' </summary>
        <DataField("inspection_dscr")>
        <DataMember(Name:="InspectionDescription", EmitDefaultValue:=False)>
        Protected m_InspectionDescription As String = String.Empty

        ''' <summary>
        ''' This amount and the three that follow are stored separately. This class does not compute
        ''' the net amount from the others. For example, a salvage amount of 1000 with charges of
        ''' 200 and 50 leaves NetSettlementAmount at whatever was set, not 750.
        ''' </summary>
        <DataField("salvage_amount", False)>
        <DataMember(Name:="SalvageAmount", EmitDefaultValue:=False)>
        Protected m_SalvageAmount As Decimal

        ''' <summary>
        ''' This charge total is stored as given, and a zero value is omitted when serialized.
        ''' </summary>
        <DataField("iaa_total_charge_amount", False)>
        <DataMember(Name:="IAATotalChargeAmount", EmitDefaultValue:=False)>
        Protected m_IAATotalChargeAmount As Decimal

        ''' <summary>
        ''' This charge total is also stored as given and omitted when zero.
        ''' </summary>
        <DataField("outside_total_charge_amount", False)>
        <DataMember(Name:="OutsideTotalChargeAmount", EmitDefaultValue:=False)>
        Protected m_OutsideTotalChargeAmount As Decimal

        ''' <summary>
        ''' The net amount is set only through its property and is not recalculated here.
        ''' </summary>
        <DataField("net_settlement_amount", False)>
        <DataMember(Name:="NetSettlementAmount", EmitDefaultValue:=False)>
        Protected m_NetSettlementAmount As Decimal

        ''' <summary>
        ''' This hold flag is independent of the seller and pickup hold flags, and each is written
        ''' only when True.
        ''' </summary>
        <DataField("vehicle_hold_indicator")>
        <DataMember(Name:="VehicleHoldIndicator", EmitDefaultValue:=False)>
        Protected m_VehicleHoldIndicator As Boolean

        ''' <summary>
        ''' This is one of the callbacks' fourteen strings. Whitespace-only notes are omitted when
        ''' written.
        ''' </summary>
        <DataField("tower_notes")>
        <DataMember(Name:="TowerNotes", EmitDefaultValue:=False)>
        Protected m_TowerNotes As String = String.Empty

        ''' <summary>
        ''' This member has a DataMember but no DataField. It is part of the serialized form but has
        ''' no column mapping through this attribute, and it is Private rather than Protected.
        ''' </summary>
        <DataMember(Name:="AuctionSalvageYard", EmitDefaultValue:=False)>
        Private m_AuctionSalvageYard As ClaimEntity

        ''' <summary>
        ''' The preview days and times are kept as free text and are not parsed or checked against
        ''' each other here.
        ''' </summary>
        <DataField("preview_days")>
        <DataMember(Name:="PreviewDays", EmitDefaultValue:=False)>
        Protected m_PreviewDays As String = String.Empty

        ''' <summary>
        ''' This time is held as a string, so this class does not compare its order with the end
        ''' time.
        ''' </summary>
        <DataField("preview_start_time")>
        <DataMember(Name:="PreviewStartTime", EmitDefaultValue:=False)>
        Protected m_PreviewStartTime As String = String.Empty

        ''' <summary>
        ''' This time is blank-normalized by the callbacks like the start time.
        ''' </summary>
        <DataField("preview_end_time")>
        <DataMember(Name:="PreviewEndTime", EmitDefaultValue:=False)>
        Protected m_PreviewEndTime As String = String.Empty

        ''' <summary>
        ''' This ClaimEntity has no column mapping. It appears in the serialized output once it is
        ''' non-null, which includes after its getter has run once.
        ''' </summary>
        <DataMember(Name:="PreviewInformation", EmitDefaultValue:=False)>
        Private m_PreviewInformation As ClaimEntity

        ''' <summary>
        ''' This is a Byte type id, so 0 is omitted when serialized.
        ''' </summary>
        <DataField("auctionpickuplocationtype_id")>
        <DataMember(Name:="AuctionPickupLocationTypeId", EmitDefaultValue:=False)>
        Protected m_AuctionPickupLocationTypeId As Byte

        ''' <summary>
        ''' This flag is separate from PickupHoldNotes. Setting one does not clear or require the
        ''' other.
        ''' </summary>
        <DataField("pickup_hold_indicator")>
        <DataMember(Name:="PickupHoldIndicator", EmitDefaultValue:=False)>
        Protected m_PickupHoldIndicator As Boolean

        ''' <summary>
        ''' This date is not among the five the callbacks normalize.
        ''' </summary>
        <DataField("pickup_date")>
        <DataMember(Name:="PickupDate", EmitDefaultValue:=False)>
        Protected m_PickupDate As InsDateTime

        ''' <summary>
        ''' Blank hold notes are nulled before writing and restored to String.Empty afterwards.
        ''' </summary>
        <DataField("pickup_hold_notes")>
        <DataMember(Name:="PickupHoldNotes", EmitDefaultValue:=False)>
        Protected m_PickupHoldNotes As String = String.Empty

        ''' <summary>
        ''' The pickup days and times mirror the preview days and times. All six strings are in the
        ''' callbacks' lists.
        ''' </summary>
        <DataField("pickup_days")>
        <DataMember(Name:="PickupDays", EmitDefaultValue:=False)>
        Protected m_PickupDays As String = String.Empty

        ''' <summary>
        ''' This time is stored as text and normalized only for blankness.
        ''' </summary>
        <DataField("pickup_start_time")>
        <DataMember(Name:="PickupStartTime", EmitDefaultValue:=False)>
        Protected m_PickupStartTime As String = String.Empty

        ''' <summary>
        ''' This end time is stored as text and is not compared with the start time.
        ''' </summary>
        <DataField("pickup_end_time")>
        <DataMember(Name:="PickupEndTime", EmitDefaultValue:=False)>
        Protected m_PickupEndTime As String = String.Empty

        ''' <summary>
        ''' This ClaimEntity has no DataField. It is created on first read through its property.
        ''' </summary>
        <DataMember(Name:="PickupContactInformation", EmitDefaultValue:=False)>
        Private m_PickupContactInformation As ClaimEntity

        ''' <summary>
        ''' This is a separate ClaimEntity from the pickup contact. Each has its own field and its
        ''' own lazy creation.
        ''' </summary>
        <DataMember(Name:="PickupCompanyInformation", EmitDefaultValue:=False)>
        Private m_PickupCompanyInformation As ClaimEntity

        ''' <summary>
        ''' The five advance amounts are stored individually. This class does not total them.
        ''' </summary>
        <DataField("advance_other_amount", False)>
        <DataMember(Name:="AdvanceOtherAmount", EmitDefaultValue:=False)>
        Protected m_AdvanceOtherAmount As Decimal

        ''' <summary>
        ''' This advance amount is stored as given, and zero is omitted on the wire.
        ''' </summary>
        <DataField("advance_towing_amount", False)>
        <DataMember(Name:="AdvanceTowingAmount", EmitDefaultValue:=False)>
        Protected m_AdvanceTowingAmount As Decimal

        ''' <summary>
        ''' This advance amount is also stored as given and omitted when zero.
        ''' </summary>
        <DataField("advance_storage_amount", False)>
        <DataMember(Name:="AdvanceStorageAmount", EmitDefaultValue:=False)>
        Protected m_AdvanceStorageAmount As Decimal

        ''' <summary>
        ''' This advance amount is stored as given, like the others.
        ''' </summary>
        <DataField("advance_tear_down_amount", False)>
        <DataMember(Name:="AdvanceTearDownAmount", EmitDefaultValue:=False)>
        Protected m_AdvanceTearDownAmount As Decimal

        ''' <summary>
        ''' This is the last of the five plain advance amounts.
        ''' </summary>
        <DataField("advance_admin_amount", False)>
        <DataMember(Name:="AdvanceAdminAmount", EmitDefaultValue:=False)>
        Protected m_AdvanceAdminAmount As Decimal

        ''' <summary>
        ''' The prepaid amounts parallel the five advance amounts one for one. This class keeps both
        ''' sets without comparing them.
        ''' </summary>
        <DataField("prepaid_advance_other_amount", False)>
        <DataMember(Name:="PrepaidAdvanceOtherAmount", EmitDefaultValue:=False)>
        Protected m_PrepaidAdvanceOtherAmount As Decimal

        ''' <summary>
        ''' This prepaid amount is set independently of AdvanceTowingAmount.
        ''' </summary>
        <DataField("prepaid_advance_towing_amount", False)>
        <DataMember(Name:="PrepaidAdvanceTowingAmount", EmitDefaultValue:=False)>
        Protected m_PrepaidAdvanceTowingAmount As Decimal

        ''' <summary>
        ''' This prepaid amount is set independently of AdvanceStorageAmount.
        ''' </summary>
        <DataField("prepaid_advance_storage_amount", False)>
        <DataMember(Name:="PrepaidAdvanceStorageAmount", EmitDefaultValue:=False)>
        Protected m_PrepaidAdvanceStorageAmount As Decimal

        ''' <summary>
        ''' This prepaid amount is set independently of AdvanceTearDownAmount.
        ''' </summary>
        <DataField("prepaid_advance_tear_down_amount", False)>
        <DataMember(Name:="PrepaidAdvanceTearDownAmount", EmitDefaultValue:=False)>
        Protected m_PrepaidAdvanceTearDownAmount As Decimal

        ''' <summary>
        ''' This prepaid amount is set independently of AdvanceAdminAmount.
        ''' </summary>
        <DataField("prepaid_advance_admin_amount", False)>
        <DataMember(Name:="PrepaidAdvanceAdminAmount", EmitDefaultValue:=False)>
        Protected m_PrepaidAdvanceAdminAmount As Decimal

        ''' <summary>
        ''' This limit is stored next to the advances, but this class does not compare them. For
        ''' example, towing 150 and storage 300 with a limit of 400 are all kept exactly as set.
        ''' </summary>
        <DataField("advance_max_authorized_amount", False)>
        <DataMember(Name:="AdvanceMaxAuthorizedAmount", EmitDefaultValue:=False)>
        Protected m_AdvanceMaxAuthorizedAmount As Decimal

        ''' <summary>
        ''' This is an Integer id rather than a Boolean, so it can hold more than two values. A
        ''' value of 0 is omitted when serialized.
        ''' </summary>
        <DataField("pay_advance_charges_yesno_id")>
        <DataMember(Name:="PayAdvanceChargesYesNoId", EmitDefaultValue:=False)>
        Protected m_PayAdvanceChargesYesNoId As Integer

        ''' <summary>
        ''' This ClaimEntity has no column mapping and is created on first read.
        ''' </summary>
        <DataMember(Name:="SalvageBuyerContactInformation", EmitDefaultValue:=False)>
        Private m_SalvageBuyerContactInformation As ClaimEntity

        ''' <summary>
        ''' This is kept separate from the buyer contact entity, with its own lazy creation.
        ''' </summary>
        <DataMember(Name:="SalvageBuyerInformation", EmitDefaultValue:=False)>
        Private m_SalvageBuyerInformation As ClaimEntity

        ''' <summary>
        ''' This is one of the five dates the callbacks handle. An empty value becomes nothing
        ''' before writing and empty again afterwards.
        ''' </summary>
        <DataField("dispatch_date")>
        <DataMember(Name:="DispatchDate", EmitDefaultValue:=False)>
        Protected m_DispatchDate As InsDateTime

        ''' <summary>
        ''' This drop-off date is part of the callbacks' date list.
        ''' </summary>
        <DataField("salvage_drop_off_date")>
        <DataMember(Name:="SalvageDropOffDate", EmitDefaultValue:=False)>
        Protected m_SalvageDropOffDate As InsDateTime

        ''' <summary>
        ''' Storage start and stop are both in the callbacks' date list.
        ''' </summary>
        <DataField("storage_start_date")>
        <DataMember(Name:="StorageStartDate", EmitDefaultValue:=False)>
        Protected m_StorageStartDate As InsDateTime

        ''' <summary>
        ''' This stop date is not used to compute StorageDays.
        ''' </summary>
        <DataField("storage_stop_date")>
        <DataMember(Name:="StorageStopDate", EmitDefaultValue:=False)>
        Protected m_StorageStopDate As InsDateTime

        ''' <summary>
        ''' This is stored as an Integer and is not derived from the storage dates. Start and stop
        ''' dates ten days apart leave it at whatever was set, for example 0.
        ''' </summary>
        <DataField("storage_days")>
        <DataMember(Name:="StorageDays", EmitDefaultValue:=False)>
        Protected m_StorageDays As Integer

        ''' <summary>
        ''' This is the last of the five dates the callbacks normalize.
        ''' </summary>
        <DataField("checkin_date")>
        <DataMember(Name:="CheckinDate", EmitDefaultValue:=False)>
        Protected m_CheckinDate As InsDateTime

        ''' <summary>
        ''' This indicator is written only when True.
        ''' </summary>
        <DataField("early_tow_indicator")>
        <DataMember(Name:="EarlyTowIndicator", EmitDefaultValue:=False)>
        Protected m_EarlyTowIndicator As Boolean

        ''' <summary>
        ''' The title dates are not in the callbacks' date list.
        ''' </summary>
        <DataField("title_requested_date")>
        <DataMember(Name:="TitleRequestedDate", EmitDefaultValue:=False)>
        Protected m_TitleRequestedDate As InsDateTime

        ''' <summary>
        ''' This date is also outside the callbacks' date list.
        ''' </summary>
        <DataField("title_received_date")>
        <DataMember(Name:="TitleReceivedDate", EmitDefaultValue:=False)>
        Protected m_TitleReceivedDate As InsDateTime

        ''' <summary>
        ''' Blank preview notes are omitted when written and come back as String.Empty.
        ''' </summary>
        <DataField("preview_notes")>
        <DataMember(Name:="PreviewNotes", EmitDefaultValue:=False)>
        Protected m_PreviewNotes As String = String.Empty

        ''' <summary>
        ''' This is an Integer id, and 0 is omitted from the serialized output.
        ''' </summary>
        <DataField("iaacancelreasontype_id")>
        <DataMember(Name:="IAACancelReasonTypeId", EmitDefaultValue:=False)>
        Protected m_IAACancelReasonTypeId As Integer

        ''' <summary>
        ''' This is an Integer id, and 0 is omitted from the serialized output.
        ''' </summary>
        <DataField("iaacancelvehicledispositiontype_id")>
        <DataMember(Name:="IAACancelVehicleDispositionTypeId", EmitDefaultValue:=False)>
        Protected m_IAACancelVehicleDispositionTypeId As Integer

        ''' <summary>
        ''' This ClaimEntity has no column mapping and is created on first read.
        ''' </summary>
        <DataMember(Name:="AuctionReturnTow", EmitDefaultValue:=False)>
        Private m_AuctionReturnTow As ClaimEntity

        ''' <summary>
        ''' The setter assigns the field directly instead of calling SetFieldValue. Whatever that
        ''' call does for the other properties does not happen when this id changes.
        ''' </summary>
        Public Property ClaimControlId As Integer
            Get
                Return m_ClaimControlId
            End Get
            Set(value As Integer)
                m_ClaimControlId = value
            End Set
        End Property

        ''' <summary>
        ''' This setter also assigns directly and skips SetFieldValue.
        ''' </summary>
        Public Property ClaimControlVehicleNum As Integer
            Get
                Return m_ClaimControlVehicleNum
            End Get
            Set(value As Integer)
                m_ClaimControlVehicleNum = value
            End Set
        End Property

        ''' <summary>
        ''' This setter assigns directly, even though this column is not in the DataTable
        ''' attribute's list.
        ''' </summary>
        Public Property ThirdPartyId As Integer
            Get
                Return m_ThirdPartyId
            End Get
            Set(value As Integer)
                m_ThirdPartyId = value
            End Set
        End Property

        ''' <summary>
        ''' This setter assigns directly. Its Byte type means callers must convert into the 0 to 255
        ''' range before assigning.
        ''' </summary>
        Public Property SalvageAuctionNum As Byte
            Get
                Return m_SalvageAuctionNum
            End Get
            Set(value As Byte)
                m_SalvageAuctionNum = value
            End Set
        End Property

        ''' <summary>
        ''' This field is declared beside its property. It has a DataMember but no DataField, so the
        ''' links are serialized but not column-mapped through this attribute.
        ''' </summary>
        <DataMember(Name:="AttachmentLinks", EmitDefaultValue:=False)>
        Protected m_AttachmentLinks As InsCollection(Of SalvageAuctionAttachmentLink)
        ''' <summary>
        ''' The getter creates an empty collection on first read, so it does not return Nothing. The
        ''' setter assigns directly, so setting Nothing leaves the field Nothing until the next read
        ''' replaces it with a new empty collection.
        ''' </summary>
        Public Property AttachmentLinks As InsCollection(Of SalvageAuctionAttachmentLink)
            Get
                ' Reading the property alone makes the field non-null. An empty collection is then
                ' written during serialization, because EmitDefaultValue False skips only Nothing.
                If m_AttachmentLinks Is Nothing Then m_AttachmentLinks = New InsCollection(Of SalvageAuctionAttachmentLink)
                Return m_AttachmentLinks
            End Get
            Set(value As InsCollection(Of SalvageAuctionAttachmentLink))
                m_AttachmentLinks = value
            End Set
        End Property

        ''' <summary>
        ''' The getter returns the field as stored, which can be an empty string.
        ''' </summary>
        Public Property AuctionNumber As String
            Get
                Return m_AuctionNumber
            End Get
            Set(value As String)
                ' This setter passes the field, the new value, the property name as a string
                ' literal, and True. A rename of the property will not update that literal.
                Me.SetFieldValue(Of String)(m_AuctionNumber, value, "AuctionNumber", True)
            End Set
        End Property

        Public Property SalvageLotNumber As String
            Get
                Return m_SalvageLotNumber
            End Get
            Set(value As String)
                ' Like the other scalar setters, this one passes True as the last argument to
                ' SetFieldValue.
                Me.SetFieldValue(Of String)(m_SalvageLotNumber, value, "SalvageLotNumber", True)
            End Set
        End Property

        ''' <summary>
        ''' This property takes and returns a Byte, so values above 255 must be converted by the
        ''' caller.
        ''' </summary>
        Public Property AuctionTypeId As Byte
            Get
                Return m_AuctionTypeId
            End Get
            Set(value As Byte)
                ' This follows the same SetFieldValue pattern with the literal name
                ' "AuctionTypeId".
                Me.SetFieldValue(Of Byte)(m_AuctionTypeId, value, "AuctionTypeId", True)
            End Set
        End Property

        Public Property AuctionStatusTypeId As Byte
            Get
                Return m_AuctionStatusTypeId
            End Get
            Set(value As Byte)
                ' The status setter follows the same pattern, and its name literal matches the
                ' property name.
                Me.SetFieldValue(Of Byte)(m_AuctionStatusTypeId, value, "AuctionStatusTypeId", True)
            End Set
        End Property

        Public Property AuctionStartDate As InsDateTime
            Get
                Return m_AuctionStartDate
            End Get
            Set(value As InsDateTime)
                ' Date setters pass InsDateTime through SetFieldValue, just as the numeric ones
                ' do.
                Me.SetFieldValue(Of InsDateTime)(m_AuctionStartDate, value, "AuctionStartDate", True)
            End Set
        End Property

        Public Property BidExpirationDate As InsDateTime
            Get
                Return m_BidExpirationDate
            End Get
            Set(value As InsDateTime)
                Me.SetFieldValue(Of InsDateTime)(m_BidExpirationDate, value, "BidExpirationDate", True)
            End Set
        End Property

        Public Property CopartMakeId As Short
            Get
                Return m_CopartMakeId
            End Get
            Set(value As Short)
                ' This property uses the Short type of its field.
                Me.SetFieldValue(Of Short)(m_CopartMakeId, value, "CopartMakeId", True)
            End Set
        End Property

        Public Property CopartVehicleTypeId As Byte
            Get
                Return m_CopartVehicleTypeId
            End Get
            Set(value As Byte)
                Me.SetFieldValue(Of Byte)(m_CopartVehicleTypeId, value, "CopartVehicleTypeId", True)
            End Set
        End Property

        Public Property SalvageLotNotes As String
            Get
                Return m_SalvageLotNotes
            End Get
            Set(value As String)
                ' This string setter follows the same SetFieldValue call as the other text fields.
                Me.SetFieldValue(Of String)(m_SalvageLotNotes, value, "SalvageLotNotes", True)
            End Set
        End Property

        Public Property SaleDate As InsDateTime
            Get
                Return m_SaleDate
            End Get
            Set(value As InsDateTime)
                Me.SetFieldValue(Of InsDateTime)(m_SaleDate, value, "SaleDate", True)
            End Set
        End Property

        Public Property AssignmentDate As InsDateTime
            Get
                Return m_AssignmentDate
            End Get
            Set(value As InsDateTime)
                Me.SetFieldValue(Of InsDateTime)(m_AssignmentDate, value, "AssignmentDate", True)
            End Set
        End Property

        Public Property AuctionDeliveryTypeId As Byte
            Get
                Return m_AuctionDeliveryTypeId
            End Get
            Set(value As Byte)
                Me.SetFieldValue(Of Byte)(m_AuctionDeliveryTypeId, value, "AuctionDeliveryTypeId", True)
            End Set
        End Property

        Public Property PreviewAllowIndicator As Boolean
            Get
                Return m_PreviewAllowIndicator
            End Get
            Set(value As Boolean)
                ' Boolean setters pass True as the last argument to SetFieldValue, like the other
                ' scalars.
                Me.SetFieldValue(Of Boolean)(m_PreviewAllowIndicator, value, "PreviewAllowIndicator", True)
            End Set
        End Property

        Public Property BidApprovalRequiredIndicator As Boolean
            Get
                Return m_BidApprovalRequiredIndicator
            End Get
            Set(value As Boolean)
                Me.SetFieldValue(Of Boolean)(m_BidApprovalRequiredIndicator, value, "BidApprovalRequiredIndicator", True)
            End Set
        End Property

        Public Property MinimumBidAmount As Decimal
            Get
                Return m_MinimumBidAmount
            End Get
            Set(value As Decimal)
                ' This is a Decimal setter. No rounding or range check happens here before
                ' SetFieldValue.
                Me.SetFieldValue(Of Decimal)(m_MinimumBidAmount, value, "MinimumBidAmount", True)
            End Set
        End Property

        Public Property SoldAmount As Decimal
            Get
                Return m_SoldAmount
            End Get
            Set(value As Decimal)
                ' The sold amount is set independently of the minimum bid. This class does not
                ' compare the two.
                Me.SetFieldValue(Of Decimal)(m_SoldAmount, value, "SoldAmount", True)
            End Set
        End Property

        Public Property SellerHoldIndicator As Boolean
            Get
                Return m_SellerHoldIndicator
            End Get
            Set(value As Boolean)
                Me.SetFieldValue(Of Boolean)(m_SellerHoldIndicator, value, "SellerHoldIndicator", True)
            End Set
        End Property

        Public Property SellerHoldNumber As String
            Get
                Return m_SellerHoldNumber
            End Get
            Set(value As String)
                ' This setter follows the plain string pattern. Its field is not in the callbacks'
                ' lists.
                Me.SetFieldValue(Of String)(m_SellerHoldNumber, value, "SellerHoldNumber", True)
            End Set
        End Property

        Public Property ActualPickupDate As InsDateTime
            Get
                Return m_ActualPickupDate
            End Get
            Set(value As InsDateTime)
                Me.SetFieldValue(Of InsDateTime)(m_ActualPickupDate, value, "ActualPickupDate", True)
            End Set
        End Property

        Public Property SalvageSoldDate As InsDateTime
            Get
                Return m_SalvageSoldDate
            End Get
            Set(value As InsDateTime)
                Me.SetFieldValue(Of InsDateTime)(m_SalvageSoldDate, value, "SalvageSoldDate", True)
            End Set
        End Property

        Public Property FinalPaymentDate As InsDateTime
            Get
                Return m_FinalPaymentDate
            End Get
            Set(value As InsDateTime)
                Me.SetFieldValue(Of InsDateTime)(m_FinalPaymentDate, value, "FinalPaymentDate", True)
            End Set
        End Property

        Public Property SellerSettlementDate As InsDateTime
            Get
                Return m_SellerSettlementDate
            End Get
            Set(value As InsDateTime)
                Me.SetFieldValue(Of InsDateTime)(m_SellerSettlementDate, value, "SellerSettlementDate", True)
            End Set
        End Property

        Public Property SalvageClosedDate As InsDateTime
            Get
                Return m_SalvageClosedDate
            End Get
            Set(value As InsDateTime)
                Me.SetFieldValue(Of InsDateTime)(m_SalvageClosedDate, value, "SalvageClosedDate", True)
            End Set
        End Property

        Public Property CancellationCode As String
            Get
                Return m_CancellationCode
            End Get
            Set(value As String)
                Me.SetFieldValue(Of String)(m_CancellationCode, value, "CancellationCode", True)
            End Set
        End Property

        Public Property CancellationDscr As String
            Get
                Return m_CancellationDscr
            End Get
            Set(value As String)
                Me.SetFieldValue(Of String)(m_CancellationDscr, value, "CancellationDscr", True)
            End Set
        End Property

        Public Property SalvageYardId As Short
            Get
                Return m_SalvageYardId
            End Get
            Set(value As Short)
                ' This sets only the numeric yard id and does not touch AuctionSalvageYard.
                Me.SetFieldValue(Of Short)(m_SalvageYardId, value, "SalvageYardId", True)
            End Set
        End Property

        Public Property IAAVehicleTypeId As Integer
            Get
                Return m_IAAVehicleTypeId
            End Get
            Set(value As Integer)
                Me.SetFieldValue(Of Integer)(m_IAAVehicleTypeId, value, "IAAVehicleTypeId", True)
            End Set
        End Property

        Public Property TitleWorkOnlyIndicator As Boolean
            Get
                Return m_TitleWorkOnlyIndicator
            End Get
            Set(value As Boolean)
                Me.SetFieldValue(Of Boolean)(m_TitleWorkOnlyIndicator, value, "TitleWorkOnlyIndicator", True)
            End Set
        End Property

        Public Property TitleDirectProgramIndicator As Boolean
            Get
                Return m_TitleDirectProgramIndicator
            End Get
            Set(value As Boolean)
                Me.SetFieldValue(Of Boolean)(m_TitleDirectProgramIndicator, value, "TitleDirectProgramIndicator", True)
            End Set
        End Property

        Public Property IAAInspectionServiceTypeId As Integer
            Get
                Return m_IAAInspectionServiceTypeId
            End Get
            Set(value As Integer)
                Me.SetFieldValue(Of Integer)(m_IAAInspectionServiceTypeId, value, "IAAInspectionServiceTypeId", True)
            End Set
        End Property

        Public Property InspectionDescription As String
            Get
                Return m_InspectionDescription
            End Get
            Set(value As String)
                ' The name passed here is the property name, InspectionDescription, not the column
                ' name.
                Me.SetFieldValue(Of String)(m_InspectionDescription, value, "InspectionDescription", True)
            End Set
        End Property

        Public Property SalvageAmount As Decimal
            Get
                Return m_SalvageAmount
            End Get
            Set(value As Decimal)
                Me.SetFieldValue(Of Decimal)(m_SalvageAmount, value, "SalvageAmount", True)
            End Set
        End Property

        Public Property IAATotalChargeAmount As Decimal
            Get
                Return m_IAATotalChargeAmount
            End Get
            Set(value As Decimal)
                Me.SetFieldValue(Of Decimal)(m_IAATotalChargeAmount, value, "IAATotalChargeAmount", True)
            End Set
        End Property

        Public Property OutsideTotalChargeAmount As Decimal
            Get
                Return m_OutsideTotalChargeAmount
            End Get
            Set(value As Decimal)
                Me.SetFieldValue(Of Decimal)(m_OutsideTotalChargeAmount, value, "OutsideTotalChargeAmount", True)
            End Set
        End Property

        Public Property NetSettlementAmount As Decimal
            Get
                Return m_NetSettlementAmount
            End Get
            Set(value As Decimal)
                ' The net amount is assigned only here and is not recalculated by the other amount
                ' setters.
                Me.SetFieldValue(Of Decimal)(m_NetSettlementAmount, value, "NetSettlementAmount", True)
            End Set
        End Property

        Public Property VehicleHoldIndicator As Boolean
            Get
                Return m_VehicleHoldIndicator
            End Get
            Set(value As Boolean)
                Me.SetFieldValue(Of Boolean)(m_VehicleHoldIndicator, value, "VehicleHoldIndicator", True)
            End Set
        End Property

        Public Property TowerNotes As String
            Get
                Return m_TowerNotes
            End Get
            Set(value As String)
                Me.SetFieldValue(Of String)(m_TowerNotes, value, "TowerNotes", True)
            End Set
        End Property

        ''' <summary>
        ''' The getter creates an empty ClaimEntity on first read so that callers can set its
        ''' members without a null check.
        ''' </summary>
        Public Property AuctionSalvageYard As ClaimEntity
            Get
                ' Once created here, the entity is non-null and will be written on serialization
                ' even if it stays empty.
                If m_AuctionSalvageYard Is Nothing Then m_AuctionSalvageYard = New ClaimEntity
                Return m_AuctionSalvageYard
            End Get
            Set(value As ClaimEntity)
                ' Every ClaimEntity and collection setter that calls SetFieldValue passes False as
                ' the last argument, while the scalar setters pass True.
                Me.SetFieldValue(Of ClaimEntity)(m_AuctionSalvageYard, value, "AuctionSalvageYard", False)
            End Set
        End Property

        Public Property PreviewDays As String
            Get
                Return m_PreviewDays
            End Get
            Set(value As String)
                ' The preview days string is stored as given. Only blankness is changed by the
                ' callbacks.
                Me.SetFieldValue(Of String)(m_PreviewDays, value, "PreviewDays", True)
            End Set
        End Property

        Public Property PreviewStartTime As String
            Get
                Return m_PreviewStartTime
            End Get
            Set(value As String)
                Me.SetFieldValue(Of String)(m_PreviewStartTime, value, "PreviewStartTime", True)
            End Set
        End Property

        Public Property PreviewEndTime As String
            Get
                Return m_PreviewEndTime
            End Get
            Set(value As String)
                Me.SetFieldValue(Of String)(m_PreviewEndTime, value, "PreviewEndTime", True)
            End Set
        End Property

        Public Property PreviewInformation As ClaimEntity
            Get
                ' This is the same lazy creation as AuctionSalvageYard. A plain read is enough to
                ' make the entity appear in serialized output.
                If m_PreviewInformation Is Nothing Then m_PreviewInformation = New ClaimEntity
                Return m_PreviewInformation
            End Get
            Set(value As ClaimEntity)
                ' This passes False as the last argument, like the other ClaimEntity setters.
                Me.SetFieldValue(Of ClaimEntity)(m_PreviewInformation, value, "PreviewInformation", False)
            End Set
        End Property

        Public Property AuctionPickupLocationTypeId As Byte
            Get
                Return m_AuctionPickupLocationTypeId
            End Get
            Set(value As Byte)
                ' This is the Byte pickup location type id, routed through SetFieldValue with
                ' True.
                Me.SetFieldValue(Of Byte)(m_AuctionPickupLocationTypeId, value, "AuctionPickupLocationTypeId", True)
            End Set
        End Property

        Public Property PickupHoldIndicator As Boolean
            Get
                Return m_PickupHoldIndicator
            End Get
            Set(value As Boolean)
                ' This sets only the flag and leaves PickupHoldNotes unchanged.
                Me.SetFieldValue(Of Boolean)(m_PickupHoldIndicator, value, "PickupHoldIndicator", True)
            End Set
        End Property

        Public Property PickupDate As InsDateTime
            Get
                Return m_PickupDate
            End Get
            Set(value As InsDateTime)
                ' This sets PickupDate only. ActualPickupDate is a separate property.
                Me.SetFieldValue(Of InsDateTime)(m_PickupDate, value, "PickupDate", True)
            End Set
        End Property

        Public Property PickupHoldNotes As String
            Get
                Return m_PickupHoldNotes
            End Get
            Set(value As String)
                Me.SetFieldValue(Of String)(m_PickupHoldNotes, value, "PickupHoldNotes", True)
            End Set
        End Property

        Public Property PickupDays As String
            Get
                Return m_PickupDays
            End Get
            Set(value As String)
                Me.SetFieldValue(Of String)(m_PickupDays, value, "PickupDays", True)
            End Set
        End Property

        Public Property PickupStartTime As String
            Get
                Return m_PickupStartTime
            End Get
            Set(value As String)
                Me.SetFieldValue(Of String)(m_PickupStartTime, value, "PickupStartTime", True)
            End Set
        End Property

        Public Property PickupEndTime As String
            Get
                Return m_PickupEndTime
            End Get
            Set(value As String)
                Me.SetFieldValue(Of String)(m_PickupEndTime, value, "PickupEndTime", True)
            End Set
        End Property

        Public Property PickupContactInformation As ClaimEntity
            Get
                ' The getter creates the contact entity on first read.
                If m_PickupContactInformation Is Nothing Then m_PickupContactInformation = New ClaimEntity
                Return m_PickupContactInformation
            End Get
            Set(value As ClaimEntity)
                Me.SetFieldValue(Of ClaimEntity)(m_PickupContactInformation, value, "PickupContactInformation", False)
            End Set
        End Property

        Public Property PickupCompanyInformation As ClaimEntity
            Get
                ' The getter creates the company entity on first read, independently of the
                ' contact entity.
                If m_PickupCompanyInformation Is Nothing Then m_PickupCompanyInformation = New ClaimEntity
                Return m_PickupCompanyInformation
            End Get
            Set(value As ClaimEntity)
                Me.SetFieldValue(Of ClaimEntity)(m_PickupCompanyInformation, value, "PickupCompanyInformation", False)
            End Set
        End Property

        Public Property AdvanceOtherAmount As Decimal
            Get
                Return m_AdvanceOtherAmount
            End Get
            Set(value As Decimal)
                ' Each advance setter updates only its own amount. No total or limit is updated
                ' alongside it.
                Me.SetFieldValue(Of Decimal)(m_AdvanceOtherAmount, value, "AdvanceOtherAmount", True)
            End Set
        End Property

        Public Property AdvanceTowingAmount As Decimal
            Get
                Return m_AdvanceTowingAmount
            End Get
            Set(value As Decimal)
                Me.SetFieldValue(Of Decimal)(m_AdvanceTowingAmount, value, "AdvanceTowingAmount", True)
            End Set
        End Property

        Public Property AdvanceStorageAmount As Decimal
            Get
                Return m_AdvanceStorageAmount
            End Get
            Set(value As Decimal)
                Me.SetFieldValue(Of Decimal)(m_AdvanceStorageAmount, value, "AdvanceStorageAmount", True)
            End Set
        End Property

        Public Property AdvanceTearDownAmount As Decimal
            Get
                Return m_AdvanceTearDownAmount
            End Get
            Set(value As Decimal)
                Me.SetFieldValue(Of Decimal)(m_AdvanceTearDownAmount, value, "AdvanceTearDownAmount", True)
            End Set
        End Property

        Public Property AdvanceAdminAmount As Decimal
            Get
                Return m_AdvanceAdminAmount
            End Get
            Set(value As Decimal)
                Me.SetFieldValue(Of Decimal)(m_AdvanceAdminAmount, value, "AdvanceAdminAmount", True)
            End Set
        End Property

        Public Property PrepaidAdvanceOtherAmount As Decimal
            Get
                Return m_PrepaidAdvanceOtherAmount
            End Get
            Set(value As Decimal)
                Me.SetFieldValue(Of Decimal)(m_PrepaidAdvanceOtherAmount, value, "PrepaidAdvanceOtherAmount", True)
            End Set
        End Property

        Public Property PrepaidAdvanceTowingAmount As Decimal
            Get
                Return m_PrepaidAdvanceTowingAmount
            End Get
            Set(value As Decimal)
                Me.SetFieldValue(Of Decimal)(m_PrepaidAdvanceTowingAmount, value, "PrepaidAdvanceTowingAmount", True)
            End Set
        End Property

        Public Property PrepaidAdvanceStorageAmount As Decimal
            Get
                Return m_PrepaidAdvanceStorageAmount
            End Get
            Set(value As Decimal)
                Me.SetFieldValue(Of Decimal)(m_PrepaidAdvanceStorageAmount, value, "PrepaidAdvanceStorageAmount", True)
            End Set
        End Property

        Public Property PrepaidAdvanceTearDownAmount As Decimal
            Get
                Return m_PrepaidAdvanceTearDownAmount
            End Get
            Set(value As Decimal)
                Me.SetFieldValue(Of Decimal)(m_PrepaidAdvanceTearDownAmount, value, "PrepaidAdvanceTearDownAmount", True)
            End Set
        End Property

        Public Property PrepaidAdvanceAdminAmount As Decimal
            Get
                Return m_PrepaidAdvanceAdminAmount
            End Get
            Set(value As Decimal)
                Me.SetFieldValue(Of Decimal)(m_PrepaidAdvanceAdminAmount, value, "PrepaidAdvanceAdminAmount", True)
            End Set
        End Property

        Public Property AdvanceMaxAuthorizedAmount As Decimal
            Get
                Return m_AdvanceMaxAuthorizedAmount
            End Get
            Set(value As Decimal)
                ' Setting the limit does not re-check the advance amounts already stored.
                Me.SetFieldValue(Of Decimal)(m_AdvanceMaxAuthorizedAmount, value, "AdvanceMaxAuthorizedAmount", True)
            End Set
        End Property

        Public Property PayAdvanceChargesYesNoId As Integer
            Get
                Return m_PayAdvanceChargesYesNoId
            End Get
            Set(value As Integer)
                ' The YesNo id setter passes an Integer, not a Boolean.
                Me.SetFieldValue(Of Integer)(m_PayAdvanceChargesYesNoId, value, "PayAdvanceChargesYesNoId", True)
            End Set
        End Property

        Public Property SalvageBuyerContactInformation As ClaimEntity
            Get
                ' This creates the buyer contact entity on first read.
                If m_SalvageBuyerContactInformation Is Nothing Then m_SalvageBuyerContactInformation = New ClaimEntity
                Return m_SalvageBuyerContactInformation
            End Get
            Set(value As ClaimEntity)
                Me.SetFieldValue(Of ClaimEntity)(m_SalvageBuyerContactInformation, value, "SalvageBuyerContactInformation", False)
            End Set
        End Property

        Public Property SalvageBuyerInformation As ClaimEntity
            Get
                ' This creates the buyer entity on first read.
                If m_SalvageBuyerInformation Is Nothing Then m_SalvageBuyerInformation = New ClaimEntity
                Return m_SalvageBuyerInformation
            End Get
            Set(value As ClaimEntity)
                Me.SetFieldValue(Of ClaimEntity)(m_SalvageBuyerInformation, value, "SalvageBuyerInformation", False)
            End Set
        End Property

        Public Property DispatchDate As InsDateTime
            Get
                Return m_DispatchDate
            End Get
            Set(value As InsDateTime)
                ' The dispatch date set here is one of the five dates the serialization callbacks
                ' switch between empty and nothing.
                Me.SetFieldValue(Of InsDateTime)(m_DispatchDate, value, "DispatchDate", True)
            End Set
        End Property

        Public Property SalvageDropOffDate As InsDateTime
            Get
                Return m_SalvageDropOffDate
            End Get
            Set(value As InsDateTime)
                Me.SetFieldValue(Of InsDateTime)(m_SalvageDropOffDate, value, "SalvageDropOffDate", True)
            End Set
        End Property

        Public Property StorageStartDate As InsDateTime
            Get
                Return m_StorageStartDate
            End Get
            Set(value As InsDateTime)
                Me.SetFieldValue(Of InsDateTime)(m_StorageStartDate, value, "StorageStartDate", True)
            End Set
        End Property

        Public Property StorageStopDate As InsDateTime
            Get
                Return m_StorageStopDate
            End Get
            Set(value As InsDateTime)
                ' Setting the stop date does not change StorageDays.
                Me.SetFieldValue(Of InsDateTime)(m_StorageStopDate, value, "StorageStopDate", True)
            End Set
        End Property

        Public Property StorageDays As Integer
            Get
                Return m_StorageDays
            End Get
            Set(value As Integer)
                ' StorageDays is set only through this property.
                Me.SetFieldValue(Of Integer)(m_StorageDays, value, "StorageDays", True)
            End Set
        End Property

        Public Property CheckinDate As InsDateTime
            Get
                Return m_CheckinDate
            End Get
            Set(value As InsDateTime)
                Me.SetFieldValue(Of InsDateTime)(m_CheckinDate, value, "CheckinDate", True)
            End Set
        End Property

        ''' <summary>
        ''' Like the other child collections below, this one is Protected, carries a DataMember
        ''' without a DataField, and is declared next to its property.
        ''' </summary>
        <DataMember(Name:="LotStatuses", EmitDefaultValue:=False)>
        Protected m_LotStatuses As InsCollection(Of SalvageAuctionLotStatusLog)
        ''' <summary>
        ''' The getter creates an empty collection on demand. Unlike AttachmentLinks, the setter
        ''' goes through SetFieldValue, passing False.
        ''' </summary>
        Public Property LotStatuses As InsCollection(Of SalvageAuctionLotStatusLog)
            Get
                ' A read alone creates the collection, which is then written even if empty.
                If m_LotStatuses Is Nothing Then m_LotStatuses = New InsCollection(Of SalvageAuctionLotStatusLog)
                Return m_LotStatuses
            End Get
            Set(value As InsCollection(Of SalvageAuctionLotStatusLog))
                Me.SetFieldValue(Of InsCollection(Of SalvageAuctionLotStatusLog))(m_LotStatuses, value, "LotStatuses", False)
            End Set
        End Property

        <DataMember(Name:="SalvageAuctionTitles", EmitDefaultValue:=False)>
        Protected m_SalvageAuctionTitles As InsCollection(Of SalvageAuctionTitle)
        Public Property SalvageAuctionTitles As InsCollection(Of SalvageAuctionTitle)
            Get
                ' This collection is created lazily, in the same way as LotStatuses.
                If m_SalvageAuctionTitles Is Nothing Then m_SalvageAuctionTitles = New InsCollection(Of SalvageAuctionTitle)
                Return m_SalvageAuctionTitles
            End Get
            Set(value As InsCollection(Of SalvageAuctionTitle))
                Me.SetFieldValue(Of InsCollection(Of SalvageAuctionTitle))(m_SalvageAuctionTitles, value, "SalvageAuctionTitles", False)
            End Set
        End Property

        <DataMember(Name:="SalvageAuctionTitleProblems", EmitDefaultValue:=False)>
        Protected m_SalvageAuctionTitleProblems As InsCollection(Of SalvageAuctionTitleProblem)
        Public Property SalvageAuctionTitleProblems As InsCollection(Of SalvageAuctionTitleProblem)
            Get
                ' This collection is created lazily, separate from SalvageAuctionTitles.
                If m_SalvageAuctionTitleProblems Is Nothing Then m_SalvageAuctionTitleProblems = New InsCollection(Of SalvageAuctionTitleProblem)
                Return m_SalvageAuctionTitleProblems
            End Get
            Set(value As InsCollection(Of SalvageAuctionTitleProblem))
                Me.SetFieldValue(Of InsCollection(Of SalvageAuctionTitleProblem))(m_SalvageAuctionTitleProblems, value, "SalvageAuctionTitleProblems", False)
            End Set
        End Property

        <DataMember(Name:="SalvageAuctionReleaseProblems", EmitDefaultValue:=False)>
        Protected m_SalvageAuctionReleaseProblems As InsCollection(Of SalvageAuctionReleaseProblem)
        Public Property SalvageAuctionReleaseProblems As InsCollection(Of SalvageAuctionReleaseProblem)
            Get
                ' This collection is created lazily in the same pattern.
                If m_SalvageAuctionReleaseProblems Is Nothing Then m_SalvageAuctionReleaseProblems = New InsCollection(Of SalvageAuctionReleaseProblem)
                Return m_SalvageAuctionReleaseProblems
            End Get
            Set(value As InsCollection(Of SalvageAuctionReleaseProblem))
                Me.SetFieldValue(Of InsCollection(Of SalvageAuctionReleaseProblem))(m_SalvageAuctionReleaseProblems, value, "SalvageAuctionReleaseProblems", False)
            End Set
        End Property

        <DataMember(Name:="SalvageAuctionComments", EmitDefaultValue:=False)>
        Protected m_SalvageAuctionComments As InsCollection(Of SalvageAuctionComment)
        Public Property SalvageAuctionComments As InsCollection(Of SalvageAuctionComment)
            Get
                ' The comments collection is created on first read.
                If m_SalvageAuctionComments Is Nothing Then m_SalvageAuctionComments = New InsCollection(Of SalvageAuctionComment)
                Return m_SalvageAuctionComments
            End Get
            Set(value As InsCollection(Of SalvageAuctionComment))
                Me.SetFieldValue(Of InsCollection(Of SalvageAuctionComment))(m_SalvageAuctionComments, value, "SalvageAuctionComments", False)
            End Set
        End Property

        <DataMember(Name:="SalvageAuctionEnhancements", EmitDefaultValue:=False)>
        Protected m_SalvageAuctionEnhancements As InsCollection(Of SalvageAuctionEnhancement)
        Public Property SalvageAuctionEnhancements As InsCollection(Of SalvageAuctionEnhancement)
            Get
                ' The enhancements collection is created on first read.
                If m_SalvageAuctionEnhancements Is Nothing Then m_SalvageAuctionEnhancements = New InsCollection(Of SalvageAuctionEnhancement)
                Return m_SalvageAuctionEnhancements
            End Get
            Set(value As InsCollection(Of SalvageAuctionEnhancement))
                Me.SetFieldValue(Of InsCollection(Of SalvageAuctionEnhancement))(m_SalvageAuctionEnhancements, value, "SalvageAuctionEnhancements", False)
            End Set
        End Property

        Public Property EarlyTowIndicator As Boolean
            Get
                Return m_EarlyTowIndicator
            End Get
            Set(value As Boolean)
                ' The early tow flag goes through SetFieldValue with True, and only True is
                ' written when serialized.
                Me.SetFieldValue(Of Boolean)(m_EarlyTowIndicator, value, "EarlyTowIndicator", True)
            End Set
        End Property

        Public Property TitleRequestedDate As InsDateTime
            Get
                Return m_TitleRequestedDate
            End Get
            Set(value As InsDateTime)
                ' This title date is set independently of TitleReceivedDate, and their order is
                ' not checked here.
                Me.SetFieldValue(Of InsDateTime)(m_TitleRequestedDate, value, "TitleRequestedDate", True)
            End Set
        End Property

        Public Property TitleReceivedDate As InsDateTime
            Get
                Return m_TitleReceivedDate
            End Get
            Set(value As InsDateTime)
                Me.SetFieldValue(Of InsDateTime)(m_TitleReceivedDate, value, "TitleReceivedDate", True)
            End Set
        End Property

        Public Property PreviewNotes As String
            Get
                Return m_PreviewNotes
            End Get
            Set(value As String)
                ' The preview notes are among the strings the callbacks normalize.
                Me.SetFieldValue(Of String)(m_PreviewNotes, value, "PreviewNotes", True)
            End Set
        End Property

        Public Property IAACancelReasonTypeId As Integer
            Get
                Return m_IAACancelReasonTypeId
            End Get
            Set(value As Integer)
                ' This cancel reason id is stored independently of CancellationCode and
                ' CancellationDscr.
                Me.SetFieldValue(Of Integer)(m_IAACancelReasonTypeId, value, "IAACancelReasonTypeId", True)
            End Set
        End Property

        Public Property IAACancelVehicleDispositionTypeId As Integer
            Get
                Return m_IAACancelVehicleDispositionTypeId
            End Get
            Set(value As Integer)
                Me.SetFieldValue(Of Integer)(m_IAACancelVehicleDispositionTypeId, value, "IAACancelVehicleDispositionTypeId", True)
            End Set
        End Property

        Public Property AuctionReturnTow As ClaimEntity
            Get
                ' This creates the return tow entity on first read.
                If m_AuctionReturnTow Is Nothing Then m_AuctionReturnTow = New ClaimEntity
                Return m_AuctionReturnTow
            End Get
            Set(value As ClaimEntity)
                Me.SetFieldValue(Of ClaimEntity)(m_AuctionReturnTow, value, "AuctionReturnTow", False)
            End Set
        End Property

        ''' <summary>
        ''' The serializer runs this before writing. Each listed string that is Nothing, empty, or
        ''' whitespace-only becomes Nothing, so EmitDefaultValue False drops it from the output. For
        ''' example, TowerNotes of three spaces is not written at all.
        ''' </summary>
        <OnSerializing>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' The order of these lines does not matter, because each one touches only its own
            ' field.
            If String.IsNullOrWhiteSpace(Me.m_PickupHoldNotes) Then Me.m_PickupHoldNotes = Nothing
            If String.IsNullOrWhiteSpace(Me.m_PreviewNotes) Then Me.m_PreviewNotes = Nothing
            If String.IsNullOrWhiteSpace(Me.m_PreviewStartTime) Then Me.m_PreviewStartTime = Nothing
            If String.IsNullOrWhiteSpace(Me.m_PreviewEndTime) Then Me.m_PreviewEndTime = Nothing
            If String.IsNullOrWhiteSpace(Me.m_PreviewDays) Then Me.m_PreviewDays = Nothing
            If String.IsNullOrWhiteSpace(Me.m_PickupStartTime) Then Me.m_PickupStartTime = Nothing
            If String.IsNullOrWhiteSpace(Me.m_PickupEndTime) Then Me.m_PickupEndTime = Nothing
            If String.IsNullOrWhiteSpace(Me.m_PickupDays) Then Me.m_PickupDays = Nothing
            If String.IsNullOrWhiteSpace(Me.m_SalvageLotNumber) Then Me.m_SalvageLotNumber = Nothing
            If String.IsNullOrWhiteSpace(Me.m_SalvageLotNotes) Then Me.m_SalvageLotNotes = Nothing
            If String.IsNullOrWhiteSpace(Me.m_CancellationCode) Then Me.m_CancellationCode = Nothing
            If String.IsNullOrWhiteSpace(Me.m_CancellationDscr) Then Me.m_CancellationDscr = Nothing
            If String.IsNullOrWhiteSpace(Me.m_InspectionDescription) Then Me.m_InspectionDescription = Nothing
            If String.IsNullOrWhiteSpace(Me.m_TowerNotes) Then Me.m_TowerNotes = Nothing
            ' Only these five dates are handled. IsEmpty values are switched to the nothing state
            ' with SetToNothing, while the other InsDateTime fields go out as they are.
            If Me.m_DispatchDate.IsEmpty() Then Me.m_DispatchDate.SetToNothing()
            If Me.m_SalvageDropOffDate.IsEmpty() Then Me.m_SalvageDropOffDate.SetToNothing()
            If Me.m_StorageStartDate.IsEmpty() Then Me.m_StorageStartDate.SetToNothing()
            If Me.m_StorageStopDate.IsEmpty() Then Me.m_StorageStopDate.SetToNothing()
            If Me.m_CheckinDate.IsEmpty() Then Me.m_CheckinDate.SetToNothing()
        End Sub

        ''' <summary>
        ''' The serializer runs this after writing finishes, to undo OnSerializing on the live
        ''' object. A whitespace-only value does not come back: "   " ends as String.Empty. If
        ''' writing stops with an error, this does not run, and the nulled fields stay Nothing.
        ''' </summary>
        <OnSerialized>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' This restores each string that OnSerializing set to Nothing, using the same fourteen
            ' fields.
            If Me.m_PickupHoldNotes Is Nothing Then Me.m_PickupHoldNotes = String.Empty
            If Me.m_PreviewNotes Is Nothing Then Me.m_PreviewNotes = String.Empty
            If Me.m_PreviewStartTime Is Nothing Then Me.m_PreviewStartTime = String.Empty
            If Me.m_PreviewEndTime Is Nothing Then Me.m_PreviewEndTime = String.Empty
            If Me.m_PreviewDays Is Nothing Then Me.m_PreviewDays = String.Empty
            If Me.m_PickupStartTime Is Nothing Then Me.m_PickupStartTime = String.Empty
            If Me.m_PickupEndTime Is Nothing Then Me.m_PickupEndTime = String.Empty
            If Me.m_PickupDays Is Nothing Then Me.m_PickupDays = String.Empty
            If Me.m_SalvageLotNumber Is Nothing Then Me.m_SalvageLotNumber = String.Empty
            If Me.m_SalvageLotNotes Is Nothing Then Me.m_SalvageLotNotes = String.Empty
            If Me.m_CancellationCode Is Nothing Then Me.m_CancellationCode = String.Empty
            If Me.m_CancellationDscr Is Nothing Then Me.m_CancellationDscr = String.Empty
            If Me.m_InspectionDescription Is Nothing Then Me.m_InspectionDescription = String.Empty
            If Me.m_TowerNotes Is Nothing Then Me.m_TowerNotes = String.Empty
            ' The same five dates go back from the nothing state to empty with SetToEmpty.
            If Me.m_DispatchDate.IsNothing() Then Me.m_DispatchDate.SetToEmpty()
            If Me.m_SalvageDropOffDate.IsNothing() Then Me.m_SalvageDropOffDate.SetToEmpty()
            If Me.m_StorageStartDate.IsNothing() Then Me.m_StorageStartDate.SetToEmpty()
            If Me.m_StorageStopDate.IsNothing() Then Me.m_StorageStopDate.SetToEmpty()
            If Me.m_CheckinDate.IsNothing() Then Me.m_CheckinDate.SetToEmpty()
        End Sub

        ''' <summary>
        ''' The data contract serializer builds the object without running constructors or field
        ''' initializers, so any listed string missing from the input arrives as Nothing. This
        ''' method turns those back into String.Empty. Strings outside the list, such as
        ''' AuctionNumber, are not covered here.
        ''' </summary>
        <OnDeserialized>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' This covers the same fourteen strings as the two other callbacks, so all three lists
            ' must match if a field is added.
            If Me.m_PickupHoldNotes Is Nothing Then Me.m_PickupHoldNotes = String.Empty
            If Me.m_PreviewNotes Is Nothing Then Me.m_PreviewNotes = String.Empty
            If Me.m_PreviewStartTime Is Nothing Then Me.m_PreviewStartTime = String.Empty
            If Me.m_PreviewEndTime Is Nothing Then Me.m_PreviewEndTime = String.Empty
            If Me.m_PreviewDays Is Nothing Then Me.m_PreviewDays = String.Empty
            If Me.m_PickupStartTime Is Nothing Then Me.m_PickupStartTime = String.Empty
            If Me.m_PickupEndTime Is Nothing Then Me.m_PickupEndTime = String.Empty
            If Me.m_PickupDays Is Nothing Then Me.m_PickupDays = String.Empty
            If Me.m_SalvageLotNumber Is Nothing Then Me.m_SalvageLotNumber = String.Empty
            If Me.m_SalvageLotNotes Is Nothing Then Me.m_SalvageLotNotes = String.Empty
            If Me.m_CancellationCode Is Nothing Then Me.m_CancellationCode = String.Empty
            If Me.m_CancellationDscr Is Nothing Then Me.m_CancellationDscr = String.Empty
            If Me.m_InspectionDescription Is Nothing Then Me.m_InspectionDescription = String.Empty
            If Me.m_TowerNotes Is Nothing Then Me.m_TowerNotes = String.Empty
            ' Dates that arrived in the nothing state are set to empty, matching the state
            ' OnSerialized leaves them in.
            If Me.m_DispatchDate.IsNothing() Then Me.m_DispatchDate.SetToEmpty()
            If Me.m_SalvageDropOffDate.IsNothing() Then Me.m_SalvageDropOffDate.SetToEmpty()
            If Me.m_StorageStartDate.IsNothing() Then Me.m_StorageStartDate.SetToEmpty()
            If Me.m_StorageStopDate.IsNothing() Then Me.m_StorageStopDate.SetToEmpty()
            If Me.m_CheckinDate.IsNothing() Then Me.m_CheckinDate.SetToEmpty()
        End Sub

    End Class

End Namespace
