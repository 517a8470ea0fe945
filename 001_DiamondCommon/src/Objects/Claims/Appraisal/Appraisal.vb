' Holds one claim appraisal record: its dates, remarks, yes/no flags, and the ids that tie it to
' an appraiser, repair shop, deductible, rental and workflow. Each field carries a DataField
' column name for the data layer and a DataMember name for the data contract. Nearly every setter
' passes the change through the base SetFieldValue instead of assigning the field directly. Three
' serialization callbacks work on the same five strings and six dates. Before writing, blank
' strings and empty dates are put into their null forms. After writing, and again after reading,
' those null forms are turned back into String.Empty and empty dates.
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.FieldAttributes
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Policy

Namespace Objects.Claims.Appraisal

    ''' <summary>Contains Appraisal information</summary>
    <Serializable()>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0", Name:="ClaimAppraisal")>
    Public Class Appraisal
        Inherits InsTableObject

#Region "Fields"

        ''' <summary>
        ''' Every DataMember in this class sets EmitDefaultValue:=False, so a value equal to its
        ''' type's default is left out of the serialized payload: 0 for ids, False for flags, 0 for
        ''' DeductAmount, and Nothing for strings and objects. A reader that finds no such member
        ''' leaves the field at that default.
        ''' </summary>
        <DataField("claimappraisal_num"),
         DataMember(Name:="ClaimAppraisalNum", EmitDefaultValue:=False)>
        Protected m_ClaimAppraisalNum As Integer

        <DataField("claimappraisaltype_id"),
         DataMember(Name:="ClaimAppraisalTypeId", EmitDefaultValue:=False)>
        Protected m_ClaimAppraisalTypeId As Integer

        <DataField("claimappraisalstatus_id"),
         DataMember(Name:="ClaimAppraisalstatusId", EmitDefaultValue:=False)>
        Protected m_ClaimAppraisalStatusId As Integer

        ''' <summary>
        ''' This DataField passes True as a second argument; loss_date is the only other field in
        ''' this class that does so.
        ''' </summary>
        <DataField("claimtype_id", True),
         DataMember(Name:="ClaimTypeId", EmitDefaultValue:=False)>
        Protected m_ClaimTypeId As Integer

        <DataField("workflow_id"),
         DataMember(Name:="WorkflowId", EmitDefaultValue:=False)>
        Protected m_WorkflowId As Integer

        ''' <summary>
        ''' The six InsDateTime fields (assign, inspect, receive, reinspect receive, reinspect
        ''' assign and loss dates) are the ones all three serialization callbacks switch between an
        ''' empty and a nothing state. A new date field gets the same handling only if it is added
        ''' to each of the three callbacks.
        ''' </summary>
        <DataField("assign_date"),
         DataMember(Name:="AssignDate", EmitDefaultValue:=False)>
        Protected m_AssignDate As InsDateTime

        <DataField("inspect_date"),
         DataMember(Name:="InspectDate", EmitDefaultValue:=False)>
        Protected m_InspectDate As InsDateTime

        <DataField("receive_date"),
         DataMember(Name:="ReceiveDate", EmitDefaultValue:=False)>
        Protected m_ReceiveDate As InsDateTime

        <DataField("reinspect_receive_date"),
        DataMember(Name:="ReinspectReceiveDate", EmitDefaultValue:=False)>
        Protected m_ReinspectReceiveDate As InsDateTime

        <DataField("reinspect_assign_date"),
        DataMember(Name:="ReinspectAssignDate", EmitDefaultValue:=False)>
        Protected m_ReinspectAssignDate As InsDateTime

        <DataField("call_to_arrange"),
        DataMember(Name:="CallToArrange", EmitDefaultValue:=False)>
        Protected m_CallToArrange As Boolean

        ''' <summary>
        ''' LossDate is one of the six dates the callbacks normalise, so after a read an absent loss
        ''' date holds an empty InsDateTime rather than a nothing one.
        ''' </summary>
        <DataField("loss_date", True),
         DataMember(Name:="LossDate", EmitDefaultValue:=False)>
        Protected m_LossDate As InsDateTime

        <DataField("claimappraisalinstruction_id"),
        DataMember(Name:="AppraisalInstructionId", EmitDefaultValue:=False)>
        Protected m_AppraisalInstructionId As Integer

        <DataField("reservationofrights"),
        DataMember(Name:="ReservationOfRights", EmitDefaultValue:=False)>
        Protected m_ReservationOfRights As Boolean

        <DataField("nonwaiver"),
        DataMember(Name:="NonWaiver", EmitDefaultValue:=False)>
        Protected m_NonWaiver As Boolean

        ''' <summary>
        ''' InspectRemark, SpecialRemark, ReinspectRemark, VehicleLocation and PointOfImpact are the
        ''' five strings the callbacks normalise. For each of them, a whitespace-only value is
        ''' written as absent and comes back as String.Empty.
        ''' </summary>
        <DataField("inspect_remark"),
         DataMember(Name:="InspectRemark", EmitDefaultValue:=False)>
        Protected m_InspectRemark As String

        <DataField("special_remark"),
         DataMember(Name:="SpecialRemark", EmitDefaultValue:=False)>
        Protected m_SpecialRemark As String

        <DataField("reinspect_remark"),
         DataMember(Name:="ReinspectRemark", EmitDefaultValue:=False)>
        Protected m_ReinspectRemark As String

        ''' <summary>
        ''' AppraiserId has a DataField column, while OriginalAppraiserId below does not, so only
        ''' the current id is tied to a column.
        ''' </summary>
        <DataField("claimappraiser_id"),
         DataMember(Name:="AppraiserId", EmitDefaultValue:=False)>
        Protected m_AppraiserId As Integer

        ''' <summary>
        ''' This field has a DataMember but no DataField, so unlike AppraiserId it carries no column
        ''' name and travels only in the data contract.
        ''' </summary>
        <DataMember(Name:="OriginalAppraiserId", EmitDefaultValue:=False)>
        Protected m_OriginalAppraiserId As Integer

        <DataField("claimrepairshop_id"),
         DataMember(Name:="RepairShopId", EmitDefaultValue:=False)>
        Protected m_RepairShopId As Integer

        <DataField("call_before"),
         DataMember(Name:="CallBefore", EmitDefaultValue:=False)>
        Protected m_CallBefore As Boolean

        <DataField("without_prejudice"),
         DataMember(Name:="WithoutPrejudice", EmitDefaultValue:=False)>
        Protected m_WithoutPrejudice As Boolean

        <DataField("contact_adjuster"),
        DataMember(Name:="ContactAdjuster", EmitDefaultValue:=False)>
        Protected m_ContactAdjuster As Boolean

        <DataField("insured_to_pay_gst"),
        DataMember(Name:="InsuredToPayGST", EmitDefaultValue:=False)>
        Protected m_InsuredToPayGST As Boolean

        <DataField("deductible_id"),
         DataMember(Name:="DeductibleId", EmitDefaultValue:=False)>
        Protected m_DeductibleId As Integer

        <DataField("rental_id"),
         DataMember(Name:="RentalId", EmitDefaultValue:=False)>
        Protected m_RentalId As Integer

        ''' <summary>
        ''' A deduct amount of 0 is the Decimal default, so it is not written and reads back as 0,
        ''' the same as an amount that was never sent.
        ''' </summary>
        <DataField("deduct_amount"),
         DataMember(Name:="DeductAmount", EmitDefaultValue:=False)>
        Protected m_DeductAmount As Decimal

        <DataField("driveable"),
         DataMember(Name:="Driveable", EmitDefaultValue:=False)>
        Protected m_Driveable As Boolean

        <DataField("permission_to_move"),
        DataMember(Name:="PermissionToMove", EmitDefaultValue:=False)>
        Protected m_PermissionToMove As Boolean

        <DataField("canada"),
        DataMember(Name:="Canada", EmitDefaultValue:=False)>
        Protected m_Canada As Boolean

        <DataField("vehicle_location"),
        DataMember(Name:="VehicleLocation", EmitDefaultValue:=False)>
        Protected m_VehicleLocation As String

        <DataField("point_of_impact"),
        DataMember(Name:="PointOfImpact", EmitDefaultValue:=False)>
        Protected m_PointOfImpact As String

        ''' <summary>
        ''' This value is held as an Integer id rather than a Boolean, so, like the other ids, a
        ''' value of 0 is left out of the payload.
        ''' </summary>
        <DataField("air_bags_deployed_yesno_id"),
        DataMember(Name:="AirBagsDeployedYesNoId", EmitDefaultValue:=False)>
        Protected m_AirBagsDeployedYesNoId As Integer

        <DataField("rollover_yesno_id"),
        DataMember(Name:="RolloverYesNoId", EmitDefaultValue:=False)>
        Protected m_RolloverYesNoId As Integer

        ''' <summary>
        ''' This field has no DataField, so the Appraiser object travels only in the data contract;
        ''' the Appraiser property creates it on first read.
        ''' </summary>
        <DataMember(Name:="Appraiser", EmitDefaultValue:=False)>
        Protected m_Appraiser As Appraiser

        ''' <summary>
        ''' VehicleTowed and VehicleAtLocation are the two fields whose properties assign directly
        ''' instead of calling SetFieldValue.
        ''' </summary>
        <DataField("vehicle_towed"),
        DataMember(Name:="VehicleTowed", EmitDefaultValue:=False)>
        Protected m_VehicleTowed As Boolean

        <DataField("vehicle_at_location"),
        DataMember(Name:="VehicleAtLocation", EmitDefaultValue:=False)>
        Protected m_VehicleAtLocation As Boolean

#End Region

#Region "Properties"

        Public Property ClaimAppraisalNum As Integer
            Get
                Return m_ClaimAppraisalNum
            End Get
            Set(ByVal value As Integer)
                ' SetFieldValue receives the field, the new value, the property name and a flag.
                ' Every setter in this class passes True, except Appraiser, which passes False,
                ' and VehicleTowed and VehicleAtLocation, which do not call it.
                Me.SetFieldValue(m_ClaimAppraisalNum, value, "ClaimAppraisalNum", True)
            End Set
        End Property

        Public Property ClaimAppraisalTypeId As Integer
            Get
                Return m_ClaimAppraisalTypeId
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(m_ClaimAppraisalTypeId, value, "ClaimAppraisalTypeId", True)
            End Set
        End Property

        Public Property ClaimAppraisalStatusId As Integer
            Get
                Return m_ClaimAppraisalStatusId
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(m_ClaimAppraisalStatusId, value, "ClaimAppraisalStatusId", True)
            End Set
        End Property

        Public Property ClaimTypeId As Integer
            Get
                Return m_ClaimTypeId
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(m_ClaimTypeId, value, "ClaimTypeId", True)
            End Set
        End Property

        Public Property WorkflowId As Integer
            Get
                Return m_WorkflowId
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(m_WorkflowId, value, "WorkflowId", True)
            End Set
        End Property

        ''' <summary>
        ''' After deserialization, a date that was absent from the payload reads as empty rather
        ''' than nothing, because OnDeserializedMethod calls SetToEmpty on it.
        ''' </summary>
        Public Property AssignDate As InsDateTime
            Get
                Return m_AssignDate
            End Get
            Set(ByVal value As InsDateTime)
                Me.SetFieldValue(m_AssignDate, value, "AssignDate", True)
            End Set
        End Property

        Public Property InspectDate As InsDateTime
            Get
                Return m_InspectDate
            End Get
            Set(ByVal value As InsDateTime)
                Me.SetFieldValue(m_InspectDate, value, "InspectDate", True)
            End Set
        End Property

        Public Property ReceiveDate As InsDateTime
            Get
                Return m_ReceiveDate
            End Get
            Set(ByVal value As InsDateTime)
                Me.SetFieldValue(m_ReceiveDate, value, "ReceiveDate", True)
            End Set
        End Property

        Public Property ReinspectReceiveDate As InsDateTime
            Get
                Return m_ReinspectReceiveDate
            End Get
            Set(ByVal value As InsDateTime)
                Me.SetFieldValue(m_ReinspectReceiveDate, value, "ReinspectReceiveDate", True)
            End Set
        End Property

        Public Property ReinspectAssignDate As InsDateTime
            Get
                Return m_ReinspectAssignDate
            End Get
            Set(ByVal value As InsDateTime)
                Me.SetFieldValue(m_ReinspectAssignDate, value, "ReinspectAssignDate", True)
            End Set
        End Property

        Public Property CallToArrange As Boolean
            Get
                Return m_CallToArrange
            End Get
            Set(ByVal value As Boolean)
                Me.SetFieldValue(m_CallToArrange, value, "CallToArrange", True)
            End Set
        End Property

        Public Property LossDate As InsDateTime
            Get
                Return m_LossDate
            End Get
            Set(ByVal value As InsDateTime)
                Me.SetFieldValue(m_LossDate, value, "LossDate", True)
            End Set
        End Property

        Public Property AppraisalInstructionId As Integer
            Get
                Return m_AppraisalInstructionId
            End Get
            Set(value As Integer)
                Me.SetFieldValue(m_AppraisalInstructionId, value, "AppraisalInstructionId", True)
            End Set
        End Property

        Public Property ReservationOfRights As Boolean
            Get
                Return m_ReservationOfRights
            End Get
            Set(value As Boolean)
                Me.SetFieldValue(m_ReservationOfRights, value, "ReservationOfRights", True)
            End Set
        End Property

        Public Property NonWaiver As Boolean
            Get
                Return m_NonWaiver
            End Get
            Set(value As Boolean)
                Me.SetFieldValue(m_NonWaiver, value, "NonWaiver", True)
            End Set
        End Property

        ''' <summary>
        ''' For example, a remark of "   " is omitted when written, and both the reader and this
        ''' object then hold String.Empty, so the whitespace itself is not kept.
        ''' </summary>
        Public Property InspectRemark As String
            Get
                Return m_InspectRemark
            End Get
            Set(value As String)
                Me.SetFieldValue(m_InspectRemark, value, "InspectRemark", True)
            End Set
        End Property

        Public Property SpecialRemark As String
            Get
                Return m_SpecialRemark
            End Get
            Set(value As String)
                Me.SetFieldValue(m_SpecialRemark, value, "SpecialRemark", True)
            End Set
        End Property

        Public Property ReinspectRemark As String
            Get
                Return m_ReinspectRemark
            End Get
            Set(value As String)
                Me.SetFieldValue(m_ReinspectRemark, value, "ReinspectRemark", True)
            End Set
        End Property

        Public Property AppraiserId As Integer
            Get
                Return m_AppraiserId
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(m_AppraiserId, value, "AppraiserId", True)
            End Set
        End Property

        Public Property OriginalAppraiserId As Integer
            Get
                Return m_OriginalAppraiserId
            End Get
            Set(ByVal value As Integer)
                ' The setter goes through SetFieldValue like the others, even though this field
                ' has no DataField column.
                Me.SetFieldValue(m_OriginalAppraiserId, value, "OriginalAppraiserId", True)
            End Set
        End Property

        Public Property RepairShopId As Integer
            Get
                Return m_RepairShopId
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(m_RepairShopId, value, "RepairShopId", True)
            End Set
        End Property

        Public Property CallBefore As Boolean
            Get
                Return m_CallBefore
            End Get
            Set(value As Boolean)
                Me.SetFieldValue(m_CallBefore, value, "CallBefore", True)
            End Set
        End Property

        Public Property WithoutPrejudice As Boolean
            Get
                Return m_WithoutPrejudice
            End Get
            Set(value As Boolean)
                Me.SetFieldValue(m_WithoutPrejudice, value, "WithoutPrejudice", True)
            End Set
        End Property

        Public Property ContactAdjuster As Boolean
            Get
                Return m_ContactAdjuster
            End Get
            Set(value As Boolean)
                Me.SetFieldValue(m_ContactAdjuster, value, "ContactAdjuster", True)
            End Set
        End Property

        Public Property InsuredToPayGST As Boolean
            Get
                Return m_InsuredToPayGST
            End Get
            Set(value As Boolean)
                Me.SetFieldValue(m_InsuredToPayGST, value, "InsuredToPayGST", True)
            End Set
        End Property

        Public Property DeductibleId As Integer
            Get
                Return m_DeductibleId
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(m_DeductibleId, value, "DeductibleId", True)
            End Set
        End Property

        Public Property RentalId As Integer
            Get
                Return m_RentalId
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(m_RentalId, value, "RentalId", True)
            End Set
        End Property

        Public Property DeductAmount As Decimal
            Get
                Return m_DeductAmount
            End Get
            Set(ByVal value As Decimal)
                Me.SetFieldValue(m_DeductAmount, value, "DeductAmount", True)
            End Set
        End Property


        Public Property Driveable As Boolean
            Get
                Return m_Driveable
            End Get
            Set(value As Boolean)
                Me.SetFieldValue(m_Driveable, value, "Driveable", True)
            End Set
        End Property

        Public Property PermissionToMove As Boolean
            Get
                Return m_PermissionToMove
            End Get
            Set(value As Boolean)
                Me.SetFieldValue(m_PermissionToMove, value, "PermissionToMove", True)
            End Set
        End Property

        Public Property Canada As Boolean
            Get
                Return m_Canada
            End Get
            Set(value As Boolean)
                Me.SetFieldValue(m_Canada, value, "Canada", True)
            End Set
        End Property

        Public Property VehicleLocation As String
            Get
                Return m_VehicleLocation
            End Get
            Set(value As String)
                Me.SetFieldValue(m_VehicleLocation, value, "VehicleLocation", True)
            End Set
        End Property

        Public Property PointOfImpact As String
            Get
                Return m_PointOfImpact
            End Get
            Set(value As String)
                Me.SetFieldValue(m_PointOfImpact, value, "PointOfImpact", True)
            End Set
        End Property

        Public Property AirBagsDeployedYesNoId As Integer
            Get
                Return m_AirBagsDeployedYesNoId
            End Get
            Set(value As Integer)
                Me.SetFieldValue(m_AirBagsDeployedYesNoId, value, "AirBagsDeployedYesNoId", True)
            End Set
        End Property

        Public Property RolloverYesNoId As Integer
            Get
                Return m_RolloverYesNoId
            End Get
            Set(value As Integer)
                Me.SetFieldValue(m_RolloverYesNoId, value, "RolloverYesNoId", True)
            End Set
        End Property

        Public Property Appraiser As Appraiser
            Get
                ' When the field is Nothing, reading creates a new Appraiser, so callers always
                ' get an object. The read itself fills the field, so an object that has only been
                ' read will afterwards serialize an Appraiser member that would otherwise have
                ' been omitted.
                If m_Appraiser Is Nothing Then m_Appraiser = New Appraiser
                Return m_Appraiser
            End Get
            Set(value As Appraiser)
                ' This is the only SetFieldValue call here that passes False. Assigning Nothing is
                ' allowed, and the next read then replaces it with a new Appraiser.
                Me.SetFieldValue(m_Appraiser, value, "Appraiser", False)
            End Set
        End Property

        Public Property VehicleTowed As Boolean
            Get
                Return m_VehicleTowed
            End Get
            Set(value As Boolean)
                ' The field is assigned directly, so whatever SetFieldValue does on a change does
                ' not happen for VehicleTowed.
                m_VehicleTowed = value
            End Set
        End Property

        Public Property VehicleAtLocation As Boolean
            Get
                Return m_VehicleAtLocation
            End Get
            Set(value As Boolean)
                ' The field is assigned directly, so whatever SetFieldValue does on a change does
                ' not happen for VehicleAtLocation either.
                m_VehicleAtLocation = value
            End Set
        End Property

#End Region

        ''' <summary>
        ''' This runs just before the object is written. It turns empty or whitespace-only strings
        ''' into Nothing, so EmitDefaultValue:=False leaves them out instead of writing blank text.
        ''' It also puts empty dates into their nothing state through SetToNothing.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' For example, InspectRemark = "  " becomes Nothing here and is not written.
            ' OnSerializedMethod then sets it to String.Empty, so this object loses the original
            ' whitespace as well.
            If String.IsNullOrWhiteSpace(m_InspectRemark) Then m_InspectRemark = Nothing
            If String.IsNullOrWhiteSpace(m_SpecialRemark) Then m_SpecialRemark = Nothing
            If String.IsNullOrWhiteSpace(m_ReinspectRemark) Then m_ReinspectRemark = Nothing
            If String.IsNullOrWhiteSpace(m_VehicleLocation) Then m_VehicleLocation = Nothing
            If String.IsNullOrWhiteSpace(m_PointOfImpact) Then m_PointOfImpact = Nothing
            ' Each date is changed in place by SetToNothing rather than replaced. IsEmpty is
            ' checked first, so a date that holds a value is left as it is.
            If m_AssignDate.IsEmpty() Then m_AssignDate.SetToNothing()
            If m_InspectDate.IsEmpty() Then m_InspectDate.SetToNothing()
            If m_ReceiveDate.IsEmpty() Then m_ReceiveDate.SetToNothing()
            If m_ReinspectReceiveDate.IsEmpty() Then m_ReinspectReceiveDate.SetToNothing()
            If m_ReinspectAssignDate.IsEmpty() Then m_ReinspectAssignDate.SetToNothing()
            If m_LossDate.IsEmpty() Then m_LossDate.SetToNothing()
        End Sub

        ''' <summary>
        ''' This runs after the write finishes and undoes the null forms set by OnSerializingMethod,
        ''' so the in-memory object goes back to String.Empty strings and empty dates. It must stay
        ''' in step with OnSerializingMethod, field for field, or a field nulled for writing would
        ''' stay null afterwards.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' This also turns a string that was already Nothing before serializing into
            ' String.Empty, so writing the object can change a Nothing value it held.
            If m_InspectRemark Is Nothing Then m_InspectRemark = String.Empty
            If m_SpecialRemark Is Nothing Then m_SpecialRemark = String.Empty
            If m_ReinspectRemark Is Nothing Then m_ReinspectRemark = String.Empty
            If m_VehicleLocation Is Nothing Then m_VehicleLocation = String.Empty
            If m_PointOfImpact Is Nothing Then m_PointOfImpact = String.Empty
            ' IsNothing and SetToEmpty are the reverse of the IsEmpty and SetToNothing pair used
            ' in OnSerializingMethod.
            If m_AssignDate.IsNothing() Then m_AssignDate.SetToEmpty()
            If m_InspectDate.IsNothing() Then m_InspectDate.SetToEmpty()
            If m_ReceiveDate.IsNothing() Then m_ReceiveDate.SetToEmpty()
            If m_ReinspectReceiveDate.IsNothing() Then m_ReinspectReceiveDate.SetToEmpty()
            If m_ReinspectAssignDate.IsNothing() Then m_ReinspectAssignDate.SetToEmpty()
            If m_LossDate.IsNothing() Then m_LossDate.SetToEmpty()
        End Sub

        ''' <summary>
        ''' This runs after a read. Members omitted from the payload arrive as Nothing, and this
        ''' turns them into String.Empty and empty dates, so a freshly read object matches one that
        ''' has just been written. Its body is the same as OnSerializedMethod, line for line.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_InspectRemark Is Nothing Then m_InspectRemark = String.Empty
            If m_SpecialRemark Is Nothing Then m_SpecialRemark = String.Empty
            If m_ReinspectRemark Is Nothing Then m_ReinspectRemark = String.Empty
            If m_VehicleLocation Is Nothing Then m_VehicleLocation = String.Empty
            If m_PointOfImpact Is Nothing Then m_PointOfImpact = String.Empty
            If m_AssignDate.IsNothing() Then m_AssignDate.SetToEmpty()
            If m_InspectDate.IsNothing() Then m_InspectDate.SetToEmpty()
            If m_ReceiveDate.IsNothing() Then m_ReceiveDate.SetToEmpty()
            If m_ReinspectReceiveDate.IsNothing() Then m_ReinspectReceiveDate.SetToEmpty()
            If m_ReinspectAssignDate.IsNothing() Then m_ReinspectAssignDate.SetToEmpty()
            If m_LossDate.IsNothing() Then m_LossDate.SetToEmpty()
        End Sub
    End Class

End Namespace
