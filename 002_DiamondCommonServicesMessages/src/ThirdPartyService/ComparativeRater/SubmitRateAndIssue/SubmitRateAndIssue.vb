' Defines messages with the same request members, reply member and serialization rules as
' SubmitAndRate, under message contracts named SubmitRateAndIssue_Request and
' SubmitRateAndIssue_Response. The request sends originator and source strings, five integer ids,
' two dates and four flags, and the reply returns one Result string. Every member has
' EmitDefaultValue:=False, so a field at its type's default is left out of the message and the
' receiver's field keeps that same default; an omitted value and an explicit default cannot be
' told apart. Originator, SourceData and Result also pass through callbacks that drop blank text
' before writing and replace Nothing with an empty string after writing or reading.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ThirdPartyService.ComparativeRater.SubmitRateAndIssue
''' <summary>
'''  Request data.
''' </summary>
<DataContract()>
Public Class RequestData
    Inherits RequestDataBase

#Region "Declarations"
    ''' <summary>
    ''' A whitespace-only Originator is not sent. OnSerializingMethod clears it, and after the write
    ''' OnSerializedMethod leaves an empty string in its place.
    ''' </summary>
    <DataMember(Name:="Originator", EmitDefaultValue:=False)> _
    Private m_Originator As String

    <DataMember(Name:="SourceData", EmitDefaultValue:=False)> _
    Private m_SourceData As String

    ''' <summary>
    ''' Integer ids at 0 are omitted. For example, CompanyId 12 with StateId 0 sends only CompanyId,
    ''' and the receiver's StateId is 0 because no element set it. LobId and TransTypeId behave the
    ''' same way.
    ''' </summary>
    <DataMember(Name:="CompanyId", EmitDefaultValue:=False)> _
    Private m_CompanyId As Integer

    <DataMember(Name:="StateId", EmitDefaultValue:=False)> _
    Private m_StateId As Integer

    <DataMember(Name:="LobId", EmitDefaultValue:=False)> _
    Private m_LobId As Integer

    <DataMember(Name:="TransTypeId", EmitDefaultValue:=False)> _
    Private m_TransTypeId As Integer

    ''' <summary>
    ''' An unset Date equals the Date type's default and is omitted, so the receiver gets that
    ''' default back. Any other value, including a date with no time part, is written.
    ''' </summary>
    <DataMember(Name:="TransactionEffectiveDate", EmitDefaultValue:=False)> _
    Private m_TransactionEffectiveDate As Date

    ''' <summary>
    ''' This date is serialized independently of TransactionEffectiveDate. Sending one date and not
    ''' the other leaves the other at the default on the receiver.
    ''' </summary>
    <DataMember(Name:="GuaranteedRatePeriodEffectiveDate", EmitDefaultValue:=False)> _
    Private m_GuaranteedRatePeriodEffectiveDate As Date

    ''' <summary>
    ''' Each of the four flags from here down is written only when True. An omitted flag comes back
    ''' False, which is also its starting value.
    ''' </summary>
    <DataMember(Name:="IsQuote", EmitDefaultValue:=False)> _
    Private m_IsQuote As Boolean

    <DataMember(Name:="AutoCreateAdditionalInterest", EmitDefaultValue:=False)> _
    Private m_AutoCreateAdditionalInterest As Boolean

    <DataMember(Name:="SaveAncillaryReportData", EmitDefaultValue:=False)> _
    Private m_SaveAncillaryReportData As Boolean

    <DataMember(Name:="PersistQuote", EmitDefaultValue:=False)> _
    Private m_PersistQuote As Boolean

    ''' <summary>
    ''' RateCallTypeId, like the other ids, disappears from the message when it is 0.
    ''' </summary>
    <DataMember(Name:="RateCallTypeId", EmitDefaultValue:=False)> _
    Private m_RateCallTypeId As Integer
#End Region

#Region "Properties"
    Public Property Originator() As String
        Get
            Return m_Originator
        End Get
        Set(value As String)
            m_Originator = value
        End Set
    End Property

    Public Property SourceData() As String
        Get
            Return m_SourceData
        End Get
        Set(value As String)
            m_SourceData = value
        End Set
    End Property

    Public Property CompanyId() As Integer
        Get
            Return m_CompanyId
        End Get
        Set(value As Integer)
            m_CompanyId = value
        End Set
    End Property

    Public Property StateId() As Integer
        Get
            Return m_StateId
        End Get
        Set(value As Integer)
            m_StateId = value
        End Set
    End Property

    Public Property LobId() As Integer
        Get
            Return m_LobId
        End Get
        Set(value As Integer)
            m_LobId = value
        End Set
    End Property

    Public Property TransTypeId() As Integer
        Get
            Return m_TransTypeId
        End Get
        Set(value As Integer)
            m_TransTypeId = value
        End Set
    End Property

    Public Property TransactionEffectiveDate() As Date
        Get
            Return m_TransactionEffectiveDate
        End Get
        Set(value As Date)
            m_TransactionEffectiveDate = value
        End Set
    End Property

    Public Property GuaranteedRatePeriodEffectiveDate() As Date
        Get
            Return m_GuaranteedRatePeriodEffectiveDate
        End Get
        Set(value As Date)
            m_GuaranteedRatePeriodEffectiveDate = value
        End Set
    End Property

    Public Property IsQuote() As Boolean
        Get
            Return m_IsQuote
        End Get
        Set(value As Boolean)
            m_IsQuote = value
        End Set
    End Property

    Public Property AutoCreateAdditionalInterest() As Boolean
        Get
            Return m_AutoCreateAdditionalInterest
        End Get
        Set(value As Boolean)
            m_AutoCreateAdditionalInterest = value
        End Set
    End Property

    Public Property SaveAncillaryReportData() As Boolean
        Get
            Return m_SaveAncillaryReportData
        End Get
        Set(value As Boolean)
            m_SaveAncillaryReportData = value
        End Set
    End Property

    Public Property PersistQuote() As Boolean
        Get
            Return m_PersistQuote
        End Get
        Set(value As Boolean)
            m_PersistQuote = value
        End Set
    End Property

    Public Property RateCallTypeId() As Integer
        Get
            Return m_RateCallTypeId
        End Get
        Set(value As Integer)
            m_RateCallTypeId = value
        End Set
    End Property
#End Region
#Region "Event Handlers"
    ''' <summary>
    ''' Only the two request strings need this step, since value-type fields at their default are
    ''' already dropped by EmitDefaultValue:=False. Example: a SourceData holding a tab character
    ''' becomes Nothing and is not written.
    ''' </summary>
    <OnSerializing()> _
    Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        If String.IsNullOrWhiteSpace(m_Originator) Then
            m_Originator = Nothing
        End If
        If String.IsNullOrWhiteSpace(m_SourceData) Then
            m_SourceData = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Restores empty strings once the write completes, so the tab from the example is replaced by
    ''' an empty string in the sender's object.
    ''' </summary>
    <OnSerialized()> _
    Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        If m_Originator Is Nothing Then
            m_Originator = String.Empty
        End If
        If m_SourceData Is Nothing Then
            m_SourceData = String.Empty
        End If
    End Sub

    ''' <summary>
    ''' Runs after reading. A request without Originator or SourceData elements ends with empty
    ''' strings in those fields rather than Nothing.
    ''' </summary>
    <OnDeserialized()> _
    Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        If m_Originator Is Nothing Then
            m_Originator = String.Empty
        End If
        If m_SourceData Is Nothing Then
            m_SourceData = String.Empty
        End If
    End Sub
#End Region

End Class

''' <summary>
'''  Response data.
''' </summary>
<DataContract()>
Public Class ResponseData
    Inherits ResponseDataBase

#Region "Declarations"
    <DataMember(Name:="Result", EmitDefaultValue:=False)> _
    Private m_Result As String
#End Region

#Region "Properties"
    Public Property Result() As String
        Get
            Return m_Result
        End Get
        Set(value As String)
            m_Result = value
        End Set
    End Property
#End Region
#Region "Event Handlers"
    ''' <summary>
    ''' The reply's Result is handled like the request strings: blank text is left out when writing.
    ''' </summary>
    <OnSerializing()> _
    Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        If String.IsNullOrWhiteSpace(m_Result) Then
            m_Result = Nothing
        End If
    End Sub

    <OnSerialized()> _
    Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        If m_Result Is Nothing Then
            m_Result = String.Empty
        End If
    End Sub

    ''' <summary>
    ''' A reply with no Result element therefore reaches the receiver as an empty string.
    ''' </summary>
    <OnDeserialized()> _
    Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        If m_Result Is Nothing Then
            m_Result = String.Empty
        End If
    End Sub
#End Region
End Class

''' <summary>
'''  Request
''' </summary>
<MessageContract(WrapperName:="SubmitRateAndIssue_Request")> _
Public Class Request
    Inherits RequestBase(Of RequestData)
End Class

''' <summary>
'''  Response
''' </summary>
<MessageContract(WrapperName:="SubmitRateAndIssue_Response")> _
Public Class Response
    Inherits ResponseBase(Of ResponseData)
End Class
End Namespace
