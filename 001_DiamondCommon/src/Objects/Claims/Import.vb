' Holds one flat record of claim, claimant, policy, accident, vehicle, coverage and money values
' as a data-contract object whose fields are each mapped to a database column by DataField and to
' a wire name by DataMember. Every property reads its protected field directly and writes through
' the inherited SetFieldValue, so all changes share one base-class path. Because every DataMember
' sets EmitDefaultValue to False, three serialization hooks work around each write and read. Blank
' strings and empty dates are cleared to Nothing so they drop out of the payload, then put back as
' String.Empty and SetToEmpty dates once serializing or deserializing ends.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Claims
    ''' --------------------------------------------------------------------------------
    ''' <summary>
    ''' ClaimImport Diamond Class
    ''' </summary>
    ''' --------------------------------------------------------------------------------
    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0", Name:="ClaimImport")> _
    <DataTable("connection_company", "ClaimImport", "", New String() {"claimimport_id", "claim_number", "claimant_num", "claimfeature_num", "claimtransaction_num"})> _
    Public Class Import
        Inherits InsObject

#Region "Member Variables"
        ''' <summary>
        ''' The DataField argument is the column name and the DataMember Name is the serialized
        ''' name, and the two are kept apart on purpose. Renaming the field or property changes
        ''' neither, but editing either attribute string changes the mapping or the wire contract.
        ''' With EmitDefaultValue False, an id of 0 is not written, and a reader that finds it
        ''' missing gets 0 back. claimimport_id is also the first entry in the column list given to
        ''' the class's DataTable attribute.
        ''' </summary>
        <DataField("claimimport_id")> _
        <DataMember(Name:="ClaimImportId", EmitDefaultValue:=False)> _
        Protected m_ClaimImportId As Integer
        ''' <summary>
        ''' claimcontrol_id is mapped like the other fields, but it is not among the five columns
        ''' listed in the DataTable attribute. Adding a column to or removing one from that list is
        ''' separate from declaring a field here.
        ''' </summary>
        <DataField("claimcontrol_id")> _
        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> _
        Protected m_ClaimControlId As Integer
        ''' <summary>
        ''' This is the first of the 14 String fields. Each of them is named in all three
        ''' serialization hooks below. A new String field must be added to all three lists, or blank
        ''' values will be written to the payload and a missing value will come back as Nothing.
        ''' </summary>
        <DataField("claim_number")> _
        <DataMember(Name:="ClaimNumber", EmitDefaultValue:=False)> _
        Protected m_ClaimNumber As String
        <DataField("claimant_num")> _
        <DataMember(Name:="ClaimantNum", EmitDefaultValue:=False)> _
        Protected m_ClaimantNum As Integer
        <DataField("claimfeature_num")> _
        <DataMember(Name:="ClaimFeatureNum", EmitDefaultValue:=False)> _
        Protected m_ClaimFeatureNum As Integer
        <DataField("claimtransaction_num")> _
        <DataMember(Name:="ClaimTransactionNum", EmitDefaultValue:=False)> _
        Protected m_ClaimTransactionNum As Integer
        ''' <summary>
        ''' Policy, a String, and PolicyId, an Integer, map to different columns (policy and
        ''' policy_id). Nothing here keeps them consistent with each other.
        ''' </summary>
        <DataField("policy")> _
        <DataMember(Name:="Policy", EmitDefaultValue:=False)> _
        Protected m_Policy As String
        <DataField("insured_dl")> _
        <DataMember(Name:="InsuredDL", EmitDefaultValue:=False)> _
        Protected m_InsuredDL As String
        ''' <summary>
        ''' This is the first of the five InsDateTime fields, together with ReportedDate, LossDate,
        ''' CloseDate and TransactionDate. All five are handled in each serialization hook through
        ''' the InsDateTime methods IsEmpty/SetToNothing and IsNothing/SetToEmpty. A new InsDateTime
        ''' field needs the same lines in all three hooks.
        ''' </summary>
        <DataField("received_date")> _
        <DataMember(Name:="ReceivedDate", EmitDefaultValue:=False)> _
        Protected m_ReceivedDate As InsDateTime
        <DataField("reported_date")> _
        <DataMember(Name:="ReportedDate", EmitDefaultValue:=False)> _
        Protected m_ReportedDate As InsDateTime
        <DataField("loss_date")> _
        <DataMember(Name:="LossDate", EmitDefaultValue:=False)> _
        Protected m_LossDate As InsDateTime
        <DataField("policy_id")> _
        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)> _
        Protected m_PolicyId As Integer
        <DataField("policyimage_num")> _
        <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)> _
        Protected m_PolicyImageNum As Integer
        <DataField("claim_type")> _
        <DataMember(Name:="ClaimType", EmitDefaultValue:=False)> _
        Protected m_ClaimType As String
        <DataField("claim_status")> _
        <DataMember(Name:="ClaimStatus", EmitDefaultValue:=False)> _
        Protected m_ClaimStatus As String
        <DataField("close_date")> _
        <DataMember(Name:="CloseDate", EmitDefaultValue:=False)> _
        Protected m_CloseDate As InsDateTime
        <DataField("accident_city")> _
        <DataMember(Name:="AccidentCity", EmitDefaultValue:=False)> _
        Protected m_AccidentCity As String
        <DataField("accident_state")> _
        <DataMember(Name:="AccidentState", EmitDefaultValue:=False)> _
        Protected m_AccidentState As String
        <DataField("claimant_first_name")> _
        <DataMember(Name:="ClaimantFirstName", EmitDefaultValue:=False)> _
        Protected m_ClaimantFirstName As String
        <DataField("claimant_middle_name")> _
        <DataMember(Name:="ClaimantMiddleName", EmitDefaultValue:=False)> _
        Protected m_ClaimantMiddleName As String
        <DataField("claimant_last_name")> _
        <DataMember(Name:="ClaimantLastName", EmitDefaultValue:=False)> _
        Protected m_ClaimantLastName As String
        <DataField("vehicle_id")> _
        <DataMember(Name:="VehicleId", EmitDefaultValue:=False)> _
        Protected m_VehicleId As Integer
        <DataField("vehicle_num")> _
        <DataMember(Name:="VehicleNum", EmitDefaultValue:=False)> _
        Protected m_VehicleNum As Integer
        <DataField("vehicle_vin")> _
        <DataMember(Name:="VehicleVIN", EmitDefaultValue:=False)> _
        Protected m_VehicleVIN As String
        <DataField("vehicle_year")> _
        <DataMember(Name:="VehicleYear", EmitDefaultValue:=False)> _
        Protected m_VehicleYear As Integer
        <DataField("vehicle_make")> _
        <DataMember(Name:="VehicleMake", EmitDefaultValue:=False)> _
        Protected m_VehicleMake As String
        <DataField("vehicle_model")> _
        <DataMember(Name:="VehicleModel", EmitDefaultValue:=False)> _
        Protected m_VehicleModel As String
        <DataField("vehicle_type")> _
        <DataMember(Name:="VehicleType", EmitDefaultValue:=False)> _
        Protected m_VehicleType As String
        ''' <summary>
        ''' The wire name and the property name are both spelled ReserveAdjustmentAdmount, while the
        ''' column is reserve_adj_amount. Changing the DataMember Name would stop existing payloads
        ''' from binding to this field, so the spelling has to stay as it is unless every producer
        ''' and consumer changes with it.
        ''' </summary>
        <DataField("reserve_adj_amount")> _
        <DataMember(Name:="ReserveAdjustmentAdmount", EmitDefaultValue:=False)> _
        Protected m_ReserveAdjustmentAdmount As Double
        ''' <summary>
        ''' The Double amounts need no serialization hook. An amount of exactly 0.0 is the default,
        ''' so EmitDefaultValue False leaves it out, and it is read back as 0.0. For example, a
        ''' PartialPaymentAmount of 0 is absent from the payload but still equals 0 after a round
        ''' trip.
        ''' </summary>
        <DataField("partial_pymt_amount")> _
        <DataMember(Name:="PartialPaymentAmount", EmitDefaultValue:=False)> _
        Protected m_PartialPaymentAmount As Double
        <DataField("final_pymt_amount")> _
        <DataMember(Name:="FinalPaymentAmount", EmitDefaultValue:=False)> _
        Protected m_FinalPaymentAmount As Double
        <DataField("addl_pymt_amount")> _
        <DataMember(Name:="AdditionalPaymentAmount", EmitDefaultValue:=False)> _
        Protected m_AdditionalPaymentAmount As Double
        <DataField("legal_exp_amount")> _
        <DataMember(Name:="LegalExpenseAmount", EmitDefaultValue:=False)> _
        Protected m_LegalExpenseAmount As Double
        <DataField("adj_exp_amount")> _
        <DataMember(Name:="AdjustExpenseAmount", EmitDefaultValue:=False)> _
        Protected m_AdjustExpenseAmount As Double
        <DataField("med_exp_amount")> _
        <DataMember(Name:="MedicalExpenseAmount", EmitDefaultValue:=False)> _
        Protected m_MedicalExpenseAmount As Double
        <DataField("app_exp_amount")> _
        <DataMember(Name:="AppExpenseAmount", EmitDefaultValue:=False)> _
        Protected m_AppExpenseAmount As Double
        <DataField("subro_amount")> _
        <DataMember(Name:="SubroAmount", EmitDefaultValue:=False)> _
        Protected m_SubroAmount As Double
        <DataField("salvage_amount")> _
        <DataMember(Name:="SalvageAmount", EmitDefaultValue:=False)> _
        Protected m_SalvageAmount As Double
        ''' <summary>
        ''' When the Boolean flags are False they are omitted from the payload, and they are read
        ''' back as False. That is why the hooks do not handle ImportClaim or UpdateClaim.
        ''' </summary>
        <DataField("import_claim")> _
        <DataMember(Name:="ImportClaim", EmitDefaultValue:=False)> _
        Protected m_ImportClaim As Boolean
        <DataField("update_claim")> _
        <DataMember(Name:="UpdateClaim", EmitDefaultValue:=False)> _
        Protected m_UpdateClaim As Boolean
        <DataField("transaction_date")> _
        <DataMember(Name:="TransactionDate", EmitDefaultValue:=False)> _
        Protected m_TransactionDate As InsDateTime
        <DataField("coveragecode_id")> _
        <DataMember(Name:="CoverageCodeId", EmitDefaultValue:=False)> _
        Protected m_CoverageCodeId As Integer
        <DataField("coverage_num")> _
        <DataMember(Name:="CoverageNum", EmitDefaultValue:=False)> _
        Protected m_CoverageNum As Integer
        <DataField("version_id")> _
        <DataMember(Name:="VersionId", EmitDefaultValue:=False)> _
        Protected m_VersionId As Integer
        <DataField("subcoveragecode_id")> _
        <DataMember(Name:="SubCoverageCodeId", EmitDefaultValue:=False)> _
        Protected m_SubCoverageCodeId As Integer
#End Region

#Region "Constructor(s)"
#End Region

#Region "Public Properties"
        ''' <summary>
        ''' Every setter in this class passes its own field ByRef to SetFieldValue, followed by the
        ''' new value, a name string equal to the property name, and True. If a property is renamed,
        ''' its name string must be renamed with it so the two keep matching as they do in every
        ''' other setter.
        ''' </summary>
        Public Property ClaimImportId() As Integer
            Get
                Return m_ClaimImportId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_ClaimImportId, value, "ClaimImportId", True)
            End Set
        End Property
        Public Property ClaimControlId() As Integer
            Get
                Return m_ClaimControlId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_ClaimControlId, value, "ClaimControlId", True)
            End Set
        End Property
        Public Property ClaimNumber() As String
            Get
                ' The String getters return the field as stored. The hooks only normalize Nothing
                ' and blank values around serialization, so at other times the field holds exactly
                ' what the setter last stored.
                Return m_ClaimNumber
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_ClaimNumber, value, "ClaimNumber", True)
            End Set
        End Property
        Public Property ClaimantNum() As Integer
            Get
                Return m_ClaimantNum
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_ClaimantNum, value, "ClaimantNum", True)
            End Set
        End Property
        Public Property ClaimFeatureNum() As Integer
            Get
                Return m_ClaimFeatureNum
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_ClaimFeatureNum, value, "ClaimFeatureNum", True)
            End Set
        End Property
        Public Property ClaimTransactionNum() As Integer
            Get
                Return m_ClaimTransactionNum
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_ClaimTransactionNum, value, "ClaimTransactionNum", True)
            End Set
        End Property
        Public Property Policy() As String
            Get
                Return m_Policy
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Policy, value, "Policy", True)
            End Set
        End Property
        Public Property InsuredDL() As String
            Get
                Return m_InsuredDL
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_InsuredDL, value, "InsuredDL", True)
            End Set
        End Property
        Public Property ReceivedDate() As InsDateTime
            Get
                Return m_ReceivedDate
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(m_ReceivedDate, value, "ReceivedDate", True)
            End Set
        End Property
        Public Property ReportedDate() As InsDateTime
            Get
                Return m_ReportedDate
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(m_ReportedDate, value, "ReportedDate", True)
            End Set
        End Property
        Public Property LossDate() As InsDateTime
            Get
                Return m_LossDate
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(m_LossDate, value, "LossDate", True)
            End Set
        End Property
        Public Property PolicyId() As Integer
            Get
                Return m_PolicyId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_PolicyId, value, "PolicyId", True)
            End Set
        End Property
        Public Property PolicyImageNum() As Integer
            Get
                Return m_PolicyImageNum
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_PolicyImageNum, value, "PolicyImageNum", True)
            End Set
        End Property
        Public Property ClaimType() As String
            Get
                Return m_ClaimType
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_ClaimType, value, "ClaimType", True)
            End Set
        End Property
        Public Property ClaimStatus() As String
            Get
                Return m_ClaimStatus
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_ClaimStatus, value, "ClaimStatus", True)
            End Set
        End Property
        Public Property CloseDate() As InsDateTime
            Get
                Return m_CloseDate
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(m_CloseDate, value, "CloseDate", True)
            End Set
        End Property
        Public Property AccidentCity() As String
            Get
                Return m_AccidentCity
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_AccidentCity, value, "AccidentCity", True)
            End Set
        End Property
        Public Property AccidentState() As String
            Get
                Return m_AccidentState
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_AccidentState, value, "AccidentState", True)
            End Set
        End Property
        Public Property ClaimantFirstName() As String
            Get
                Return m_ClaimantFirstName
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_ClaimantFirstName, value, "ClaimantFirstName", True)
            End Set
        End Property
        Public Property ClaimantMiddleName() As String
            Get
                Return m_ClaimantMiddleName
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_ClaimantMiddleName, value, "ClaimantMiddleName", True)
            End Set
        End Property
        Public Property ClaimantLastName() As String
            Get
                Return m_ClaimantLastName
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_ClaimantLastName, value, "ClaimantLastName", True)
            End Set
        End Property
        Public Property VehicleId() As Integer
            Get
                Return m_VehicleId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_VehicleId, value, "VehicleId", True)
            End Set
        End Property
        Public Property VehicleNum() As Integer
            Get
                Return m_VehicleNum
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_VehicleNum, value, "VehicleNum", True)
            End Set
        End Property
        Public Property VehicleVIN() As String
            Get
                Return m_VehicleVIN
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_VehicleVIN, value, "VehicleVIN", True)
            End Set
        End Property
        Public Property VehicleYear() As Integer
            Get
                Return m_VehicleYear
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_VehicleYear, value, "VehicleYear", True)
            End Set
        End Property
        Public Property VehicleMake() As String
            Get
                Return m_VehicleMake
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_VehicleMake, value, "VehicleMake", True)
            End Set
        End Property
        Public Property VehicleModel() As String
            Get
                Return m_VehicleModel
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_VehicleModel, value, "VehicleModel", True)
            End Set
        End Property
        Public Property VehicleType() As String
            Get
                Return m_VehicleType
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_VehicleType, value, "VehicleType", True)
            End Set
        End Property
        ''' <summary>
        ''' The property keeps the same ReserveAdjustmentAdmount spelling as its DataMember name.
        ''' Code that binds by property name depends on that spelling.
        ''' </summary>
        Public Property ReserveAdjustmentAdmount() As Double
            Get
                Return m_ReserveAdjustmentAdmount
            End Get
            Set(ByVal value As Double)
                SetFieldValue(m_ReserveAdjustmentAdmount, value, "ReserveAdjustmentAdmount", True)
            End Set
        End Property
        Public Property PartialPaymentAmount() As Double
            Get
                Return m_PartialPaymentAmount
            End Get
            Set(ByVal value As Double)
                SetFieldValue(m_PartialPaymentAmount, value, "PartialPaymentAmount", True)
            End Set
        End Property
        Public Property FinalPaymentAmount() As Double
            Get
                Return m_FinalPaymentAmount
            End Get
            Set(ByVal value As Double)
                SetFieldValue(m_FinalPaymentAmount, value, "FinalPaymentAmount", True)
            End Set
        End Property
        Public Property AdditionalPaymentAmount() As Double
            Get
                Return m_AdditionalPaymentAmount
            End Get
            Set(ByVal value As Double)
                SetFieldValue(m_AdditionalPaymentAmount, value, "AdditionalPaymentAmount", True)
            End Set
        End Property
        Public Property LegalExpenseAmount() As Double
            Get
                Return m_LegalExpenseAmount
            End Get
            Set(ByVal value As Double)
                SetFieldValue(m_LegalExpenseAmount, value, "LegalExpenseAmount", True)
            End Set
        End Property
        Public Property AdjustExpenseAmount() As Double
            Get
                Return m_AdjustExpenseAmount
            End Get
            Set(ByVal value As Double)
                SetFieldValue(m_AdjustExpenseAmount, value, "AdjustExpenseAmount", True)
            End Set
        End Property
        Public Property MedicalExpenseAmount() As Double
            Get
                Return m_MedicalExpenseAmount
            End Get
            Set(ByVal value As Double)
                SetFieldValue(m_MedicalExpenseAmount, value, "MedicalExpenseAmount", True)
            End Set
        End Property
        Public Property AppExpenseAmount() As Double
            Get
                Return m_AppExpenseAmount
            End Get
            Set(ByVal value As Double)
                SetFieldValue(m_AppExpenseAmount, value, "AppExpenseAmount", True)
            End Set
        End Property
        Public Property SubroAmount() As Double
            Get
                Return m_SubroAmount
            End Get
            Set(ByVal value As Double)
                SetFieldValue(m_SubroAmount, value, "SubroAmount", True)
            End Set
        End Property
        Public Property SalvageAmount() As Double
            Get
                Return m_SalvageAmount
            End Get
            Set(ByVal value As Double)
                SetFieldValue(m_SalvageAmount, value, "SalvageAmount", True)
            End Set
        End Property
        ''' <summary>
        ''' ImportClaim and UpdateClaim are independent flags. Neither the setters nor the hooks
        ''' stop both from being True, or both from being False, at the same time.
        ''' </summary>
        Public Property ImportClaim() As Boolean
            Get
                Return m_ImportClaim
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_ImportClaim, value, "ImportClaim", True)
            End Set
        End Property
        Public Property UpdateClaim() As Boolean
            Get
                Return m_UpdateClaim
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_UpdateClaim, value, "UpdateClaim", True)
            End Set
        End Property
        Public Property TransactionDate() As InsDateTime
            Get
                Return m_TransactionDate
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(m_TransactionDate, value, "TransactionDate", True)
            End Set
        End Property
        Public Property CoverageCodeId() As Integer
            Get
                Return m_CoverageCodeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_CoverageCodeId, value, "CoverageCodeId", True)
            End Set
        End Property
        Public Property CoverageNum() As Integer
            Get
                Return m_CoverageNum
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_CoverageNum, value, "CoverageNum", True)
            End Set
        End Property
        Public Property VersionId() As Integer
            Get
                Return m_VersionId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_VersionId, value, "VersionId", True)
            End Set
        End Property
        Public Property SubCoverageCodeId() As Integer
            Get
                Return m_SubCoverageCodeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_SubCoverageCodeId, value, "SubCoverageCodeId", True)
            End Set
        End Property
#End Region

#Region "DataContract Serialization Events"

        ''' -----------------------------------------------------------------------
        ''' <summary>
        '''   OnSerializing Method - Sets the reference type variables and InsDateTime Variables
        '''  that are currently empty to Nothing before the serialization.
        ''' </summary>
        ''' <remarks>
        ''' String variables which are empty or whitespace and InsDateTime variables which
        ''' are empty are set to Nothing.
        ''' </remarks>
        ''' -----------------------------------------------------------------------
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' IsNullOrWhiteSpace is true for Nothing, for "" and for text made only of whitespace,
            ' so all three become Nothing. Nothing is the default for a String, so
            ' EmitDefaultValue False then leaves the member out of the payload entirely. For
            ' example, a ClaimNumber of three spaces is cleared here and sent as no element at
            ' all, while "C-1" has text and is kept unchanged.
            If String.IsNullOrWhiteSpace(m_ClaimNumber) Then m_ClaimNumber = Nothing
            If String.IsNullOrWhiteSpace(m_Policy) Then m_Policy = Nothing
            If String.IsNullOrWhiteSpace(m_InsuredDL) Then m_InsuredDL = Nothing
            If String.IsNullOrWhiteSpace(m_ClaimType) Then m_ClaimType = Nothing
            If String.IsNullOrWhiteSpace(m_ClaimStatus) Then m_ClaimStatus = Nothing
            If String.IsNullOrWhiteSpace(m_AccidentCity) Then m_AccidentCity = Nothing
            If String.IsNullOrWhiteSpace(m_AccidentState) Then m_AccidentState = Nothing
            If String.IsNullOrWhiteSpace(m_ClaimantFirstName) Then m_ClaimantFirstName = Nothing
            If String.IsNullOrWhiteSpace(m_ClaimantMiddleName) Then m_ClaimantMiddleName = Nothing
            If String.IsNullOrWhiteSpace(m_ClaimantLastName) Then m_ClaimantLastName = Nothing
            If String.IsNullOrWhiteSpace(m_VehicleVIN) Then m_VehicleVIN = Nothing
            If String.IsNullOrWhiteSpace(m_VehicleMake) Then m_VehicleMake = Nothing
            If String.IsNullOrWhiteSpace(m_VehicleModel) Then m_VehicleModel = Nothing
            ' These 14 lines cover every String field the class declares, in declaration order.
            ' The two restoring hooks list the same 14 fields, and all three lists must stay in
            ' step.
            If String.IsNullOrWhiteSpace(m_VehicleType) Then m_VehicleType = Nothing

            ' The date lines are independent of the string lines and of each other, so their order
            ' does not matter. Each one applies the same clear-before-write rule to one of the
            ' five InsDateTime fields. The existing remarks say empty dates are set to Nothing so
            ' that they are not emitted.
            If m_ReceivedDate.IsEmpty() Then m_ReceivedDate.SetToNothing()
            If m_ReportedDate.IsEmpty() Then m_ReportedDate.SetToNothing()
            If m_LossDate.IsEmpty() Then m_LossDate.SetToNothing()
            If m_CloseDate.IsEmpty() Then m_CloseDate.SetToNothing()
            If m_TransactionDate.IsEmpty() Then m_TransactionDate.SetToNothing()

        End Sub

        ''' -----------------------------------------------------------------------
        ''' <summary>
        '''   OnSerialize Method - Initalizes the reference type variables and InsDateTime Variables
        '''  that are currently set to Nothing after the serialization.
        ''' </summary>
        ''' -----------------------------------------------------------------------
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' This runs after the object has been written, while the instance is still in use. It
            ' undoes the clearing done before the write, so callers get String.Empty rather than
            ' Nothing. A round trip is not exact for blank text: a ClaimNumber of three spaces
            ' comes back as String.Empty, not as the spaces.
            If m_ClaimNumber Is Nothing Then m_ClaimNumber = String.Empty
            If m_Policy Is Nothing Then m_Policy = String.Empty
            If m_InsuredDL Is Nothing Then m_InsuredDL = String.Empty
            If m_ClaimType Is Nothing Then m_ClaimType = String.Empty
            If m_ClaimStatus Is Nothing Then m_ClaimStatus = String.Empty
            If m_AccidentCity Is Nothing Then m_AccidentCity = String.Empty
            If m_AccidentState Is Nothing Then m_AccidentState = String.Empty
            If m_ClaimantFirstName Is Nothing Then m_ClaimantFirstName = String.Empty
            If m_ClaimantMiddleName Is Nothing Then m_ClaimantMiddleName = String.Empty
            If m_ClaimantLastName Is Nothing Then m_ClaimantLastName = String.Empty
            If m_VehicleVIN Is Nothing Then m_VehicleVIN = String.Empty
            If m_VehicleMake Is Nothing Then m_VehicleMake = String.Empty
            If m_VehicleModel Is Nothing Then m_VehicleModel = String.Empty
            If m_VehicleType Is Nothing Then m_VehicleType = String.Empty

            ' Each date that OnSerializingMethod set to Nothing is returned to its SetToEmpty
            ' state. The write therefore leaves no date field that reports IsNothing.
            If m_ReceivedDate.IsNothing() Then m_ReceivedDate.SetToEmpty()
            If m_ReportedDate.IsNothing() Then m_ReportedDate.SetToEmpty()
            If m_LossDate.IsNothing() Then m_LossDate.SetToEmpty()
            If m_CloseDate.IsNothing() Then m_CloseDate.SetToEmpty()
            If m_TransactionDate.IsNothing() Then m_TransactionDate.SetToEmpty()
        End Sub

        ''' -----------------------------------------------------------------------
        ''' <summary>
        '''   OnDeserialize Method - Initalizes the reference type variables and InsDateTime Variables
        '''  that are currently set to Nothing after the deserialization.
        ''' </summary>
        ''' -----------------------------------------------------------------------
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' The serializer leaves any member that was omitted from the payload at its default,
            ' which is Nothing for a String. This hook gives such fields String.Empty, so a
            ' deserialized object matches one that has just been serialized. If this list differs
            ' from the OnSerialized list, fields will behave differently depending on which path
            ' the object last went through.
            If m_ClaimNumber Is Nothing Then m_ClaimNumber = String.Empty
            If m_Policy Is Nothing Then m_Policy = String.Empty
            If m_InsuredDL Is Nothing Then m_InsuredDL = String.Empty
            If m_ClaimType Is Nothing Then m_ClaimType = String.Empty
            If m_ClaimStatus Is Nothing Then m_ClaimStatus = String.Empty
            If m_AccidentCity Is Nothing Then m_AccidentCity = String.Empty
            If m_AccidentState Is Nothing Then m_AccidentState = String.Empty
            If m_ClaimantFirstName Is Nothing Then m_ClaimantFirstName = String.Empty
            If m_ClaimantMiddleName Is Nothing Then m_ClaimantMiddleName = String.Empty
            If m_ClaimantLastName Is Nothing Then m_ClaimantLastName = String.Empty
            If m_VehicleVIN Is Nothing Then m_VehicleVIN = String.Empty
            If m_VehicleMake Is Nothing Then m_VehicleMake = String.Empty
            If m_VehicleModel Is Nothing Then m_VehicleModel = String.Empty
            If m_VehicleType Is Nothing Then m_VehicleType = String.Empty

            ' The same restore is applied to the five InsDateTime fields after reading. A date
            ' that was left out of the payload ends up in its SetToEmpty state.
            If m_ReceivedDate.IsNothing() Then m_ReceivedDate.SetToEmpty()
            If m_ReportedDate.IsNothing() Then m_ReportedDate.SetToEmpty()
            If m_LossDate.IsNothing() Then m_LossDate.SetToEmpty()
            If m_CloseDate.IsNothing() Then m_CloseDate.SetToEmpty()
            If m_TransactionDate.IsNothing() Then m_TransactionDate.SetToEmpty()
        End Sub

#End Region

    End Class
End Namespace
