' Represents an event record whose four key parts and other values map through DataField to the
' ClaimAppraisalCCCEvents table on the company connection, and through DataMember to the data
' contract. Unlike the other appraisal objects here, its fields are Private and every setter
' assigns the field directly, without SetFieldValue. Its three serialization callbacks handle
' Notes, Code and Description alike. Blank values are dropped from the payload, and after writing
' or reading they are held as String.Empty in memory.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Claims.Appraisal

    ''' <summary>
    ''' Holds one event from the outside appraisal service for a claim vehicle. The DataTable key
    ''' lists claimcontrol_id, claimcontrolvehicle_num, claimappraisalccc_num and
    ''' claimappraisalcccevents_num, so a row is identified by all four values together.
    ''' </summary>
    <Serializable()>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0", Name:="ClaimAppraisalCCCEvents")>
    <DataTable("Connection_Company", "ClaimAppraisalCCCEvents", "", New String() {"claimcontrol_id", "claimcontrolvehicle_num", "claimappraisalccc_num", "claimappraisalcccevents_num"})>
    Public Class CCCEvent
        Inherits InsObject

#Region " Fields "

        ''' <summary>
        ''' The four key parts are plain Integers. With EmitDefaultValue:=False, a key part of 0 is
        ''' left out of the payload and reads back as 0, so an event whose numbers are not yet
        ''' assigned serializes without them.
        ''' </summary>
        <DataField("claimcontrol_id"),
         DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
        Private m_ClaimControlId As Integer

        <DataField("claimcontrolvehicle_num"),
         DataMember(Name:="ClaimControlVehicleNum", EmitDefaultValue:=False)>
        Private m_ClaimControlVehicleNum As Integer

        <DataField("claimappraisalccc_num"),
         DataMember(Name:="ClaimAppraisalCCCNum", EmitDefaultValue:=False)>
        Private m_ClaimAppraisalCCCNum As Integer

        <DataField("claimappraisalcccevents_num"),
         DataMember(Name:="ClaimAppraisalCCCEventsNum", EmitDefaultValue:=False)>
        Private m_ClaimAppraisalCCCEventsNum As Integer

        ''' <summary>
        ''' OccurrenceDate is the only date in this class, and unlike the dates in Appraisal, no
        ''' serialization callback touches it.
        ''' </summary>
        <DataField("occurrence_date"),
         DataMember(Name:="OccurrenceDate", EmitDefaultValue:=False)>
        Private m_OccurrenceDate As InsDateTime
        <DataField("event_notes"),
         DataMember(Name:="Notes", EmitDefaultValue:=False)>
        Private m_Notes As String

        <DataField("event_code"),
         DataMember(Name:="Code", EmitDefaultValue:=False)>
        Private m_Code As String

        <DataField("event_dscr"),
         DataMember(Name:="Description", EmitDefaultValue:=False)>
        Private m_Description As String

        ''' <summary>
        ''' An AuditScore or TotalLossValuationAmount of 0 is a default and is omitted, so a zero
        ''' score and a score never sent both read back as 0.
        ''' </summary>
        <DataField("audit_score"),
         DataMember(Name:="AuditScore", EmitDefaultValue:=False)>
        Private m_AuditScore As Integer

        <DataField("total_loss_valuation_amount"),
         DataMember(Name:="TotalLossValuationAmount", EmitDefaultValue:=False)>
        Private m_TotalLossValuationAmount As Decimal

        ''' <summary>
        ''' A False value is the default and is omitted, so only True is written for
        ''' OriginatedWithCCC.
        ''' </summary>
        <DataField("ccc_originated"),
         DataMember(Name:="OriginatedWithCCC", EmitDefaultValue:=False)>
        Private m_OriginatedWithCCC As Boolean

#End Region

#Region " Constructor "
        ''' <summary>
        ''' The constructor is empty, so fields start at their type defaults. Notes, Code and
        ''' Description are therefore Nothing until they are set or a serialization callback runs.
        ''' </summary>
        Public Sub New()

        End Sub
#End Region
#Region " Properties "
        Public Property ClaimControlId As Integer
            Get
                Return m_ClaimControlId
            End Get
            Set(value As Integer)
                ' Setters in this class store the value straight into the field, so none of
                ' SetFieldValue's handling applies to changes here.
                m_ClaimControlId = value
            End Set
        End Property

        Public Property ClaimControlVehicleNum As Integer
            Get
                Return m_ClaimControlVehicleNum
            End Get
            Set(value As Integer)
                m_ClaimControlVehicleNum = value
            End Set
        End Property

        Public Property ClaimAppraisalCCCNum As Integer
            Get
                Return m_ClaimAppraisalCCCNum
            End Get
            Set(value As Integer)
                m_ClaimAppraisalCCCNum = value
            End Set
        End Property

        Public Property ClaimAppraisalCCCEventsNum As Integer
            Get
                Return m_ClaimAppraisalCCCEventsNum
            End Get
            Set(value As Integer)
                m_ClaimAppraisalCCCEventsNum = value
            End Set
        End Property

        Public Property OccurrenceDate As InsDateTime
            Get
                Return m_OccurrenceDate
            End Get
            Set(ByVal value As InsDateTime)
                m_OccurrenceDate = value
            End Set
        End Property

        Public Property Notes() As String
            Get
                Return m_Notes
            End Get
            Set(ByVal value As String)
                m_Notes = value
            End Set
        End Property

        Public Property Code() As String
            Get
                Return m_Code
            End Get
            Set(ByVal value As String)
                m_Code = value
            End Set
        End Property

        Public Property Description() As String
            Get
                Return m_Description
            End Get
            Set(ByVal value As String)
                m_Description = value
            End Set
        End Property

        Public Property AuditScore() As Integer
            Get
                Return m_AuditScore
            End Get
            Set(ByVal value As Integer)
                m_AuditScore = value
            End Set
        End Property

        Public Property TotalLossValuationAmount() As Decimal
            Get
                Return m_TotalLossValuationAmount
            End Get
            Set(ByVal value As Decimal)
                m_TotalLossValuationAmount = value
            End Set
        End Property

        Public Property OriginatedWithCCC() As Boolean
            Get
                Return m_OriginatedWithCCC
            End Get
            Set(ByVal value As Boolean)
                m_OriginatedWithCCC = value
            End Set
        End Property

#End Region

        ''' <summary>
        ''' This runs before writing. Whitespace-only or empty Notes, Code or Description become
        ''' Nothing so they are omitted, and OnSerializedMethod then sets them to String.Empty
        ''' rather than back to the original text.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_Notes) Then m_Notes = Nothing
            If String.IsNullOrWhiteSpace(m_Code) Then m_Code = Nothing
            If String.IsNullOrWhiteSpace(m_Description) Then m_Description = Nothing
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_Notes Is Nothing Then m_Notes = String.Empty
            If m_Code Is Nothing Then m_Code = String.Empty
            If m_Description Is Nothing Then m_Description = String.Empty
        End Sub

        ''' <summary>
        ''' After a read, any of the three strings missing from the payload is Nothing. This sets it
        ''' to String.Empty, so a deserialized event exposes non-null text for Notes, Code and
        ''' Description.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_Notes Is Nothing Then m_Notes = String.Empty
            If m_Code Is Nothing Then m_Code = String.Empty
            If m_Description Is Nothing Then m_Description = String.Empty
        End Sub
    End Class

End Namespace
