' Holds one third-party report entry: request and transmission ids, descriptions, status text,
' date strings, outgoing and incoming data in XML and raw form, a unit number, several integer
' type ids and an added date. It is marked both Serializable and DataContract and inherits
' InsObject. Its thirteen string members share one null-handling cycle driven by the three
' serialization callbacks. Blank or whitespace strings become Nothing just before writing so they
' are omitted, and any Nothing string becomes String.Empty right after writing and after reading.
' Integer members and AddedDate are left to the serializer's defaults.
Imports System
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects

Namespace ThirdPartyService.ReportsScreen
    ''' <summary>
    ''' Serializable lets the runtime formatters handle the type as well. The OnSerializing,
    ''' OnSerialized and OnDeserialized callbacks below apply to those formatters too, not only to
    ''' data contract serialization.
    ''' </summary>
    <Serializable(), DataContract()> _
    Public Class ReportItem
        Inherits InsObject


#Region " Private Members "
        ''' <summary>
        ''' Integer members use EmitDefaultValue False, so a value of 0 is not sent and reads back
        ''' as 0.
        ''' </summary>
        <DataMember(Name:="ChoicePointRequestId", EmitDefaultValue:=False)> _
        Private m_ChoicePointRequestId As Integer

        ''' <summary>
        ''' None of the string fields has an initializer, so on a newly created item every string
        ''' property returns Nothing until the item has been serialized or deserialized.
        ''' </summary>
        <DataMember(Name:="Key", EmitDefaultValue:=False)> _
        Private m_Key As String

        <DataMember(Name:="Dscr", EmitDefaultValue:=False)> _
        Private m_Dscr As String

        ''' <summary>
        ''' The date members are strings, with no parsing or format checks in this class.
        ''' </summary>
        <DataMember(Name:="DateRequested", EmitDefaultValue:=False)> _
        Private m_DateRequested As String

        <DataMember(Name:="DateSent", EmitDefaultValue:=False)> _
        Private m_DateSent As String

        <DataMember(Name:="DateReceived", EmitDefaultValue:=False)> _
        Private m_DateReceived As String

        ''' <summary>
        ''' StatusDscr and ProcessingStatus are separate free-text strings; nothing here ties one to
        ''' the other or restricts their values.
        ''' </summary>
        <DataMember(Name:="StatusDscr", EmitDefaultValue:=False)> _
        Private m_StatusDscr As String

        <DataMember(Name:="ProcessingStatus", EmitDefaultValue:=False)> _
        Private m_ProcessingStatus As String

        ''' <summary>
        ''' Outgoing and incoming data each have an XML member and a raw member; this class keeps
        ''' them independent and never converts one into the other.
        ''' </summary>
        <DataMember(Name:="OutgoingDataXml", EmitDefaultValue:=False)> _
        Private m_OutgoingDataXml As String

        <DataMember(Name:="OutgoingDataRaw", EmitDefaultValue:=False)> _
        Private m_OutgoingDataRaw As String

        <DataMember(Name:="IncomingDataXml", EmitDefaultValue:=False)> _
        Private m_IncomingDataXml As String

        <DataMember(Name:="IncomingDataRaw", EmitDefaultValue:=False)> _
        Private m_IncomingDataRaw As String

        <DataMember(Name:="OrderedOn", EmitDefaultValue:=False)> _
        Private m_OrderedOn As String

        ''' <summary>
        ''' UnitNum is text, not a number, so values such as leading zeros are kept as given.
        ''' </summary>
        <DataMember(Name:="UnitNum", EmitDefaultValue:=False)> _
        Private m_UnitNum As String

        ''' <summary>
        ''' IsLocation is an Integer rather than a Boolean, so any integer value round-trips; 0 is
        ''' omitted like the other integers.
        ''' </summary>
        <DataMember(Name:="IsLocation", EmitDefaultValue:=False)> _
        Private m_IsLocation As Integer
        ''' <summary>
        ''' The type ids are stored raw; no lookup or range check is done in this class.
        ''' </summary>
        <DataMember(Name:="ThirdPartyTypeId", EmitDefaultValue:=False)> _
        Private m_ThirdPartyTypeId As Integer

        <DataMember(Name:="ThirdPartyTypeReportOrderTypeId", EmitDefaultValue:=False)> _
        Private m_ThirdPartyTypeReportOrderTypeId As Integer
        ''' <summary>
        ''' AddedDate falls outside both the string callbacks and the integer rule, and nothing here
        ''' creates one if it is missing from the message.
        ''' </summary>
        <DataMember(Name:="AddedDate", EmitDefaultValue:=False)> _
        Private m_AddedDate As InsDateTime

        <DataMember(Name:="TransmissionId", EmitDefaultValue:=False)> _
        Private m_TransmissionId As Integer

#End Region



#Region " Properties "

        ''' <summary>
        ''' Every property is a plain pass-through to its field; the null handling lives only in the
        ''' callbacks.
        ''' </summary>
        Public Property ChoicePointRequestId() As Integer
            Get
                Return m_ChoicePointRequestId
            End Get
            Set(ByVal inValue As Integer)
                m_ChoicePointRequestId = inValue
            End Set
        End Property

        Public Property Key() As String
            Get
                Return m_Key
            End Get
            Set(value As String)
                m_Key = value
            End Set
        End Property
        Public Property Dscr() As String
            Get
                Return m_Dscr
            End Get

            Set(ByVal inValue As String)
                m_Dscr = inValue
            End Set
        End Property

        Public Property DateRequested() As String
            Get
                Return m_DateRequested
            End Get
            Set(ByVal inValue As String)
                m_DateRequested = inValue
            End Set
        End Property
        Public Property DateSent() As String
            Get
                Return m_DateSent
            End Get
            Set(ByVal inValue As String)
                m_DateSent = inValue
            End Set
        End Property

        Public Property DateReceived() As String
            Get
                Return m_DateReceived
            End Get
            Set(ByVal inValue As String)
                m_DateReceived = inValue
            End Set
        End Property

        Public Property StatusDscr() As String
            Get
                Return m_StatusDscr
            End Get
            Set(ByVal inValue As String)
                m_StatusDscr = inValue
            End Set
        End Property
        Public Property ProcessingStatus() As String
            Get
                Return m_ProcessingStatus
            End Get
            Set(ByVal inValue As String)
                m_ProcessingStatus = inValue
            End Set
        End Property
        Public Property OutgoingDataXml() As String
            Get
                Return m_OutgoingDataXml
            End Get
            Set(ByVal inValue As String)
                m_OutgoingDataXml = inValue
            End Set
        End Property
        Public Property OutgoingDataRaw() As String
            Get
                Return m_OutgoingDataRaw
            End Get
            Set(ByVal inValue As String)
                m_OutgoingDataRaw = inValue
            End Set
        End Property
        Public Property IncomingDataXml() As String
            Get
                Return m_IncomingDataXml
            End Get
            Set(ByVal inValue As String)
                m_IncomingDataXml = inValue
            End Set
        End Property
        Public Property IncomingDataRaw() As String
            Get
                Return m_IncomingDataRaw
            End Get
            Set(ByVal inValue As String)
                m_IncomingDataRaw = inValue
            End Set
        End Property

        Public Property OrderedOn() As String
            Get
                Return m_OrderedOn
            End Get
            Set(ByVal inValue As String)
                m_OrderedOn = inValue
            End Set
        End Property

        Public Property UnitNum() As String
            Get
                Return m_UnitNum
            End Get
            Set(ByVal inValue As String)
                m_UnitNum = inValue
            End Set
        End Property
        Public Property IsLocation() As Integer
            Get
                Return m_IsLocation
            End Get
            Set(ByVal inValue As Integer)
                m_IsLocation = inValue
            End Set
        End Property
        Public Property ThirdPartyTypeId() As Integer
            Get
                Return m_ThirdPartyTypeId
            End Get
            Set(ByVal inValue As Integer)
                m_ThirdPartyTypeId = inValue
            End Set
        End Property

        Public Property ThirdPartyTypeReportOrderTypeId() As Integer
            Get
                Return m_ThirdPartyTypeReportOrderTypeId
            End Get
            Set(ByVal inValue As Integer)
                m_ThirdPartyTypeReportOrderTypeId = inValue
            End Set
        End Property
        Public Property AddedDate() As InsDateTime
            Get
                Return m_AddedDate
            End Get
            Set(ByVal inValue As InsDateTime)
                m_AddedDate = inValue
            End Set
        End Property

        Public Property TransmissionId() As Integer
            Get
                Return m_TransmissionId
            End Get
            Set(ByVal inValue As Integer)
                m_TransmissionId = inValue
            End Set
        End Property

#End Region
#Region " Serialization "

        ''' <summary>
        ''' Runs just before writing and changes the object in place, so the item holds Nothing in
        ''' its blank strings for the duration of serialization.
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

            ' Convert any values we want to null

            If String.IsNullOrWhiteSpace(m_Key) Then
                ' For example, a Key of three spaces becomes Nothing here and produces no Key
                ' element, while a Key of A1 is written unchanged.
                m_Key = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_Dscr) Then
                m_Dscr = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_DateRequested) Then
                m_DateRequested = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_DateSent) Then
                m_DateSent = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_DateReceived) Then
                m_DateReceived = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_StatusDscr) Then
                m_StatusDscr = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_ProcessingStatus) Then
                m_ProcessingStatus = Nothing
            End If
            ' The data payload strings go through the same rule, so a whitespace-only payload is
            ' sent as no element at all.
            If String.IsNullOrWhiteSpace(m_OutgoingDataXml) Then
                m_OutgoingDataXml = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_OutgoingDataRaw) Then
                m_OutgoingDataRaw = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_IncomingDataXml) Then
                m_IncomingDataXml = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_IncomingDataRaw) Then
                m_IncomingDataRaw = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_OrderedOn) Then
                m_OrderedOn = Nothing
            End If

            ' Any new string member needs a matching step in this method and in both methods
            ' below, or it escapes the empty-not-Nothing rule.
            If String.IsNullOrWhiteSpace(m_UnitNum) Then
                m_UnitNum = Nothing
            End If

        End Sub

        ''' <summary>
        ''' Runs after writing and sets every Nothing string to String.Empty, whether it was blanked
        ''' above or was already Nothing. The sender's item therefore ends with no Nothing strings.
        ''' </summary>
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

            ' make sure we bring nothings back as default values
            If m_Key Is Nothing Then
                ' Whitespace is not restored: the Key of three spaces from the example above ends
                ' as String.Empty, not as its original spaces.
                m_Key = String.Empty
            End If
            If m_Dscr Is Nothing Then
                m_Dscr = String.Empty
            End If
            If m_DateRequested Is Nothing Then
                m_DateRequested = String.Empty
            End If
            If m_DateSent Is Nothing Then
                m_DateSent = String.Empty
            End If
            If m_DateReceived Is Nothing Then
                m_DateReceived = String.Empty
            End If
            If m_StatusDscr Is Nothing Then
                m_StatusDscr = String.Empty
            End If
            If m_ProcessingStatus Is Nothing Then
                m_ProcessingStatus = String.Empty
            End If
            If m_OutgoingDataXml Is Nothing Then
                m_OutgoingDataXml = String.Empty
            End If
            If m_OutgoingDataRaw Is Nothing Then
                m_OutgoingDataRaw = String.Empty
            End If
            If m_IncomingDataXml Is Nothing Then
                m_IncomingDataXml = String.Empty
            End If
            If m_IncomingDataRaw Is Nothing Then
                m_IncomingDataRaw = String.Empty
            End If
            If m_OrderedOn Is Nothing Then
                m_OrderedOn = String.Empty
            End If
            If m_UnitNum Is Nothing Then
                m_UnitNum = String.Empty
            End If

        End Sub

        ''' <summary>
        ''' Data contract deserialization does not run constructors or field initializers, so any
        ''' string element missing from the message leaves its field Nothing until this step sets it
        ''' to String.Empty.
        ''' </summary>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

            ' Make sure we do not come back with nothing

            If m_Key Is Nothing Then
                ' Combined with the serializing step, a whitespace-only value on the sender
                ' arrives as String.Empty on the receiver.
                m_Key = String.Empty
            End If
            If m_Dscr Is Nothing Then
                m_Dscr = String.Empty
            End If
            ' Date strings are handled the same way: an absent DateRequested comes back as
            ' String.Empty, never as Nothing or a default date.
            If m_DateRequested Is Nothing Then
                m_DateRequested = String.Empty
            End If
            If m_DateSent Is Nothing Then
                m_DateSent = String.Empty
            End If
            If m_DateReceived Is Nothing Then
                m_DateReceived = String.Empty
            End If
            If m_StatusDscr Is Nothing Then
                m_StatusDscr = String.Empty
            End If
            If m_ProcessingStatus Is Nothing Then
                m_ProcessingStatus = String.Empty
            End If
            If m_OutgoingDataXml Is Nothing Then
                m_OutgoingDataXml = String.Empty
            End If
            If m_OutgoingDataRaw Is Nothing Then
                m_OutgoingDataRaw = String.Empty
            End If
            If m_IncomingDataXml Is Nothing Then
                m_IncomingDataXml = String.Empty
            End If
            If m_IncomingDataRaw Is Nothing Then
                m_IncomingDataRaw = String.Empty
            End If
            If m_OrderedOn Is Nothing Then
                m_OrderedOn = String.Empty
            End If
            If m_UnitNum Is Nothing Then
                m_UnitNum = String.Empty
            End If

        End Sub

#End Region


    End Class
End Namespace
