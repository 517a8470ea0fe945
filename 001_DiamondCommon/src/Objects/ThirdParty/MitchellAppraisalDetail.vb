' Represents one appraisal result row for a claim vehicle, loaded from the appraisal detail table
' and exposed to data-contract serialization. Each field binds a column to a member name. The
' properties read their fields directly and route writes through SetFieldValue, and the two id
' properties create an empty IdValue on first read. The serialization callbacks touch only the
' completion date: an empty date is switched to its nothing state before writing, and a date in
' its nothing state is switched back to empty after writing and after reading.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Ralrolor.RuleEngine.Common

Namespace Objects.ThirdParty
    ''' <summary>
    ''' The table attribute passes an empty string where the other table classes here give a single
    ''' id column, and lists three columns instead: the claim id, the vehicle number and the
    ''' transmission id.
    ''' </summary>
    <Serializable()>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("Connection_Company", "MitchellAppraisalDetail", "", New String() {"claimcontrol_id", "claimcontrolvehicle_num", "mitchelltransmission_id"})>
    <DataLoader("Connection_Company", "MitchellAppraisalDetail")>
    Public Class MitchellAppraisalDetail
        Inherits InsTableObject

#Region "Field Declarations"

        ''' <summary>
        ''' The claim id and vehicle number are plain Integers; with EmitDefaultValue False, a value
        ''' of 0 is left out of the output and reads back as 0, the Integer default.
        ''' </summary>
        <DataField("claimcontrol_id")> <DataMemberAttribute(Name:="ClaimControlId", EmitDefaultValue:=False)> Protected m_ClaimControlId As Integer
        <DataField("claimcontrolvehicle_num")> <DataMemberAttribute(Name:="ClaimControlVehicleNum", EmitDefaultValue:=False)> Protected m_ClaimControlVehicleNum As Integer
        ''' <summary>
        ''' The transmission and assignment ids use IdValue, so these two fields start as Nothing
        ''' until their getters fill them.
        ''' </summary>
        <DataField("mitchelltransmission_id")> <DataMemberAttribute(Name:="MitchellTransmissionId", EmitDefaultValue:=False)> Protected m_MitchellTransmissionId As IdValue
        <DataField("mitchellappraiserassignment_id")> <DataMemberAttribute(Name:="MitchellAppraiserAssignmentId", EmitDefaultValue:=False)> Protected m_MitchellAppraiserAssignmentId As IdValue
        <DataField("mitchellappraisalresulttype_id")> <DataMemberAttribute(Name:="MitchellAppraisalResultTypeId", EmitDefaultValue:=False)> Protected m_MitchellAppraisalResultTypeId As Integer
        <DataField("complete_date")> <DataMemberAttribute(Name:="CompleteDate", EmitDefaultValue:=False)> Protected m_CompleteDate As InsDateTime
        ''' <summary>
        ''' The five amounts are Decimals with no computation between them in this class; each is
        ''' stored exactly as set, and a zero amount, such as a DeductibleAmount of 0, is omitted
        ''' when serialized and still reads back as 0.
        ''' </summary>
        <DataField("gross_total_amount")> <DataMemberAttribute(Name:="GrossTotalAmount", EmitDefaultValue:=False)> Protected m_GrossTotalAmount As Decimal
        <DataField("deductible_amount")> <DataMemberAttribute(Name:="DeductibleAmount", EmitDefaultValue:=False)> Protected m_DeductibleAmount As Decimal
        <DataField("prepaid_amount")> <DataMemberAttribute(Name:="PrepaidAmount", EmitDefaultValue:=False)> Protected m_PrepaidAmount As Decimal
        <DataField("depreciation_amount")> <DataMemberAttribute(Name:="DepreciationAmount", EmitDefaultValue:=False)> Protected m_DepreciationAmount As Decimal
        <DataField("net_total_amount")> <DataMemberAttribute(Name:="NetTotalAmount", EmitDefaultValue:=False)> Protected m_NetTotalAmount As Decimal
        ''' <summary>
        ''' The two string fields start as empty strings, but no callback below resets them, so a
        ''' string member missing from deserialized input leaves its field Nothing.
        ''' </summary>
        <DataField("appraiser_name", True)> <DataMemberAttribute(Name:="AppraiserName", EmitDefaultValue:=False)> Protected m_AppraiserName As String = String.Empty
        <DataField("mitchellappraisalresulttype_dscr", True)> <DataMemberAttribute(Name:="ResultTypeDescription", EmitDefaultValue:=False)> Protected m_ResultTypeDescription As String = String.Empty
        <DataField("assignment_date", True)> <DataMemberAttribute(Name:="AssignmentDate", EmitDefaultValue:=False)> Protected m_AssignmentDate As InsDateTime
#End Region

#Region "Properties"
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
                ' Lazily creates an empty IdValue so the getter never returns Nothing; a first
                ' read therefore assigns the field as a side effect.
                If m_MitchellTransmissionId Is Nothing Then m_MitchellTransmissionId = New IdValue()
                Return m_MitchellTransmissionId
            End Get
            Set(value As IdValue)
                Me.SetFieldValue(Of IdValue)(m_MitchellTransmissionId, value, "MitchellTransmissionId", True)
            End Set
        End Property

        Public Property MitchellAppraiserAssignmentId As IdValue
            Get
                ' Same lazy creation as MitchellTransmissionId, for the assignment id; a detail
                ' row read before any assignment is set still yields an IdValue object.
                If m_MitchellAppraiserAssignmentId Is Nothing Then m_MitchellAppraiserAssignmentId = New IdValue()
                Return m_MitchellAppraiserAssignmentId
            End Get
            Set(value As IdValue)
                Me.SetFieldValue(Of IdValue)(m_MitchellAppraiserAssignmentId, value, "MitchellAppraiserAssignmentId", True)
            End Set
        End Property

        Public Property MitchellAppraisalResultTypeId As Integer
            Get
                Return m_MitchellAppraisalResultTypeId
            End Get
            Set(value As Integer)
                Me.SetFieldValue(Of Integer)(m_MitchellAppraisalResultTypeId, value, "MitchellAppraisalResultTypeId", True)
            End Set
        End Property

        Public Property CompleteDate As InsDateTime
            Get
                Return m_CompleteDate
            End Get
            Set(value As InsDateTime)
                ' The callbacks below move this date between its empty and nothing states around
                ' serialization, so a value set here may be briefly switched during a write.
                Me.SetFieldValue(Of InsDateTime)(m_CompleteDate, value, "CompleteDate", True)
            End Set
        End Property

        Public Property GrossTotalAmount As Decimal
            Get
                Return m_GrossTotalAmount
            End Get
            Set(value As Decimal)
                Me.SetFieldValue(Of Decimal)(m_GrossTotalAmount, value, "GrossTotalAmount", True)
            End Set
        End Property

        Public Property DeductibleAmount As Decimal
            Get
                Return m_DeductibleAmount
            End Get
            Set(value As Decimal)
                Me.SetFieldValue(Of Decimal)(m_DeductibleAmount, value, "DeductibleAmount", True)
            End Set
        End Property

        Public Property PrepaidAmount As Decimal
            Get
                Return m_PrepaidAmount
            End Get
            Set(value As Decimal)
                Me.SetFieldValue(Of Decimal)(m_PrepaidAmount, value, "PrepaidAmount", True)
            End Set
        End Property

        Public Property DepreciationAmount As Decimal
            Get
                Return m_DepreciationAmount
            End Get
            Set(value As Decimal)
                Me.SetFieldValue(Of Decimal)(m_DepreciationAmount, value, "DepreciationAmount", True)
            End Set
        End Property

        Public Property NetTotalAmount As Decimal
            Get
                Return m_NetTotalAmount
            End Get
            Set(value As Decimal)
                Me.SetFieldValue(Of Decimal)(m_NetTotalAmount, value, "NetTotalAmount", True)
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

        Public Property ResultTypeDescription As String
            Get
                Return m_ResultTypeDescription
            End Get
            Set(value As String)
                Me.SetFieldValue(Of String)(m_ResultTypeDescription, value, "ResultTypeDescription", True)
            End Set
        End Property

        Public Property AssignmentDate As InsDateTime
            Get
                ' AssignmentDate is not handled by the serialization callbacks, so it is written
                ' in whatever state it holds.
                Return m_AssignmentDate
            End Get
            Set(value As InsDateTime)
                Me.SetFieldValue(Of InsDateTime)(m_AssignmentDate, value, "AssignmentDate", True)
            End Set
        End Property
#End Region

#Region "Serialization Events"
        <OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' Calls SetToNothing on an empty completion date just before it is written;
            ' OnSerializedMethod reverses this once writing is done.
            If m_CompleteDate.IsEmpty Then m_CompleteDate.SetToNothing()
        End Sub

        <OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' Restores the empty state straight after writing, so code reading CompleteDate after
            ' a serialization sees an empty date, as it did before.
            If m_CompleteDate.IsNothing Then m_CompleteDate.SetToEmpty()
        End Sub

        <OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' After reading, a date that arrives in its nothing state is switched to empty,
            ' matching the state OnSerializedMethod leaves behind.
            If m_CompleteDate.IsNothing Then m_CompleteDate.SetToEmpty()
        End Sub
#End Region

    End Class
End Namespace
