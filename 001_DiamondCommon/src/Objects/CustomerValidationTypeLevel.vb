' Holds one validation-type record (its ids, effective and expiration dates, severity, screen,
' message and message number) and marks it for data-contract serialization. An instance is built
' either empty or from a DataRow or DataRowView. Both load paths end in LoadFromDataRow, which
' assigns through the property setters and so through SetFieldValue. The serialization hooks keep
' Message as String.Empty in memory while letting a blank message drop out of the written
' contract.
Imports System.Runtime.Serialization

Namespace Objects
<Serializable, DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
Public Class CustomerValidationTypeLevel
    Inherits InsObject

    ''' <summary>
    ''' EmitDefaultValue False on every member means that a 0, DateTime.MinValue or a Nothing
    ''' message is left out of the output. A reader that finds a member missing leaves that field at
    ''' its default value.
    ''' </summary>
    <DataMember(Name:="CustomerValidationTypeId", EmitDefaultValue:=False)> Private m_CustomerValidationTypeId As Integer
    <DataMember(Name:="CompanyStateLobId", EmitDefaultValue:=False)> Private m_CompanyStateLobId As Integer
    <DataMember(Name:="EffectiveDate", EmitDefaultValue:=False)> Private m_EffectiveDate As DateTime
    <DataMember(Name:="ExpirationDate", EmitDefaultValue:=False)> Private m_ExpirationDate As DateTime
    <DataMember(Name:="ValidationSeverityTypeId", EmitDefaultValue:=False)> Private m_ValidationSeverityTypeId As Diamond.Common.Objects.ValidationItemType
    <DataMember(Name:="ValidationTypeId", EmitDefaultValue:=False)> Private m_ValidationTypeId As Integer
    <DataMember(Name:="ValidationScreenTypeId", EmitDefaultValue:=False)> Private m_ValidationScreenTypeId As Integer
    <DataMember(Name:="Message", EmitDefaultValue:=False)> Private m_Message As String
    <DataMember(Name:="ValidationMessageId", EmitDefaultValue:=False)> Private m_ValidationMessageID As Integer

    Public Sub New()
    End Sub

    Public Sub New(ByVal drv As DataRowView)
        LoadFromDataRowView(drv)
    End Sub

    Public Sub New(ByVal dr As DataRow)
        LoadFromDataRow(dr)
    End Sub

    ''' <summary>
    ''' The view is only unwrapped to its underlying row, so both constructors read the same
    ''' columns.
    ''' </summary>
    Friend Sub LoadFromDataRowView(ByVal drv As DataRowView)
        LoadFromDataRow(drv.Row)
    End Sub

    ''' <summary>
    ''' Every column read here must be present and non-null. CInt on DBNull throws, and
    ''' DateTime.Parse of a DBNull's empty text throws as well. Dates are round-tripped through
    ''' their string form and parsed under the current culture. ValidationMessageID is filled from
    ''' the validationmessagetype_id column.
    ''' </summary>
    Friend Sub LoadFromDataRow(ByVal dr As DataRow)
        Me.CompanyStateLobId = CInt(dr.Item("companystatelob_id"))
        Me.CustomerValidationTypeId = CInt(dr.Item("customervalidationtype_id"))
        Me.EffectiveDate = DateTime.Parse(dr.Item("effective_date").ToString())
        Me.ExpirationDate = DateTime.Parse(dr.Item("expiration_date").ToString())
        Me.ValidationMessageID = CInt(dr.Item("validationmessagetype_id"))
        Me.ValidationScreenTypeId = CInt(dr.Item("validationscreentype_id"))
        ' DirectCast does no numeric conversion here, so the boxed column value must already be of
        ' the enum's underlying type. A column of a different integer width throws
        ' InvalidCastException.
        Me.ValidationSeverityTypeId = DirectCast(dr.Item("validationseveritytype_id"), Diamond.Common.Objects.ValidationItemType)
        Me.ValidationTypeId = CInt(dr.Item("validationtype_id"))
        ' ToString turns a DBNull message into String.Empty instead of throwing, so a missing
        ' message loads as "".
        Me.Message = dr.Item("message").ToString()
    End Sub

    Public Property CustomerValidationTypeId() As Integer
        Get
            Return m_CustomerValidationTypeId
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(m_CustomerValidationTypeId, value, "CustomerValidationTypeId", True)
        End Set
    End Property

    Public Property CompanyStateLobId() As Integer
        Get
            Return m_CompanyStateLobId
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(m_CompanyStateLobId, value, "CompanyStateLobId", True)
        End Set
    End Property

    Public Property EffectiveDate() As DateTime
        Get
            Return m_EffectiveDate
        End Get
        Set(ByVal value As DateTime)
            SetFieldValue(m_EffectiveDate, value, "EffectiveDate", True)
        End Set
    End Property

    Public Property ExpirationDate() As DateTime
        Get
            Return m_ExpirationDate
        End Get
        Set(ByVal value As DateTime)
            SetFieldValue(m_ExpirationDate, value, "ExpirationDate", True)
        End Set
    End Property

    Public Property ValidationSeverityTypeId() As Diamond.Common.Objects.ValidationItemType
        Get
            Return m_ValidationSeverityTypeId
        End Get
        Set(ByVal value As Diamond.Common.Objects.ValidationItemType)
            SetFieldValue(m_ValidationSeverityTypeId, value, "ValidationSeverityTypeId", True)
        End Set
    End Property

    Public Property ValidationTypeId() As Integer
        Get
            Return m_ValidationTypeId
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(m_ValidationTypeId, value, "ValidationTypeId", True)
        End Set
    End Property

    Public Property ValidationScreenTypeId() As Integer
        Get
            Return m_ValidationScreenTypeId
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(m_ValidationScreenTypeId, value, "ValidationScreenTypeId", True)
        End Set
    End Property

    Public Property Message() As String
        Get
            Return m_Message
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_Message, value, "Message", True)
        End Set
    End Property

    Public Property ValidationMessageID() As Integer
        Get
            Return m_ValidationMessageID
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(m_ValidationMessageID, value, "ValidationMessageID", True)
        End Set
    End Property

    ''' <summary>
    ''' A blank or whitespace-only message becomes Nothing just before writing, so EmitDefaultValue
    ''' leaves it out. OnSerializedMethod then sets it back to String.Empty, so a message of "  "
    ''' holds "" after a write.
    ''' </summary>
    <OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        If (String.IsNullOrWhiteSpace(m_Message)) Then m_Message = Nothing
    End Sub

    <OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        If (m_Message Is Nothing) Then m_Message = String.Empty
    End Sub

    ''' <summary>
    ''' After reading, a message that was omitted from the stream is Nothing, because the
    ''' deserializer does not run the constructors. This restores String.Empty, so a freshly
    ''' deserialized instance matches the in-memory form.
    ''' </summary>
    <OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        If (m_Message Is Nothing) Then m_Message = String.Empty
    End Sub
End Class
End Namespace
