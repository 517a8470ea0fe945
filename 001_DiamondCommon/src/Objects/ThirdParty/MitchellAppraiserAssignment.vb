' Represents one appraiser assignment row for a claim vehicle, keyed by its own assignment id. It
' also holds the claim, vehicle number and transmission it belongs to, plus the assignee
' identifier, appraiser name and assignment date. Fields bind columns to data-contract member
' names, properties read fields directly and send writes through SetFieldValue, and the two
' IdValue properties create an empty value on first read. Around serialization, blank strings and
' an empty date are moved to their nothing states before writing, and back to their empty states
' after writing and after reading.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Ralrolor.RuleEngine.Common

Namespace Objects.ThirdParty
    ''' <summary>
    ''' A table object holding information for claim specific vehicle appraiser assignment data
    ''' </summary>
    <Serializable()>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("Connection_Company", "MitchellAppraiserAssignment", "mitchellappraiserassignment_id", New String() {"mitchellappraiserassignment_id"})>
    <DataLoader("Connection_Company", "MitchellAppraiserAssignment")>
    Public Class MitchellAppraiserAssignment
        Inherits InsTableObject

#Region "Field Declarations"
        ''' <summary>
        ''' The assignment id is both the id column and the only key-list entry of the table
        ''' attribute; the appraisal detail class has a field bound to the same column name.
        ''' </summary>
        <DataField("mitchellappraiserassignment_id")> <DataMemberAttribute(Name:="MitchellAppraiserAssignmentId", EmitDefaultValue:=False)> Protected m_MitchellAppraiserAssignmentId As IdValue
        <DataField("claimcontrol_id")> <DataMemberAttribute(Name:="ClaimControlId", EmitDefaultValue:=False)> Protected m_ClaimControlId As Integer
        <DataField("claimcontrolvehicle_num")> <DataMemberAttribute(Name:="ClaimControlVehicleNum", EmitDefaultValue:=False)> Protected m_ClaimControlVehicleNum As Integer
        <DataField("mitchelltransmission_id")> <DataMemberAttribute(Name:="MitchellTransmissionId", EmitDefaultValue:=False)> Protected m_MitchellTransmissionId As IdValue
        ''' <summary>
        ''' The assignee identifier is held as text and starts empty; it is one of the two strings
        ''' the callbacks below normalize.
        ''' </summary>
        <DataField("assignee_identifier")> <DataMemberAttribute(Name:="AssigneeIdentifier", EmitDefaultValue:=False)> Protected m_AssigneeIdentifier As String = String.Empty
        <DataField("appraiser_name")> <DataMemberAttribute(Name:="AppraiserName", EmitDefaultValue:=False)> Protected m_AppraiserName As String = String.Empty
        <DataField("assignment_date")> <DataMemberAttribute(Name:="AssignmentDate", EmitDefaultValue:=False)> Protected m_AssignmentDate As InsDateTime
#End Region

#Region "Properties"
        Public Property MitchellAppraiserAssignmentId As IdValue
            Get
                ' Lazy creation means the getter never returns Nothing, even for a new object or
                ' one read from input that omitted the member.
                If m_MitchellAppraiserAssignmentId Is Nothing Then m_MitchellAppraiserAssignmentId = New IdValue()
                Return m_MitchellAppraiserAssignmentId
            End Get
            Set(value As IdValue)
                Me.SetFieldValue(Of IdValue)(m_MitchellAppraiserAssignmentId, value, "MitchellAppraiserAssignmentId", True)
            End Set
        End Property

        Public Property ClaimControlId As Integer
            Get
                Return m_ClaimControlId
            End Get
            Set(value As Integer)
                Me.SetFieldValue(Of Integer)(m_ClaimControlId, value, "ClaimControlId", True)
            End Set
        End Property

        Public Property ClaimControlVehicleNum As Integer
            Get
                Return m_ClaimControlVehicleNum
            End Get
            Set(value As Integer)
                Me.SetFieldValue(Of Integer)(m_ClaimControlVehicleNum, value, "ClaimControlVehicleNum", True)
            End Set
        End Property

        Public Property MitchellTransmissionId As IdValue
            Get
                ' Same lazy creation for the transmission id, so callers can read it without
                ' checking for Nothing.
                If m_MitchellTransmissionId Is Nothing Then m_MitchellTransmissionId = New IdValue()
                Return m_MitchellTransmissionId
            End Get
            Set(value As IdValue)
                Me.SetFieldValue(Of IdValue)(m_MitchellTransmissionId, value, "MitchellTransmissionId", True)
            End Set
        End Property

        Public Property AssigneeIdentifier As String
            Get
                Return m_AssigneeIdentifier
            End Get
            Set(value As String)
                Me.SetFieldValue(Of String)(m_AssigneeIdentifier, value, "AssigneeIdentifier", True)
            End Set
        End Property

        Public Property AppraiserName As String
            Get
                Return m_AppraiserName
            End Get
            Set(value As String)
                Me.SetFieldValue(Of String)(m_AppraiserName, value, "AppraiserName", True)
            End Set
        End Property

        Public Property AssignmentDate As InsDateTime
            Get
                Return m_AssignmentDate
            End Get
            Set(value As InsDateTime)
                ' The callbacks below switch this date between its empty and nothing states around
                ' serialization, so a value set here may be briefly switched during a write.
                Me.SetFieldValue(Of InsDateTime)(m_AssignmentDate, value, "AssignmentDate", True)
            End Set
        End Property
#End Region

#Region "Serialization Events"
        <OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' Whitespace counts as blank: an AppraiserName of "  " is sent as Nothing and becomes
            ' an empty string after the write, so the spaces are not kept.
            If String.IsNullOrWhiteSpace(m_AppraiserName) Then m_AppraiserName = Nothing
            If String.IsNullOrWhiteSpace(m_AssigneeIdentifier) Then m_AssigneeIdentifier = Nothing
            ' Calls SetToNothing on the existing date value, paired with the SetToEmpty call in
            ' OnSerializedMethod.
            If m_AssignmentDate.IsEmpty Then m_AssignmentDate.SetToNothing()
        End Sub

        <OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' Runs after writing and reverses each change made in OnSerializingMethod, leaving the
            ' object with empty strings and an empty date.
            If m_AppraiserName Is Nothing Then m_AppraiserName = String.Empty
            If m_AssigneeIdentifier Is Nothing Then m_AssigneeIdentifier = String.Empty
            If m_AssignmentDate.IsNothing Then m_AssignmentDate.SetToEmpty()
        End Sub

        <OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' Deserialization does not run field initializers, so missing string members arrive as
            ' Nothing; these lines give them the empty default a new object has.
            If m_AppraiserName Is Nothing Then m_AppraiserName = String.Empty
            If m_AssigneeIdentifier Is Nothing Then m_AssigneeIdentifier = String.Empty
            If m_AssignmentDate.IsNothing Then m_AssignmentDate.SetToEmpty()
        End Sub
#End Region

    End Class
End Namespace
