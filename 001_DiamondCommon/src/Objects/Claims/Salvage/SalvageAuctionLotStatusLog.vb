' Holds one status log row for a salvage auction lot as a serializable data object. Each protected
' field pairs a column name, given through DataField, with a wire name, given through DataMember,
' and a public property reads and writes it. The four numeric fields named last in the DataTable
' attribute are written straight into their fields, while every other property passes its value to
' the inherited SetFieldValue along with the property name. Three serialization hooks work around
' each write or read. Before writing, blank strings become Nothing so that EmitDefaultValue:=False
' drops them; after writing they are set back to String.Empty, and after reading any hooked string
' still Nothing becomes String.Empty.
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects
Imports System.Runtime.Serialization

Namespace Objects.Claims.Salvage
        
    ''' <summary>
    ''' Marked both Serializable and DataContract, so the object can be written by a formatter that
    ''' takes every instance field or by a data contract serializer that takes only DataMember
    ''' fields; the OnSerializing, OnSerialized and OnDeserialized hooks below run for either.
    ''' </summary>
    <Serializable()> _
    <DataContract(Name := "SalvageAuctionLotStatusLog", Namespace := "http://www.ralrolor.com/common/objects/1.0")> _
    <DataTable("Connection_Company", "SalvageAuctionLotStatusLog", "", "claimcontrol_id", "claimcontrolvehicle_num", "salvageauction_num", "salvageauctionlotstatuslog_num")> _
    Public Class SalvageAuctionLotStatusLog
         Inherits InsObject


#Region " Variables "


        ''' <summary>
        ''' claimcontrol_id
        ''' </summary>
        <DataField("claimcontrol_id")> _
        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> _
        Protected m_ClaimControlId As Integer = Nothing

        ''' <summary>
        ''' claimcontrolvehicle_num
        ''' </summary>
        <DataField("claimcontrolvehicle_num")> _
        <DataMember(Name:="ClaimControlVehicleNum", EmitDefaultValue:=False)> _
        Protected m_ClaimControlVehicleNum As Integer = Nothing

        ''' <summary>
        ''' salvageauction_num
        ''' </summary>
        <DataField("salvageauction_num")> _
        <DataMember(Name:="SalvageAuctionNum", EmitDefaultValue:=False)> _
        Protected m_SalvageAuctionNum As Byte = Nothing

        ''' <summary>
        ''' salvageauctionlotstatuslog_num
        ''' </summary>
        <DataField("salvageauctionlotstatuslog_num")> _
        <DataMember(Name:="SalvageAuctionLotStatusLogNum", EmitDefaultValue:=False)> _
        Protected m_SalvageAuctionLotStatusLogNum As Short = Nothing

        ''' <summary>
        ''' status_date
        ''' </summary>
        <DataField("status_date")> _
        <DataMember(Name:="StatusDate", EmitDefaultValue:=False)> _
        Protected m_StatusDate As Date = New Date(567709344000000000)

        ''' <summary>
        ''' event_date
        ''' </summary>
        <DataField("event_date")> _
        <DataMember(Name:="EventDate", EmitDefaultValue:=False)> _
        Protected m_EventDate As Date = New Date(567709344000000000)

        ''' <summary>
        ''' lot_stage_number
        ''' </summary>
        <DataField("lot_stage_number")> _
        <DataMember(Name:="LotStageNumber", EmitDefaultValue:=False)> _
        Protected m_LotStageNumber As Byte = Nothing

        ''' <summary>
        ''' lot_stage_dscr
        ''' </summary>
        <DataField("lot_stage_dscr")> _
        <DataMember(Name:="LotStageDscr", EmitDefaultValue:=False)> _
        Protected m_LotStageDscr As String = String.Empty

        ''' <summary>
        ''' event_code
        ''' </summary>
        <DataField("event_code")> _
        <DataMember(Name:="EventCode", EmitDefaultValue:=False)> _
        Protected m_EventCode As String = String.Empty

        ''' <summary>
        ''' event_dscr
        ''' </summary>
        <DataField("event_dscr")> _
        <DataMember(Name:="EventDscr", EmitDefaultValue:=False)> _
        Protected m_EventDscr As String = String.Empty

        ''' <summary>
        ''' status_code
        ''' </summary>
        <DataField("status_code")> _
        <DataMember(Name:="StatusCode", EmitDefaultValue:=False)> _
        Protected m_StatusCode As String = String.Empty

        ''' <summary>
        ''' status_dscr
        ''' </summary>
        <DataField("status_dscr")> _
        <DataMember(Name:="StatusDscr", EmitDefaultValue:=False)> _
        Protected m_StatusDscr As String = String.Empty

        ''' <summary>
        ''' diamond_generated_record_indicator
        ''' </summary>
        <DataField("diamond_generated_record_indicator")> _
        <DataMember(Name:="DiamondGeneratedRecordIndicator", EmitDefaultValue:=False)> _
        Protected m_DiamondGeneratedRecordIndicator As Boolean = Nothing

        ''' <summary>
        ''' last_modified_date
        ''' </summary>
        <DataField("last_modified_date")> _
        <DataMember(Name:="LastModifiedDate", EmitDefaultValue:=False)> _
        Protected m_LastModifiedDate As Date = New Date(567709344000000000)

        ''' <summary>
        ''' pcadded_date
        ''' </summary>
        <DataField("pcadded_date")> _
        <DataMember(Name:="PCAddedDate", EmitDefaultValue:=False)> _
        Protected m_PCAddedDate As Date = New Date(567709344000000000)

        ''' <summary>
        ''' event_tracking_identifier
        ''' </summary>
        <DataField("event_tracking_identifier")> _
        <DataMember(Name:="EventTrackingIdentifier", EmitDefaultValue:=False)> _
        Protected m_EventTrackingIdentifier As String = String.Empty

#End Region


#Region " Properties "


        ''' <summary>
        ''' claimcontrol_id
        ''' </summary>
        Public Property ClaimControlId() As Integer
            Get
                ' Returns the stored id as is; a field never assigned reads 0, because Nothing on
                ' an Integer is its default value, and under EmitDefaultValue:=False that 0 is
                ' left out of the data contract stream and reads back as 0.
                Return m_ClaimControlId
            End Get
            Set(Value As Integer)
                ' Key value written straight to the field without SetFieldValue, so whatever that
                ' inherited helper does on assignment is skipped here, as it is for the other
                ' three numeric columns named in the DataTable attribute.
                m_ClaimControlId = Value
            End Set
        End Property

        ''' <summary>
        ''' claimcontrolvehicle_num
        ''' </summary>
        Public Property ClaimControlVehicleNum() As Integer
            Get
                Return m_ClaimControlVehicleNum
            End Get
            Set(Value As Integer)
                m_ClaimControlVehicleNum = Value
            End Set
        End Property

        ''' <summary>
        ''' salvageauction_num
        ''' </summary>
        Public Property SalvageAuctionNum() As Byte
            Get
                Return m_SalvageAuctionNum
            End Get
            Set(Value As Byte)
                ' Byte field, so only 0 through 255 fit; VB checks a narrowing conversion from a
                ' wider integer by default and throws OverflowException above 255.
                m_SalvageAuctionNum = Value
            End Set
        End Property

        ''' <summary>
        ''' salvageauctionlotstatuslog_num
        ''' </summary>
        Public Property SalvageAuctionLotStatusLogNum() As Short
            Get
                Return m_SalvageAuctionLotStatusLogNum
            End Get
            Set(Value As Short)
                ' Short field holding up to 32767, set directly like the other key values.
                m_SalvageAuctionLotStatusLogNum = Value
            End Set
        End Property

        ''' <summary>
        ''' status_date
        ''' </summary>
        Public Property StatusDate() As Date
            Get
                ' An unset date returns the fixed tick value from the field initializer, not
                ' Date.MinValue. Because that value is not the type default,
                ' EmitDefaultValue:=False does not drop it, so it is written like any date that
                ' was set. A stream that lacks StatusDate leaves the field at Date.MinValue
                ' instead, because initializers are skipped on read and OnDeserializedMethod
                ' restores only strings.
                Return m_StatusDate
            End Get
            Set(Value As Date)
                ' Routes through the inherited SetFieldValue with the property name and True, the
                ' same call shape used by every non-key setter in this class.
                SetFieldValue(m_StatusDate, value, "StatusDate", True)
            End Set
        End Property

        ''' <summary>
        ''' event_date
        ''' </summary>
        Public Property EventDate() As Date
            Get
                Return m_EventDate
            End Get
            Set(Value As Date)
                SetFieldValue(m_EventDate, value, "EventDate", True)
            End Set
        End Property

        ''' <summary>
        ''' lot_stage_number
        ''' </summary>
        Public Property LotStageNumber() As Byte
            Get
                Return m_LotStageNumber
            End Get
            Set(Value As Byte)
                SetFieldValue(m_LotStageNumber, value, "LotStageNumber", True)
            End Set
        End Property

        ''' <summary>
        ''' lot_stage_dscr
        ''' </summary>
        Public Property LotStageDscr() As String
            Get
                ' LotStageDscr is not blanked by OnSerializingMethod, so a whitespace-only value
                ' such as "  " is written as it stands, whereas the five other strings become
                ' Nothing and are omitted.
                Return m_LotStageDscr
            End Get
            Set(Value As String)
                SetFieldValue(m_LotStageDscr, value, "LotStageDscr", True)
            End Set
        End Property

        ''' <summary>
        ''' event_code
        ''' </summary>
        Public Property EventCode() As String
            Get
                ' Starts as String.Empty. After any serialization it is String.Empty rather than
                ' whatever whitespace it held, since "   " becomes Nothing before the write and
                ' then String.Empty after it.
                Return m_EventCode
            End Get
            Set(Value As String)
                SetFieldValue(m_EventCode, value, "EventCode", True)
            End Set
        End Property

        ''' <summary>
        ''' event_dscr
        ''' </summary>
        Public Property EventDscr() As String
            Get
                Return m_EventDscr
            End Get
            Set(Value As String)
                SetFieldValue(m_EventDscr, value, "EventDscr", True)
            End Set
        End Property

        ''' <summary>
        ''' status_code
        ''' </summary>
        Public Property StatusCode() As String
            Get
                Return m_StatusCode
            End Get
            Set(Value As String)
                SetFieldValue(m_StatusCode, value, "StatusCode", True)
            End Set
        End Property

        ''' <summary>
        ''' status_dscr
        ''' </summary>
        Public Property StatusDscr() As String
            Get
                Return m_StatusDscr
            End Get
            Set(Value As String)
                SetFieldValue(m_StatusDscr, value, "StatusDscr", True)
            End Set
        End Property

        ''' <summary>
        ''' diamond_generated_record_indicator
        ''' </summary>
        Public Property DiamondGeneratedRecordIndicator() As Boolean
            Get
                ' Boolean = Nothing means False, and False is the default, so a False flag is
                ' omitted from the data contract stream and reads back as False.
                Return m_DiamondGeneratedRecordIndicator
            End Get
            Set(Value As Boolean)
                SetFieldValue(m_DiamondGeneratedRecordIndicator, value, "DiamondGeneratedRecordIndicator", True)
            End Set
        End Property

        ''' <summary>
        ''' last_modified_date
        ''' </summary>
        Public Property LastModifiedDate() As Date
            Get
                Return m_LastModifiedDate
            End Get
            Set(Value As Date)
                SetFieldValue(m_LastModifiedDate, value, "LastModifiedDate", True)
            End Set
        End Property

        ''' <summary>
        ''' pcadded_date
        ''' </summary>
        Public Property PCAddedDate() As Date
            Get
                Return m_PCAddedDate
            End Get
            Set(Value As Date)
                SetFieldValue(m_PCAddedDate, value, "PCAddedDate", True)
            End Set
        End Property

        ''' <summary>
        ''' event_tracking_identifier
        ''' </summary>
        Public Property EventTrackingIdentifier() As String
            Get
                Return m_EventTrackingIdentifier
            End Get
            Set(Value As String)
                SetFieldValue(m_EventTrackingIdentifier, value, "EventTrackingIdentifier", True)
            End Set
        End Property

#End Region

#Region " Serialization Hooks - Do Not Remove "

        ''' <summary>
        ''' Runs just before the object is written. Each listed string that is Nothing, empty or
        ''' only whitespace is set to Nothing so EmitDefaultValue:=False omits it; for example,
        ''' EventCode = "  " produces no EventCode element at all. The live object stays changed
        ''' until OnSerializedMethod runs.
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

            If String.IsNullOrWhiteSpace(m_EventCode) Then m_EventCode = Nothing
            If String.IsNullOrWhiteSpace(m_EventDscr) Then m_EventDscr = Nothing
            If String.IsNullOrWhiteSpace(m_StatusCode) Then m_StatusCode = Nothing
            If String.IsNullOrWhiteSpace(m_StatusDscr) Then m_StatusDscr = Nothing
            If String.IsNullOrWhiteSpace(m_EventTrackingIdentifier) Then m_EventTrackingIdentifier = Nothing

        End Sub

        ''' <summary>
        ''' Runs after the write and turns the Nothing values left by OnSerializingMethod into
        ''' String.Empty, so the object does not keep Nothing in these five fields; the original
        ''' whitespace text is not restored. Both hooks must handle the same set of fields, or a
        ''' field would stay Nothing after serializing.
        ''' </summary>
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

            If m_EventCode Is Nothing Then m_EventCode = String.Empty
            If m_EventDscr Is Nothing Then m_EventDscr = String.Empty
            If m_StatusCode Is Nothing Then m_StatusCode = String.Empty
            If m_StatusDscr Is Nothing Then m_StatusDscr = String.Empty
            If m_EventTrackingIdentifier Is Nothing Then m_EventTrackingIdentifier = String.Empty

        End Sub

        ''' <summary>
        ''' Members left out of the stream stay Nothing because initializers were skipped. This
        ''' restores String.Empty for the five strings that OnSerializingMethod clears and for
        ''' the lot stage description.
        ''' </summary>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

            If m_LotStageDscr Is Nothing Then m_LotStageDscr = String.Empty
            If m_EventCode Is Nothing Then m_EventCode = String.Empty
            If m_EventDscr Is Nothing Then m_EventDscr = String.Empty
            If m_StatusCode Is Nothing Then m_StatusCode = String.Empty
            If m_StatusDscr Is Nothing Then m_StatusDscr = String.Empty
            If m_EventTrackingIdentifier Is Nothing Then m_EventTrackingIdentifier = String.Empty

        End Sub

#End Region

    End Class

End Namespace
