' Holds one mismatch-alert row belonging to a TransUnionTransmission, which lists it in its
' TransUnionTransmissionMismatchAlert collection and in Children. Fields map to columns through
' DataField and are assigned through the inherited SetFieldValue. The same three serialization
' callbacks as the parent turn blank strings into Nothing so EmitDefaultValue:=False omits them,
' then restore String.Empty after writing or reading.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.ThirdParty
    ''' <summary>
    ''' The DataTable attribute lists transuniontransmission_id, the column the parent's id field
    ''' maps to, alongside this row's own id column.
    ''' </summary>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    <DataLoader("Connection_Company", "TransUnionTransmissionMismatchAlert")> _
    <DataTable("Connection_Company", "TransUnionTransmissionMismatchAlert", "transuniontransmissionmismatchalert_id", "transuniontransmission_id", "transuniontransmissionmismatchalert_id")> _
    <Serializable()> _
    Public Class TransUnionTransmissionMismatchAlert
        Inherits InsObject

#Region " Constructors "
        ''' <summary>
        ''' Strings start empty to match what the callbacks restore. PCAddedDate starts at 1/1/1800
        ''' rather than Date's default of 1/1/0001, so EmitDefaultValue:=False still writes it.
        ''' Deserialization skips this constructor, so a payload without the date leaves 1/1/0001.
        ''' </summary>
        Public Sub New()
            MyBase.New()

            m_Type = String.Empty
            m_Condition = String.Empty
            m_AddressStatus = String.Empty
            m_PCAddedDate = #1/1/1800#
        End Sub
#End Region

#Region " Private/Protected Members Variables "
        ''' <summary>
        ''' Uses the same column name and wire name as the id field on TransUnionTransmission.
        ''' </summary>
        <DataField("transuniontransmission_id")> _
        <DataMember(Name:="TransUnionTransmissionId", EmitDefaultValue:=False)> Protected m_TransUnionTransmissionId As IdValue
        <DataField("transuniontransmissionmismatchalert_id")> _
        <DataMember(Name:="TransUnionTransmissionMismatchAlertId", EmitDefaultValue:=False)> Protected m_TransUnionTransmissionMismatchAlertId As Integer
        <DataField("mismatch_alert_type")> _
        <DataMember(Name:="Type", EmitDefaultValue:=False)> Protected m_Type As String
        <DataField("mismatch_alert_condition")> _
        <DataMember(Name:="Condition", EmitDefaultValue:=False)> Protected m_Condition As String
        ''' <summary>
        ''' Byte limits the count to 0 through 255; a value such as 300 fails at the conversion into
        ''' the setter.
        ''' </summary>
        <DataField("inquiry_count_last_60_days")> _
        <DataMember(Name:="InquiriesInLast60Count", EmitDefaultValue:=False)> Protected m_InquiriesInLast60Count As Byte
        <DataField("address_status_reference")> _
        <DataMember(Name:="AddressStatus", EmitDefaultValue:=False)> Protected m_AddressStatus As String
        <DataField("pcadded_date")> _
        <DataMember(Name:="PCAddedDate", EmitDefaultValue:=False)> Protected m_PCAddedDate As Date
        <DataField("transunionmismatchlookup_id")> _
        <DataMember(Name:="TransUnionMisMatchLookupId", EmitDefaultValue:=False)> Protected m_TransUnionMisMatchLookupId As Integer

#End Region

#Region " Public Properties "

        ''' <summary>
        ''' As in the parent, a read never returns Nothing, because a missing IdValue is created and
        ''' stored directly.
        ''' </summary>
        Public Property TransUnionTransmissionId() As IdValue
            Get
                If (m_TransUnionTransmissionId Is Nothing) Then m_TransUnionTransmissionId = New IdValue
                Return Me.m_TransUnionTransmissionId
            End Get
            Set(ByVal value As IdValue)
                Me.SetFieldValue(Of IdValue)(m_TransUnionTransmissionId, Value, "TransUnionTransmissionId", True)
            End Set
        End Property

        Public Property TransUnionTransmissionMismatchAlertId() As Integer
            Get
                Return Me.m_TransUnionTransmissionMismatchAlertId
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(Of Integer)(m_TransUnionTransmissionMismatchAlertId, value, "TransUnionTransmissionMismatchAlertId", True)
            End Set
        End Property

        Public Property Type() As String
            Get
                Return Me.m_Type
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(Of String)(m_Type, value, "Type", True)
            End Set
        End Property

        Public Property Condition() As String
            Get
                Return Me.m_Condition
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(Of String)(m_Condition, value, "Condition", True)
            End Set
        End Property

        Public Property InquiriesInLast60Count() As Byte
            Get
                Return Me.m_InquiriesInLast60Count
            End Get
            Set(ByVal value As Byte)
                Me.SetFieldValue(Of Byte)(m_InquiriesInLast60Count, value, "InquiriesInLast60Count", True)
            End Set
        End Property

        Public Property AddressStatus() As String
            Get
                Return Me.m_AddressStatus
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(Of String)(m_AddressStatus, value, "AddressStatus", True)
            End Set
        End Property

        Public Property PCAddedDate() As Date
            Get
                Return Me.m_PCAddedDate
            End Get
            Set(ByVal value As Date)
                Me.SetFieldValue(Of Date)(m_PCAddedDate, value, "PCAddedDate", True)
            End Set
        End Property

        Public Property TransUnionMisMatchLookupId() As Integer
            Get
                Return Me.m_TransUnionMisMatchLookupId
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(Of Integer)(m_TransUnionMisMatchLookupId, value, "TransUnionMisMatchLookupId", True)
            End Set
        End Property

#End Region

#Region " Public Methods Functions "
        ''' <summary>
        ''' Only the three strings are nulled. PCAddedDate and the numeric fields are written as
        ''' they stand, except that a count or id of 0 is left out by EmitDefaultValue:=False.
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

            If (String.IsNullOrWhiteSpace(m_Type)) Then m_Type = Nothing
            If (String.IsNullOrWhiteSpace(m_Condition)) Then m_Condition = Nothing
            If (String.IsNullOrWhiteSpace(m_AddressStatus)) Then m_AddressStatus = Nothing
        End Sub
        ''' <summary>
        ''' Restores the three strings after writing. A whitespace-only Type, for example, ends the
        ''' call as String.Empty rather than its original text.
        ''' </summary>
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

            If (m_Type Is Nothing) Then m_Type = String.Empty
            If (m_Condition Is Nothing) Then m_Condition = String.Empty
            If (m_AddressStatus Is Nothing) Then m_AddressStatus = String.Empty
        End Sub
        ''' <summary>
        ''' Absent strings come back as String.Empty. PCAddedDate is not reset here, so an absent
        ''' date stays at Date's default.
        ''' </summary>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

            If (m_Type Is Nothing) Then m_Type = String.Empty
            If (m_Condition Is Nothing) Then m_Condition = String.Empty
            If (m_AddressStatus Is Nothing) Then m_AddressStatus = String.Empty
        End Sub

#End Region

    End Class
End Namespace
