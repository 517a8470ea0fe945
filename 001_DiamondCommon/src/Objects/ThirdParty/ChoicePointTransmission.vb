Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.ThirdParty
    <Serializable(), KnownType(GetType(ChoicePointTransmissionDriverChoicePointMismatchIndicatorTypeLink))>
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("Connection_Company", "", "", New String() {"", "", ""})>
    Partial Public Class ChoicePointTransmission
        Inherits InsPolicyObject

        ''' <summary>
        ''' One request to an outside report service and what came back. Every member has
        ''' EmitDefaultValue False, so zero integers, False flags and Nothing values are left out of
        ''' the message, and the receiver sees the type's default for each of them.
        ''' </summary>
        <DataMember(Name:="UnitNum", EmitDefaultValue:=False)>
        Private m_UnitNum As Integer
        ''' <summary>
        ''' Like UnitNum above, this field has a DataMember but no DataField. The fields without a
        ''' DataField are UnitNum, ChoicePointTransmissionNum, PortStateId, PackagePartNum, the
        ''' three Boolean flags, CustomQuoteback, ReferenceNumber, ProcessingStatusCode,
        ''' VinProcessingStatusCode, BirthDate, STFMessage and NameAddressSourceId.
        ''' </summary>
        <DataMember(Name:="ChoicePointTransmissionNum", EmitDefaultValue:=False)>
        Private m_ChoicePointTransmissionNum As Integer
        ''' <summary>
        ''' No callback touches the Integer fields, so the receiver cannot tell an id set to 0 on
        ''' purpose from an id that was never set.
        ''' </summary>
        <DataField("thirdpartytype_id"), DataMember(Name:="ThirdPartyTypeId", EmitDefaultValue:=False)>
        Private m_ThirdPartyTypeId As Integer
        ''' <summary>
        ''' QuotebackGuid is held as a String, not a Guid, and has no initialiser. It is the first
        ''' string OnSerializingMethod checks, and that step treats a value made only of spaces or
        ''' tabs as missing.
        ''' </summary>
        <DataField("quoteback_guid"), DataMember(Name:="QuotebackGuid", EmitDefaultValue:=False)>
        Private m_QuotebackGuid As String
        <DataField("choicepointtranstype_id"), DataMember(Name:="ChoicePointTransactionTypeId", EmitDefaultValue:=False)>
        Private m_ChoicePointTransactionTypeId As Integer
        <DataField("users_id"), DataMember(Name:="UsersId", EmitDefaultValue:=False)>
        Private m_UsersId As Integer
        <DataField("thirdpartystatus_id"), DataMember(Name:="ThirdPartyStatusId", EmitDefaultValue:=False)>
        Private m_ThirdPartyStatusId As Integer
        ''' <summary>
        ''' The four Data strings have no initialiser, so they read as Nothing on a new object.
        ''' After one serialization pass, OnSerializedMethod has set each of them to String.Empty.
        ''' </summary>
        <DataField("data_choicepoint_sent"), DataMember(Name:="DataChoicePointSent", EmitDefaultValue:=False)>
        Private m_DataChoicePointSent As String
        <DataField("data_choicepoint_received"), DataMember(Name:="DataChoicePointReceived", EmitDefaultValue:=False)>
        Private m_DataChoicePointReceived As String
        <DataField("data_webservice_sent"), DataMember(Name:="DataWebserviceSent", EmitDefaultValue:=False)>
        Private m_DataWebserviceSent As String
        <DataField("data_webservice_received"), DataMember(Name:="DataWebserviceReceived", EmitDefaultValue:=False)>
        Private m_DataWebserviceReceived As String
        ''' <summary>
        ''' ManualClueDate, SentDate, ReceivedDate and BirthDate are the only InsDateTime fields.
        ''' All three callbacks handle each of them, so a new date field must be added to all three
        ''' callbacks to get the same treatment.
        ''' </summary>
        <DataField("manualclue_date"), DataMember(Name:="ManualClueDate", EmitDefaultValue:=False)>
        Private m_ManualClueDate As InsDateTime
        <DataField("sent_date"), DataMember(Name:="SentDate", EmitDefaultValue:=False)>
        Private m_SentDate As InsDateTime
        <DataField("received_date"), DataMember(Name:="ReceivedDate", EmitDefaultValue:=False)>
        Private m_ReceivedDate As InsDateTime
        ''' <summary>
        ''' PortStateId and PackagePartNum keep 0 until they are set, like the other Integers, and 0
        ''' is never written to the message.
        ''' </summary>
        <DataMember(Name:="PortStateId", EmitDefaultValue:=False)>
        Private m_PortStateId As Integer
        <DataMember(Name:="PackagePartNum", EmitDefaultValue:=False)>
        Private m_PackagePartNum As Integer
        <DataMember(Name:="SystemGenerated", EmitDefaultValue:=False)>
        Private m_SystemGenerated As Boolean
        <DataMember(Name:="PredictedClearMVR", EmitDefaultValue:=False)>
        Private m_PredictedClearMVR As Boolean
        <DataMember(Name:="RenewalPreProcess", EmitDefaultValue:=False)>
        Private m_RenewalPreProcess As Boolean
        ''' <summary>
        ''' Strings given an initial "" start out empty. Strings above with no initialiser, such as
        ''' QuotebackGuid, are Nothing until they are set or until the object is deserialized.
        ''' </summary>
        <DataMember(Name:="CustomQuoteback", EmitDefaultValue:=False)>
        Private m_CustomQuoteback As String = ""
        ''' <summary>
        ''' Because of the initialiser, a new object reads "" here even before the getter's Nothing
        ''' check matters. That check only comes into play after the setter is given Nothing.
        ''' </summary>
        <DataMember(Name:="ReferenceNumber", EmitDefaultValue:=False)>
        Private m_ReferenceNumber As String = ""
        ''' <summary>
        ''' This has no DataMember and is NonSerialized, so it is never sent. On any deserialized
        ''' copy it reads as Nothing until it is set again.
        ''' </summary>
        <NonSerialized>
        Private m_ReportRecordGroup As Object
        ''' <summary>
        ''' ProcessingStatusCode and VinProcessingStatusCode both start as "", but only the
        ''' ProcessingStatusCode getter repairs Nothing. After Nothing is assigned to both, one
        ''' getter returns "" and the other returns Nothing.
        ''' </summary>
        <DataMember(Name:="ProcessingStatusCode", EmitDefaultValue:=False)>
        Private m_ProcessingStatusCode As String = ""
        <DataMember(Name:="VinProcessingStatusCode", EmitDefaultValue:=False)>
        Private m_VinProcessingStatusCode As String = ""
        ''' <summary>
        ''' DLN starts as "", but its getter has no Nothing check. If Nothing is assigned, DLN
        ''' returns Nothing until a serialization pass sets the field back to String.Empty.
        ''' </summary>
        <DataField("dln"), DataMember(Name:="DLN", EmitDefaultValue:=False)>
        Private m_DLN As String = ""
        <DataField("dmv_returned_name"), DataMember(Name:="DMVReturnedName", EmitDefaultValue:=False)>
        Private m_DMVReturnedName As String = ""
        ''' <summary>
        ''' BirthDate is the only InsDateTime field without a DataField. It still goes through the
        ''' same date steps in all three callbacks.
        ''' </summary>
        <DataMember(Name:="BirthDate", EmitDefaultValue:=False)>
        Private m_BirthDate As InsDateTime
        ''' <summary>
        ''' STFMessage is handled last in each callback, after the dates rather than with the other
        ''' strings.
        ''' </summary>
        <DataMember(Name:="STFMessage", EmitDefaultValue:=False)>
        Private m_STFMessage As String = ""
        <DataMember(Name:="NameAddressSourceId", EmitDefaultValue:=False)>
        Private m_NameAddressSourceId As Integer
        ''' <summary>
        ''' ThirdPartyReportOrderTypeId carries a DataField like the ids further up, while
        ''' NameAddressSourceId just before it does not.
        ''' </summary>
        <DataField("thirdpartyreportordertype_id"), DataMember(Name:="ThirdPartyReportOrderTypeId", EmitDefaultValue:=False)>
        Private m_ThirdPartyReportOrderTypeId As Integer
        ''' <summary>
        ''' OrderedOn is held as a String, not an InsDateTime, so the serialization callbacks blank
        ''' it with the other strings rather than with the date calls.
        ''' </summary>
        <DataField("ordered_on"), DataMember(Name:="OrderedOn", EmitDefaultValue:=False)>
        Private m_OrderedOn As String

        Public Property UnitNum As Integer
            Get
                ' The Integer, Boolean and date getters return the field as stored, with no
                ' default applied. So UnitNum reads 0 until it is set.
                Return m_UnitNum
            End Get
            Set(value As Integer)
                ' Every setter passes its own property name to SetFieldValue. Keep the string in
                ' step with the property name if either is renamed.
                SetFieldValue(m_UnitNum, value, "UnitNum", True)
            End Set
        End Property

        Public Property ChoicePointTransmissionNum As Integer
            Get
                Return m_ChoicePointTransmissionNum
            End Get
            Set(value As Integer)
                SetFieldValue(m_ChoicePointTransmissionNum, value, "ChoicePointTransmissionNum", True)
            End Set
        End Property

        Public Property ThirdPartyTypeId As Integer
            Get
                Return m_ThirdPartyTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_ThirdPartyTypeId, value, "ThirdPartyTypeId", True)
            End Set
        End Property

        Public Property QuotebackGuid As String
            Get
                ' This getter has no Nothing check, and the field has no initialiser. Read before
                ' any set, it gives Nothing. Read after the object has been serialized once, it
                ' gives "".
                Return m_QuotebackGuid
            End Get
            Set(value As String)
                SetFieldValue(m_QuotebackGuid, value, "QuotebackGuid", True)
            End Set
        End Property

        Public Property ChoicePointTransactionTypeId As Integer
            Get
                Return m_ChoicePointTransactionTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_ChoicePointTransactionTypeId, value, "ChoicePointTransactionTypeId", True)
            End Set
        End Property

        Public Property UsersId As Integer
            Get
                Return m_UsersId
            End Get
            Set(value As Integer)
                SetFieldValue(m_UsersId, value, "UsersId", True)
            End Set
        End Property

        Public Property ThirdPartyStatusId As Integer
            Get
                Return m_ThirdPartyStatusId
            End Get
            Set(value As Integer)
                SetFieldValue(m_ThirdPartyStatusId, value, "ThirdPartyStatusId", True)
            End Set
        End Property

        Public Property DataChoicePointSent As String
            Get
                ' The four Data getters return whatever the setter stored, including Nothing.
                Return m_DataChoicePointSent
            End Get
            Set(value As String)
                SetFieldValue(m_DataChoicePointSent, value, "DataChoicePointSent", True)
            End Set
        End Property

        Public Property DataChoicePointReceived As String
            Get
                Return m_DataChoicePointReceived
            End Get
            Set(value As String)
                SetFieldValue(m_DataChoicePointReceived, value, "DataChoicePointReceived", True)
            End Set
        End Property

        Public Property DataWebserviceSent As String
            Get
                Return m_DataWebserviceSent
            End Get
            Set(value As String)
                SetFieldValue(m_DataWebserviceSent, value, "DataWebserviceSent", True)
            End Set
        End Property

        Public Property DataWebserviceReceived As String
            Get
                Return m_DataWebserviceReceived
            End Get
            Set(value As String)
                SetFieldValue(m_DataWebserviceReceived, value, "DataWebserviceReceived", True)
            End Set
        End Property

        Public Property ManualClueDate As InsDateTime
            Get
                ' After a serialization pass, a date that IsNothing reported comes back in its
                ' empty state, because OnSerializedMethod calls SetToEmpty on it.
                Return m_ManualClueDate
            End Get
            Set(value As InsDateTime)
                ' Date setters store the given InsDateTime through the same SetFieldValue call.
                ' The callbacks later call IsEmpty and IsNothing on whatever value was stored.
                SetFieldValue(m_ManualClueDate, value, "ManualClueDate", True)
            End Set
        End Property

        Public Property SentDate As InsDateTime
            Get
                Return m_SentDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(m_SentDate, value, "SentDate", True)
            End Set
        End Property

        Public Property ReceivedDate As InsDateTime
            Get
                Return m_ReceivedDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(m_ReceivedDate, value, "ReceivedDate", True)
            End Set
        End Property

        Public Property PortStateId As Integer
            Get
                Return m_PortStateId
            End Get
            Set(value As Integer)
                SetFieldValue(m_PortStateId, value, "PortStateId", True)
            End Set
        End Property

        Public Property PackagePartNum As Integer
            Get
                Return m_PackagePartNum
            End Get
            Set(value As Integer)
                SetFieldValue(m_PackagePartNum, value, "PackagePartNum", True)
            End Set
        End Property

        Public Property SystemGenerated As Boolean
            Get
                Return m_SystemGenerated
            End Get
            Set(value As Boolean)
                SetFieldValue(m_SystemGenerated, value, "SystemGenerated", True)
            End Set
        End Property

        Public Property PredictedClearMVR As Boolean
            Get
                Return m_PredictedClearMVR
            End Get
            Set(value As Boolean)
                SetFieldValue(m_PredictedClearMVR, value, "PredictedClearMVR", True)
            End Set
        End Property

        Public Property RenewalPreProcess As Boolean
            Get
                Return m_RenewalPreProcess
            End Get
            Set(value As Boolean)
                SetFieldValue(m_RenewalPreProcess, value, "RenewalPreProcess", True)
            End Set
        End Property

        Public Property CustomQuoteback As String
            Get
                ' Only the CustomQuoteback, ReferenceNumber and ProcessingStatusCode getters turn
                ' Nothing into "", so they never return Nothing even after Nothing is assigned.
                ' The other string getters return the field as stored.
                If m_CustomQuoteback Is Nothing Then m_CustomQuoteback = ""
                ' On the first read of a Nothing field, "" is written straight into the field
                ' without SetFieldValue, so that change goes through no setter.
                Return m_CustomQuoteback
            End Get
            Set(value As String)
                ' Assigning Nothing here stores Nothing, and the getter turns it into "" on the
                ' next read.
                SetFieldValue(m_CustomQuoteback, value, "CustomQuoteback", True)
            End Set
        End Property

        Public Property ReferenceNumber As String
            Get
                If m_ReferenceNumber Is Nothing Then m_ReferenceNumber = ""
                Return m_ReferenceNumber
            End Get
            Set(value As String)
                SetFieldValue(m_ReferenceNumber, value, "ReferenceNumber", True)
            End Set
        End Property

        Public Property ReportRecordGroup As Object
            Get
                Return m_ReportRecordGroup
            End Get
            Set(value As Object)
                ' This setter still passes True like the other scalar setters, even though the
                ' field has no DataMember and is excluded from every callback.
                SetFieldValue(m_ReportRecordGroup, value, "ReportRecordGroup", True)
            End Set
        End Property

        Public Property ProcessingStatusCode As String
            Get
                If m_ProcessingStatusCode Is Nothing Then m_ProcessingStatusCode = ""
                Return m_ProcessingStatusCode
            End Get
            Set(value As String)
                SetFieldValue(m_ProcessingStatusCode, value, "ProcessingStatusCode", True)
            End Set
        End Property

        Public Property VinProcessingStatusCode As String
            Get
                ' Unlike ProcessingStatusCode, this getter has no Nothing check, so
                ' VinProcessingStatusCode can return Nothing after Nothing is assigned.
                Return m_VinProcessingStatusCode
            End Get
            Set(value As String)
                SetFieldValue(m_VinProcessingStatusCode, value, "VinProcessingStatusCode", True)
            End Set
        End Property

        Public Property DLN As String
            Get
                Return m_DLN
            End Get
            Set(value As String)
                SetFieldValue(m_DLN, value, "DLN", True)
            End Set
        End Property

        Public Property DMVReturnedName As String
            Get
                Return m_DMVReturnedName
            End Get
            Set(value As String)
                SetFieldValue(m_DMVReturnedName, value, "DMVReturnedName", True)
            End Set
        End Property

        Public Property BirthDate As InsDateTime
            Get
                Return m_BirthDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(m_BirthDate, value, "BirthDate", True)
            End Set
        End Property

        Public Property STFMessage As String
            Get
                Return m_STFMessage
            End Get
            Set(value As String)
                SetFieldValue(m_STFMessage, value, "STFMessage", True)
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

        Public Property ThirdPartyReportOrderTypeId As Integer
            Get
                Return m_ThirdPartyReportOrderTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_ThirdPartyReportOrderTypeId, value, "ThirdPartyReportOrderTypeId", True)
            End Set
        End Property

        Public Property OrderedOn As String
            Get
                ' OrderedOn has no initialiser, so a new object returns Nothing here. Whatever
                ' text the setter is given is stored as it is, with no date parsing.
                Return m_OrderedOn
            End Get
            Set(value As String)
                SetFieldValue(m_OrderedOn, value, "OrderedOn", True)
            End Set
        End Property

        ''' <summary>
        ''' This collection field is Protected, unlike the Private scalar fields, and none of the
        ''' three callbacks touch it. If it is never read or set, it stays Nothing and is left out
        ''' of the message. It then arrives as Nothing, and the getter creates an empty collection
        ''' on the first read.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="ChoicePointTransmissionDriverChoicePointMismatchIndicatorTypeLinks", EmitDefaultValue:=False)>
        Protected m_ChoicePointTransmissionDriverChoicePointMismatchIndicatorTypeLinks As InsCollection(Of ChoicePointTransmissionDriverChoicePointMismatchIndicatorTypeLink)
        Public Property ChoicePointTransmissionDriverChoicePointMismatchIndicatorTypeLinks As InsCollection(Of ChoicePointTransmissionDriverChoicePointMismatchIndicatorTypeLink)
            Get
                ' The collection is created on first read, so this getter never returns Nothing.
                If m_ChoicePointTransmissionDriverChoicePointMismatchIndicatorTypeLinks Is Nothing Then m_ChoicePointTransmissionDriverChoicePointMismatchIndicatorTypeLinks = New InsCollection(Of ChoicePointTransmissionDriverChoicePointMismatchIndicatorTypeLink)
                Return m_ChoicePointTransmissionDriverChoicePointMismatchIndicatorTypeLinks
            End Get
            Set(value As InsCollection(Of ChoicePointTransmissionDriverChoicePointMismatchIndicatorTypeLink))
                ' Both collection setters pass False as the last argument, while every scalar
                ' setter passes True.
                SetFieldValue(m_ChoicePointTransmissionDriverChoicePointMismatchIndicatorTypeLinks, value, "ChoicePointTransmissionDriverChoicePointMismatchIndicatorTypeLinks", False)
            End Set
        End Property
        ''' <summary>
        ''' The second collection follows the same rules: it is Protected, untouched by the
        ''' callbacks, and created empty by its getter when it is Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="ChoicePointTransmissionDriverLicenseInformation", EmitDefaultValue:=False)>
        Protected m_ChoicePointTransmissionDriverLicenseInformation As InsCollection(Of ChoicePointTransmissionDriverLicenseInformation)

        Public Property ChoicePointTransmissionDriverLicenseInformation As InsCollection(Of ChoicePointTransmissionDriverLicenseInformation)
            Get
                ' As with the first collection, the first read assigns the new collection straight
                ' to the field, without going through SetFieldValue.
                If m_ChoicePointTransmissionDriverLicenseInformation Is Nothing Then m_ChoicePointTransmissionDriverLicenseInformation = New InsCollection(Of ChoicePointTransmissionDriverLicenseInformation)
                Return m_ChoicePointTransmissionDriverLicenseInformation
            End Get
            Set(value As InsCollection(Of ChoicePointTransmissionDriverLicenseInformation))
                SetFieldValue(m_ChoicePointTransmissionDriverLicenseInformation, value, "ChoicePointTransmissionDriverLicenseInformation", False)
            End Set
        End Property

        ''' <summary>
        ''' This runs before writing. Blank or whitespace-only strings become Nothing and empty
        ''' dates are put in their nothing state, so EmitDefaultValue False leaves them out of the
        ''' message. A value such as "   " is therefore sent as no element at all.
        ''' </summary>
        <OnSerializing>
        Friend Sub OnSerializingMethod(context As StreamingContext)
            ' Each string is tested on its own, so the order of the string steps does not matter.
            ' For example, "A1 " holds non-space characters and is sent unchanged with its
            ' trailing space, while "" or "  " becomes Nothing.
            If String.IsNullOrWhiteSpace(m_QuotebackGuid) Then m_QuotebackGuid = Nothing
            If String.IsNullOrWhiteSpace(m_DataChoicePointSent) Then m_DataChoicePointSent = Nothing
            If String.IsNullOrWhiteSpace(m_DataChoicePointReceived) Then m_DataChoicePointReceived = Nothing
            If String.IsNullOrWhiteSpace(m_DataWebserviceSent) Then m_DataWebserviceSent = Nothing
            If String.IsNullOrWhiteSpace(m_DataWebserviceReceived) Then m_DataWebserviceReceived = Nothing
            If String.IsNullOrWhiteSpace(m_CustomQuoteback) Then m_CustomQuoteback = Nothing
            If String.IsNullOrWhiteSpace(m_ReferenceNumber) Then m_ReferenceNumber = Nothing
            If String.IsNullOrWhiteSpace(m_ProcessingStatusCode) Then m_ProcessingStatusCode = Nothing
            If String.IsNullOrWhiteSpace(m_VinProcessingStatusCode) Then m_VinProcessingStatusCode = Nothing
            If String.IsNullOrWhiteSpace(m_DLN) Then m_DLN = Nothing
            If String.IsNullOrWhiteSpace(m_DMVReturnedName) Then m_DMVReturnedName = Nothing
            ' OrderedOn gets the string test because it is a String. A blank value here is dropped
            ' the same way as any other blank string, with no check that the text is a date.
            If String.IsNullOrWhiteSpace(m_OrderedOn) Then m_OrderedOn = Nothing
            ' Dates are tested with IsEmpty and cleared with SetToNothing rather than a string
            ' test. The two methods below undo this with IsNothing and SetToEmpty.
            If m_ManualClueDate.IsEmpty Then m_ManualClueDate.SetToNothing()
            If m_SentDate.IsEmpty Then m_SentDate.SetToNothing()
            If m_ReceivedDate.IsEmpty Then m_ReceivedDate.SetToNothing()
            If m_BirthDate.IsEmpty Then m_BirthDate.SetToNothing()
            ' STFMessage comes after the dates here. Each step reads and writes only its own
            ' field, so moving this line would change nothing.
            If String.IsNullOrWhiteSpace(m_STFMessage) Then m_STFMessage = Nothing
        End Sub

        ''' <summary>
        ''' This runs after writing and undoes OnSerializingMethod, so the live object does not keep
        ''' Nothing in these fields. A whitespace-only string comes back as String.Empty, not as its
        ''' original text, so serializing the object changes that value in place. Any member added
        ''' to OnSerializingMethod must also be added here and in OnDeserializedMethod.
        ''' </summary>
        <OnSerialized>
        Friend Sub OnSerializedMethod(context As StreamingContext)
            ' This also sets fields that were already Nothing before writing, not only the ones
            ' OnSerializingMethod cleared. For example, a new object whose QuotebackGuid was never
            ' set holds Nothing before serializing and String.Empty afterwards.
            If m_QuotebackGuid Is Nothing Then m_QuotebackGuid = String.Empty
            If m_DataChoicePointSent Is Nothing Then m_DataChoicePointSent = String.Empty
            If m_DataChoicePointReceived Is Nothing Then m_DataChoicePointReceived = String.Empty
            If m_DataWebserviceSent Is Nothing Then m_DataWebserviceSent = String.Empty
            If m_DataWebserviceReceived Is Nothing Then m_DataWebserviceReceived = String.Empty
            If m_CustomQuoteback Is Nothing Then m_CustomQuoteback = String.Empty
            If m_ReferenceNumber Is Nothing Then m_ReferenceNumber = String.Empty
            If m_ProcessingStatusCode Is Nothing Then m_ProcessingStatusCode = String.Empty
            If m_VinProcessingStatusCode Is Nothing Then m_VinProcessingStatusCode = String.Empty
            If m_DLN Is Nothing Then m_DLN = String.Empty
            If m_DMVReturnedName Is Nothing Then m_DMVReturnedName = String.Empty
            ' OrderedOn likewise comes back as String.Empty, not as its original blank text.
            If m_OrderedOn Is Nothing Then m_OrderedOn = String.Empty
            ' Dates are restored with SetToEmpty whenever IsNothing is true. So a date that was
            ' already in its nothing state before serialization ends up empty too, not only one
            ' that SetToNothing just cleared.
            If m_ManualClueDate.IsNothing Then m_ManualClueDate.SetToEmpty()
            If m_SentDate.IsNothing Then m_SentDate.SetToEmpty()
            If m_ReceivedDate.IsNothing Then m_ReceivedDate.SetToEmpty()
            If m_BirthDate.IsNothing Then m_BirthDate.SetToEmpty()
            ' STFMessage is restored last, matching its place in OnSerializingMethod.
            If m_STFMessage Is Nothing Then m_STFMessage = String.Empty
        End Sub

        ''' <summary>
        ''' Members left out of the message arrive as Nothing. This restores String.Empty and empty
        ''' dates, so the received copy matches the sender's object after its own
        ''' OnSerializedMethod. Integers and flags need no step, because the value that was left out
        ''' is already their default.
        ''' </summary>
        <OnDeserialized>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
            ' This list holds the same 17 members as OnSerializedMethod, in the same order: 13
            ' strings and 4 dates. The two collections and ReportRecordGroup are not in it.
            If m_QuotebackGuid Is Nothing Then m_QuotebackGuid = String.Empty
            If m_DataChoicePointSent Is Nothing Then m_DataChoicePointSent = String.Empty
            If m_DataChoicePointReceived Is Nothing Then m_DataChoicePointReceived = String.Empty
            If m_DataWebserviceSent Is Nothing Then m_DataWebserviceSent = String.Empty
            If m_DataWebserviceReceived Is Nothing Then m_DataWebserviceReceived = String.Empty
            ' For example, a sender whose CustomQuoteback is "  " writes no element for it. The
            ' field arrives here as Nothing and becomes String.Empty, which matches the sender's
            ' own field after its OnSerializedMethod.
            If m_CustomQuoteback Is Nothing Then m_CustomQuoteback = String.Empty
            If m_ReferenceNumber Is Nothing Then m_ReferenceNumber = String.Empty
            If m_ProcessingStatusCode Is Nothing Then m_ProcessingStatusCode = String.Empty
            If m_VinProcessingStatusCode Is Nothing Then m_VinProcessingStatusCode = String.Empty
            If m_DLN Is Nothing Then m_DLN = String.Empty
            If m_DMVReturnedName Is Nothing Then m_DMVReturnedName = String.Empty
            If m_OrderedOn Is Nothing Then m_OrderedOn = String.Empty
            ' A date left out of the message is turned into an empty date here, matching the
            ' sender's state after its OnSerializedMethod.
            If m_ManualClueDate.IsNothing Then m_ManualClueDate.SetToEmpty()
            If m_SentDate.IsNothing Then m_SentDate.SetToEmpty()
            If m_ReceivedDate.IsNothing Then m_ReceivedDate.SetToEmpty()
            If m_BirthDate.IsNothing Then m_BirthDate.SetToEmpty()
            ' Once this step has run, none of the 13 strings handled here is Nothing on the
            ' received copy, even the ones whose getters have no Nothing check.
            If m_STFMessage Is Nothing Then m_STFMessage = String.Empty
        End Sub

    End Class

End Namespace
