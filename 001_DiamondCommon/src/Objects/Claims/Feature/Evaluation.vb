' Reads and writes a record of the ClaimFeatureEvaluation table named in its DataTable attribute,
' together with its aggravator/mitigator type link rows, and carries both as a WCF data contract.
' Each protected field's attributes tie it to a column name and to a serialized member name, and
' each public property writes through the inherited SetFieldValue. Serialization hooks keep
' strings consistent: blank strings become Nothing just before writing, so EmitDefaultValue drops
' them. Nothing then becomes String.Empty again after writing and after reading. The Children
' property exposes the two link collections by key, with getter and setter delegates, in addition
' to whatever children the base class already reports.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Claims.Feature
  <Serializable(), DataContract(Name:="ClaimFeatureEvaluation", [Namespace]:="http://www.ralrolor.com/common/objects/1.0"), DataTable("connection_company", "ClaimFeatureEvaluation", "", "claimcontrol_id", "claimant_num", "claimfeature_num"), DataFieldMissing("added_date")> _
  Partial Public Class Evaluation
    Inherits Diamond.Common.Objects.InsTableObject

#Region " Private Class Members "
    ''' <summary>
    ''' The three id fields here reuse the column names given as the last three DataTable arguments,
    ''' and the link class below lists the same three first, so keep them in step when renaming a
    ''' column. With EmitDefaultValue False, a value of 0 in any Int32 field is left out of the
    ''' serialized output and reads back as 0, so 0 and absent cannot be told apart on the wire.
    ''' </summary>
    <DataField("claimcontrol_id"), DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> Protected m_ClaimControlId As Int32
    <DataField("claimant_num"), DataMember(Name:="ClaimantNum", EmitDefaultValue:=False)> Protected m_ClaimantNum As Int32
    <DataField("claimfeature_num"), DataMember(Name:="ClaimFeatureNum", EmitDefaultValue:=False)> Protected m_ClaimFeatureNum As Int32
    ''' <summary>
    ''' YesNo ids are plain Int32 values. Nothing in this class limits them to particular codes, and
    ''' 0 is the unset value that is omitted when serializing.
    ''' </summary>
    <DataField("excess_issue_yesno_id"), DataMember(Name:="ExcessIssueYesNoId", EmitDefaultValue:=False)> Protected m_ExcessIssueYesNoId As Int32
    <DataField("first_come_first_serve_yesno_id"), DataMember(Name:="FirstComeFirstServeYesNoId", EmitDefaultValue:=False)> Protected m_FirstComeFirstServeYesNoId As Int32
    <DataField("number_of_known_injuries"), DataMember(Name:="NumberOfKnownInjuries", EmitDefaultValue:=False)> Protected m_NumberOfKnownInjuries As Int32
    ''' <summary>
    ''' Some DataField attributes pass True as a second argument (form_type, endorsement_list,
    ''' uw_alerts, insured_driver_name, limit_amount) and the others do not. Copy that argument
    ''' exactly when moving or duplicating one of these fields, since its effect is decided by the
    ''' attribute, not here.
    ''' </summary>
    <DataField("form_type", True), DataMember(Name:="FormType", EmitDefaultValue:=False)> Protected m_FormType As String
    <DataField("endorsement_list", True), DataMember(Name:="EndorsementList", EmitDefaultValue:=False)> Protected m_EndorsementList As String
    <DataField("uw_alerts", True), DataMember(Name:="UWAlerts", EmitDefaultValue:=False)> Protected m_UWAlerts As String
    <DataField("insured_driver_name", True), DataMember(Name:="InsuredDriverName", EmitDefaultValue:=False)> Protected m_InsuredDriverName As String
    <DataField("claimnegligencetype_id"), DataMember(Name:="ClaimNegligenceTypeId", EmitDefaultValue:=False)> Protected m_ClaimNegligenceTypeId As Int32
    ''' <summary>
    ''' Each of the nine String fields in this region is listed in all three serialization hooks
    ''' below. A new String field needs a line in each hook, or it will come back as Nothing after
    ''' reading input that lacks it.
    ''' </summary>
    <DataField("police_report_highlights"), DataMember(Name:="PoliceReportHighlights", EmitDefaultValue:=False)> Protected m_PoliceReportHighlights As String
    <DataField("insured_vehicle_has_photos_yesno_id"), DataMember(Name:="InsuredVehicleHasPhotosYesNoId", EmitDefaultValue:=False)> Protected m_InsuredVehicleHasPhotosYesNoId As Int32
    <DataField("claimant_vehicle_1_has_photos_yesno_id"), DataMember(Name:="ClaimantVehicle1HasPhotosYesNoId", EmitDefaultValue:=False)> Protected m_ClaimantVehicle1HasPhotosYesNoId As Int32
    <DataField("claimant_vehicle_2_has_photos_yesno_id"), DataMember(Name:="ClaimantVehicle2HasPhotosYesNoId", EmitDefaultValue:=False)> Protected m_ClaimantVehicle2HasPhotosYesNoId As Int32
    ''' <summary>
    ''' Repair amounts are Decimal. A value of 0D is omitted from output and a missing member
    ''' deserializes as 0D, and no hook touches these fields.
    ''' </summary>
    <DataField("insured_vehicle_amount_of_repairs"), DataMember(Name:="InsuredVehicleAmountOfRepairs", EmitDefaultValue:=False)> Protected m_InsuredVehicleAmountOfRepairs As Decimal
    <DataField("claimant_vehicle_1_amount_of_repairs"), DataMember(Name:="ClaimantVehicle1AmountOfRepairs", EmitDefaultValue:=False)> Protected m_ClaimantVehicle1AmountOfRepairs As Decimal
    <DataField("claimant_vehicle_2_amount_of_repairs"), DataMember(Name:="ClaimantVehicle2AmountOfRepairs", EmitDefaultValue:=False)> Protected m_ClaimantVehicle2AmountOfRepairs As Decimal
    ''' <summary>
    ''' Severity type ids, like the photo flags and repair amounts, come in three slots: insured
    ''' vehicle, claimant vehicle 1 and claimant vehicle 2. Each slot has its own field and column,
    ''' so a third claimant vehicle would need new fields, not a list.
    ''' </summary>
    <DataField("insured_vehicle_claimimpactseveritytype_id"), DataMember(Name:="InsuredVehicleClaimImpactSeverityTypeId", EmitDefaultValue:=False)> Protected m_InsuredVehicleClaimImpactSeverityTypeId As Int32
    <DataField("claimant_vehicle_1_claimimpactseveritytype_id"), DataMember(Name:="ClaimantVehicle1ClaimImpactSeverityTypeId", EmitDefaultValue:=False)> Protected m_ClaimantVehicle1ClaimImpactSeverityTypeId As Int32
    <DataField("claimant_vehicle_2_claimimpactseveritytype_id"), DataMember(Name:="ClaimantVehicle2ClaimImpactSeverityTypeId", EmitDefaultValue:=False)> Protected m_ClaimantVehicle2ClaimImpactSeverityTypeId As Int32
    <DataField("claimant_weight"), DataMember(Name:="ClaimantWeight", EmitDefaultValue:=False)> Protected m_ClaimantWeight As Int32
    ''' <summary>
    ''' Height is kept as two separate integers, for example 5 and 10 for five feet ten inches. No
    ''' code here combines or normalizes them, so 0 feet 70 inches is stored exactly as given.
    ''' </summary>
    <DataField("claimant_height_feet"), DataMember(Name:="ClaimantHeightFeet", EmitDefaultValue:=False)> Protected m_ClaimantHeightFeet As Int32
    <DataField("claimant_height_inches"), DataMember(Name:="ClaimantHeightInches", EmitDefaultValue:=False)> Protected m_ClaimantHeightInches As Int32
    <DataField("disability_description"), DataMember(Name:="DisabilityDescription", EmitDefaultValue:=False)> Protected m_DisabilityDescription As String
    <DataField("witness_potential"), DataMember(Name:="WitnessPotential", EmitDefaultValue:=False)> Protected m_WitnessPotential As String
    <DataField("claimattorney_num"), DataMember(Name:="ClaimAttorneyNum", EmitDefaultValue:=False)> Protected m_ClaimAttorneyNum As Int32
    <DataField("claimfirm_id"), DataMember(Name:="ClaimFirmId", EmitDefaultValue:=False)> Protected m_ClaimFirmId As Int32
    <DataField("iso_comments"), DataMember(Name:="ISOComments", EmitDefaultValue:=False)> Protected m_ISOComments As String
    <DataField("disposition"), DataMember(Name:="Disposition", EmitDefaultValue:=False)> Protected m_Disposition As String
    ''' <summary>
    ''' The serialized name PerPersonCoverageLimitAmount differs from the column limit_amount.
    ''' Clients see only the DataMember name and the table mapping uses only the DataField name.
    ''' </summary>
    <DataField("limit_amount", True), DataMember(Name:="PerPersonCoverageLimitAmount", EmitDefaultValue:=False)> Protected m_PerPersonCoverageLimitAmount As Decimal
#End Region

    ''' <summary>
    ''' Every scalar property has this shape: the getter returns the field directly and the setter
    ''' passes the field ByRef, the new value and the property name to SetFieldValue, with True as
    ''' the last argument. Because the fields are Protected, a subclass that writes an m_ field
    ''' directly skips that call.
    ''' </summary>
    Public Property ClaimControlId As Int32
      Get
        Return m_ClaimControlId
      End Get
      Set(value As Int32)
        SetFieldValue(of Int32)(m_ClaimControlId, value, "ClaimControlId", True)
      End Set
    End Property

    Public Property ClaimantNum As Int32
      Get
        Return m_ClaimantNum
      End Get
      Set(value As Int32)
        SetFieldValue(of Int32)(m_ClaimantNum, value, "ClaimantNum", True)
      End Set
    End Property

    Public Property ClaimFeatureNum As Int32
      Get
        Return m_ClaimFeatureNum
      End Get
      Set(value As Int32)
        SetFieldValue(of Int32)(m_ClaimFeatureNum, value, "ClaimFeatureNum", True)
      End Set
    End Property

    Public Property ExcessIssueYesNoId As Int32
      Get
        Return m_ExcessIssueYesNoId
      End Get
      Set(value As Int32)
        SetFieldValue(of Int32)(m_ExcessIssueYesNoId, value, "ExcessIssueYesNoId", True)
      End Set
    End Property

    Public Property FirstComeFirstServeYesNoId As Int32
      Get
        Return m_FirstComeFirstServeYesNoId
      End Get
      Set(value As Int32)
        SetFieldValue(of Int32)(m_FirstComeFirstServeYesNoId, value, "FirstComeFirstServeYesNoId", True)
      End Set
    End Property

    Public Property NumberOfKnownInjuries As Int32
      Get
        Return m_NumberOfKnownInjuries
      End Get
      Set(value As Int32)
        SetFieldValue(of Int32)(m_NumberOfKnownInjuries, value, "NumberOfKnownInjuries", True)
      End Set
    End Property

    Public Property FormType As String
      Get
        Return m_FormType
      End Get
      Set(value As String)
        SetFieldValue(of String)(m_FormType, value, "FormType", True)
      End Set
    End Property

    Public Property EndorsementList As String
      Get
        Return m_EndorsementList
      End Get
      Set(value As String)
        SetFieldValue(of String)(m_EndorsementList, value, "EndorsementList", True)
      End Set
    End Property

    Public Property UWAlerts As String
      Get
        Return m_UWAlerts
      End Get
      Set(value As String)
        SetFieldValue(of String)(m_UWAlerts, value, "UWAlerts", True)
      End Set
    End Property

    Public Property InsuredDriverName As String
      Get
        Return m_InsuredDriverName
      End Get
      Set(value As String)
        SetFieldValue(of String)(m_InsuredDriverName, value, "InsuredDriverName", True)
      End Set
    End Property

    Public Property ClaimNegligenceTypeId As Int32
      Get
        Return m_ClaimNegligenceTypeId
      End Get
      Set(value As Int32)
        SetFieldValue(of Int32)(m_ClaimNegligenceTypeId, value, "ClaimNegligenceTypeId", True)
      End Set
    End Property

    Public Property PoliceReportHighlights As String
      Get
        Return m_PoliceReportHighlights
      End Get
      Set(value As String)
        SetFieldValue(of String)(m_PoliceReportHighlights, value, "PoliceReportHighlights", True)
      End Set
    End Property

    Public Property InsuredVehicleHasPhotosYesNoId As Int32
      Get
        Return m_InsuredVehicleHasPhotosYesNoId
      End Get
      Set(value As Int32)
        SetFieldValue(of Int32)(m_InsuredVehicleHasPhotosYesNoId, value, "InsuredVehicleHasPhotosYesNoId", True)
      End Set
    End Property

    Public Property ClaimantVehicle1HasPhotosYesNoId As Int32
      Get
        Return m_ClaimantVehicle1HasPhotosYesNoId
      End Get
      Set(value As Int32)
        SetFieldValue(of Int32)(m_ClaimantVehicle1HasPhotosYesNoId, value, "ClaimantVehicle1HasPhotosYesNoId", True)
      End Set
    End Property

    Public Property ClaimantVehicle2HasPhotosYesNoId As Int32
      Get
        Return m_ClaimantVehicle2HasPhotosYesNoId
      End Get
      Set(value As Int32)
        SetFieldValue(of Int32)(m_ClaimantVehicle2HasPhotosYesNoId, value, "ClaimantVehicle2HasPhotosYesNoId", True)
      End Set
    End Property

    Public Property InsuredVehicleAmountOfRepairs As Decimal
      Get
        Return m_InsuredVehicleAmountOfRepairs
      End Get
      Set(value As Decimal)
        SetFieldValue(of Decimal)(m_InsuredVehicleAmountOfRepairs, value, "InsuredVehicleAmountOfRepairs", True)
      End Set
    End Property

    Public Property ClaimantVehicle1AmountOfRepairs As Decimal
      Get
        Return m_ClaimantVehicle1AmountOfRepairs
      End Get
      Set(value As Decimal)
        SetFieldValue(of Decimal)(m_ClaimantVehicle1AmountOfRepairs, value, "ClaimantVehicle1AmountOfRepairs", True)
      End Set
    End Property

    Public Property ClaimantVehicle2AmountOfRepairs As Decimal
      Get
        Return m_ClaimantVehicle2AmountOfRepairs
      End Get
      Set(value As Decimal)
        SetFieldValue(of Decimal)(m_ClaimantVehicle2AmountOfRepairs, value, "ClaimantVehicle2AmountOfRepairs", True)
      End Set
    End Property

    Public Property InsuredVehicleClaimImpactSeverityTypeId As Int32
      Get
        Return m_InsuredVehicleClaimImpactSeverityTypeId
      End Get
      Set(value As Int32)
        SetFieldValue(of Int32)(m_InsuredVehicleClaimImpactSeverityTypeId, value, "InsuredVehicleClaimImpactSeverityTypeId", True)
      End Set
    End Property

    Public Property ClaimantVehicle1ClaimImpactSeverityTypeId As Int32
      Get
        Return m_ClaimantVehicle1ClaimImpactSeverityTypeId
      End Get
      Set(value As Int32)
        SetFieldValue(of Int32)(m_ClaimantVehicle1ClaimImpactSeverityTypeId, value, "ClaimantVehicle1ClaimImpactSeverityTypeId", True)
      End Set
    End Property

    Public Property ClaimantVehicle2ClaimImpactSeverityTypeId As Int32
      Get
        Return m_ClaimantVehicle2ClaimImpactSeverityTypeId
      End Get
      Set(value As Int32)
        SetFieldValue(of Int32)(m_ClaimantVehicle2ClaimImpactSeverityTypeId, value, "ClaimantVehicle2ClaimImpactSeverityTypeId", True)
      End Set
    End Property

    Public Property ClaimantWeight As Int32
      Get
        Return m_ClaimantWeight
      End Get
      Set(value As Int32)
        SetFieldValue(of Int32)(m_ClaimantWeight, value, "ClaimantWeight", True)
      End Set
    End Property

    Public Property ClaimantHeightFeet As Int32
      Get
        Return m_ClaimantHeightFeet
      End Get
      Set(value As Int32)
        SetFieldValue(of Int32)(m_ClaimantHeightFeet, value, "ClaimantHeightFeet", True)
      End Set
    End Property

    Public Property ClaimantHeightInches As Int32
      Get
        Return m_ClaimantHeightInches
      End Get
      Set(value As Int32)
        SetFieldValue(of Int32)(m_ClaimantHeightInches, value, "ClaimantHeightInches", True)
      End Set
    End Property

    Public Property DisabilityDescription As String
      Get
        Return m_DisabilityDescription
      End Get
      Set(value As String)
        SetFieldValue(of String)(m_DisabilityDescription, value, "DisabilityDescription", True)
      End Set
    End Property

    Public Property WitnessPotential As String
      Get
        Return m_WitnessPotential
      End Get
      Set(value As String)
        SetFieldValue(of String)(m_WitnessPotential, value, "WitnessPotential", True)
      End Set
    End Property

    Public Property ClaimAttorneyNum As Int32
      Get
        Return m_ClaimAttorneyNum
      End Get
      Set(value As Int32)
        SetFieldValue(of Int32)(m_ClaimAttorneyNum, value, "ClaimAttorneyNum", True)
      End Set
    End Property

    Public Property ClaimFirmId As Int32
      Get
        Return m_ClaimFirmId
      End Get
      Set(value As Int32)
        SetFieldValue(of Int32)(m_ClaimFirmId, value, "ClaimFirmId", True)
      End Set
    End Property

    Public Property ISOComments As String
      Get
        Return m_ISOComments
      End Get
      Set(value As String)
        SetFieldValue(of String)(m_ISOComments, value, "ISOComments", True)
      End Set
    End Property

    Public Property Disposition As String
      Get
        Return m_Disposition
      End Get
      Set(value As String)
        SetFieldValue(of String)(m_Disposition, value, "Disposition", True)
      End Set
    End Property

    Public Property PerPersonCoverageLimitAmount As Decimal
      Get
        Return m_PerPersonCoverageLimitAmount
      End Get
      Set(value As Decimal)
        SetFieldValue(of Decimal)(m_PerPersonCoverageLimitAmount, value, "PerPersonCoverageLimitAmount", True)
      End Set
    End Property

    ''' <summary>
    ''' This field has no DataField attribute, so it is not mapped to a column of this table. It is
    ''' serialized as a DataMember and dropped from output when Nothing. No hook creates an empty
    ''' collection, so after deserialization it stays Nothing if the member was absent.
    ''' </summary>
    <DataMember(Name:="AggravatorMitigatorTypeLinks", EmitDefaultValue:=False)>
    Protected m_AggravatorMitigatorTypeLinks As InsCollection(Of EvaluationAggravatorMitigatorTypeLink)
    Public Property AggravatorMitigatorTypeLinks As InsCollection(Of EvaluationAggravatorMitigatorTypeLink)
      Get
        Return m_AggravatorMitigatorTypeLinks
      End Get
      Set(value As InsCollection(Of EvaluationAggravatorMitigatorTypeLink))
        ' The collection setters pass False as the last SetFieldValue argument, where every scalar
        ' setter passes True. Keep that difference when adding another child collection.
        SetFieldValue(of InsCollection(Of EvaluationAggravatorMitigatorTypeLink))(m_AggravatorMitigatorTypeLinks, value, "AggravatorMitigatorTypeLinks", False)
      End Set
    End Property

    <DataMember(Name:="PayeeLinks", EmitDefaultValue:=False)>
    Protected m_PayeeLinks As InsCollection(Of EvaluationPayeeLink)
    ''' <summary>
    ''' PayeeLinks works like AggravatorMitigatorTypeLinks: it is serialized only when not Nothing
    ''' and is reachable through Children under the key "PayeeLinks".
    ''' </summary>
    Public Property PayeeLinks As InsCollection(Of EvaluationPayeeLink)
      Get
        Return m_PayeeLinks
      End Get
      Set(value As InsCollection(Of EvaluationPayeeLink))
        SetFieldValue(of InsCollection(Of EvaluationPayeeLink))(m_PayeeLinks, value, "PayeeLinks", False)
      End Set
    End Property

    <System.Runtime.Serialization.OnSerializing> _
    Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
      ' Runs just before the serializer reads the fields. Null, empty and whitespace-only strings
      ' all become Nothing, so EmitDefaultValue omits them; for example, a FormType of "   " is
      ' not written at all. The live object is changed, which is why OnSerializedMethod must undo
      ' it.
      If String.IsNullOrWhiteSpace(m_FormType) Then m_FormType = Nothing
      If String.IsNullOrWhiteSpace(m_EndorsementList) Then m_EndorsementList = Nothing
      If String.IsNullOrWhiteSpace(m_UWAlerts) Then m_UWAlerts = Nothing
      If String.IsNullOrWhiteSpace(m_InsuredDriverName) Then m_InsuredDriverName = Nothing
      If String.IsNullOrWhiteSpace(m_PoliceReportHighlights) Then m_PoliceReportHighlights = Nothing
      If String.IsNullOrWhiteSpace(m_DisabilityDescription) Then m_DisabilityDescription = Nothing
      If String.IsNullOrWhiteSpace(m_WitnessPotential) Then m_WitnessPotential = Nothing
      If String.IsNullOrWhiteSpace(m_ISOComments) Then m_ISOComments = Nothing
      If String.IsNullOrWhiteSpace(m_Disposition) Then m_Disposition = Nothing
    End Sub

    <System.Runtime.Serialization.OnSerialized> _
    Friend Sub OnSerializedMethod(context As System.Runtime.Serialization.StreamingContext)
      ' Runs after writing and turns the Nothing values set above into String.Empty, so code that
      ' keeps using the object after serializing it never sees Nothing. A field that held "   "
      ' before serializing now holds "", not the original whitespace.
      If m_FormType Is Nothing Then m_FormType = String.Empty
      If m_EndorsementList Is Nothing Then m_EndorsementList = String.Empty
      If m_UWAlerts Is Nothing Then m_UWAlerts = String.Empty
      If m_InsuredDriverName Is Nothing Then m_InsuredDriverName = String.Empty
      If m_PoliceReportHighlights Is Nothing Then m_PoliceReportHighlights = String.Empty
      If m_DisabilityDescription Is Nothing Then m_DisabilityDescription = String.Empty
      If m_WitnessPotential Is Nothing Then m_WitnessPotential = String.Empty
      If m_ISOComments Is Nothing Then m_ISOComments = String.Empty
      If m_Disposition Is Nothing Then m_Disposition = String.Empty
    End Sub

    <System.Runtime.Serialization.OnDeserialized> _
    Friend Sub OnDeserializedMethod(context As System.Runtime.Serialization.StreamingContext)
      ' DataContractSerializer does not run constructors and skips members absent from the input,
      ' so any string the sender left out arrives as Nothing. This restores String.Empty, matching
      ' the state after OnSerializedMethod.
      If m_FormType Is Nothing Then m_FormType = String.Empty
      If m_EndorsementList Is Nothing Then m_EndorsementList = String.Empty
      If m_UWAlerts Is Nothing Then m_UWAlerts = String.Empty
      If m_InsuredDriverName Is Nothing Then m_InsuredDriverName = String.Empty
      If m_PoliceReportHighlights Is Nothing Then m_PoliceReportHighlights = String.Empty
      If m_DisabilityDescription Is Nothing Then m_DisabilityDescription = String.Empty
      If m_WitnessPotential Is Nothing Then m_WitnessPotential = String.Empty
      If m_ISOComments Is Nothing Then m_ISOComments = String.Empty
      If m_Disposition Is Nothing Then m_Disposition = String.Empty
    End Sub

    ''' <summary>
    ''' NonSerialized keeps the cached registry out of binary serialization, and it is not a
    ''' DataMember either. After any deserialization it is Nothing and is rebuilt on the first
    ''' access to Children.
    ''' </summary>
    <NonSerialized()> _
    Private m_Children As Children(Of Evaluation)

    Public Overrides ReadOnly Property Children As Children
      Get
        ' Built once per instance on first read and reused afterwards. The new Children(Of
        ' Evaluation) is given MyBase.Children, so entries the base type reports are included
        ' along with the two added here.
        If (m_Children Is Nothing) Then
          m_Children = New Children(Of Evaluation)(MyBase.Children)
          ' Each entry pairs a key with a getter and a setter lambda that go through the public
          ' properties, so setting a child collection this way still passes through SetFieldValue.
          ' The keys match the property and DataMember names.
          m_Children.Add("AggravatorMitigatorTypeLinks", Function(x) x.AggravatorMitigatorTypeLinks, Sub(x, y) x.AggravatorMitigatorTypeLinks = y)
          m_Children.Add("PayeeLinks", Function(x) x.PayeeLinks, Sub(x, y) x.PayeeLinks = y)
        End If
        ' Later reads return the same instance, typed as the non-generic Children.
        Return m_Children
      End Get
    End Property
  End Class

  ''' <summary>
  ''' Link rows have their own table. Its DataTable attribute lists the parent's three column names
  ''' followed by claimaggravatormitigatortype_id, so a link row carries the same three values as
  ''' its Evaluation plus one type id. Nothing in this class copies those three values from the
  ''' parent.
  ''' </summary>
  <Serializable(), DataContract(Name:="EvaluationAggravatorMitigatorTypeLink", [Namespace]:="http://www.ralrolor.com/common/objects/1.0"), DataTable("connection_company", "ClaimFeatureEvaluationClaimAggravatorMitigatorTypeLink", "", "claimcontrol_id", "claimant_num", "claimfeature_num", "claimaggravatormitigatortype_id"), DataFieldMissing("added_date")> _
  Public Class EvaluationAggravatorMitigatorTypeLink
    Inherits Diamond.Common.Objects.InsTableObject

#Region " Private Class Members "
    <DataField("claimcontrol_id"), DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> Protected m_ClaimControlId As Int32
    <DataField("claimant_num"), DataMember(Name:="ClaimantNum", EmitDefaultValue:=False)> Protected m_ClaimantNum As Int32
    <DataField("claimfeature_num"), DataMember(Name:="ClaimFeatureNum", EmitDefaultValue:=False)> Protected m_ClaimFeatureNum As Int32
    ''' <summary>
    ''' This type id is the fourth column listed in DataTable. Two links under one evaluation with
    ''' the same type id would share all four listed columns.
    ''' </summary>
    <DataField("claimaggravatormitigatortype_id"), DataMember(Name:="ClaimAggravatorMitigatorTypeId", EmitDefaultValue:=False)> Protected m_ClaimAggravatorMitigatorTypeId As Int32
    ''' <summary>
    ''' OtherDescription is the only String in this class and gets the same
    ''' blank-to-Nothing-to-empty handling as the parent's strings in the three hooks below.
    ''' </summary>
    <DataField("other_dscr"), DataMember(Name:="OtherDescription", EmitDefaultValue:=False)> Protected m_OtherDescription As String
#End Region

    ''' <summary>
    ''' Setters mirror those of Evaluation: SetFieldValue with the property name and True.
    ''' </summary>
    Public Property ClaimControlId As Int32
      Get
        Return m_ClaimControlId
      End Get
      Set(value As Int32)
        SetFieldValue(of Int32)(m_ClaimControlId, value, "ClaimControlId", True)
      End Set
    End Property

    Public Property ClaimantNum As Int32
      Get
        Return m_ClaimantNum
      End Get
      Set(value As Int32)
        SetFieldValue(of Int32)(m_ClaimantNum, value, "ClaimantNum", True)
      End Set
    End Property

    Public Property ClaimFeatureNum As Int32
      Get
        Return m_ClaimFeatureNum
      End Get
      Set(value As Int32)
        SetFieldValue(of Int32)(m_ClaimFeatureNum, value, "ClaimFeatureNum", True)
      End Set
    End Property

    Public Property ClaimAggravatorMitigatorTypeId As Int32
      Get
        Return m_ClaimAggravatorMitigatorTypeId
      End Get
      Set(value As Int32)
        SetFieldValue(of Int32)(m_ClaimAggravatorMitigatorTypeId, value, "ClaimAggravatorMitigatorTypeId", True)
      End Set
    End Property

    Public Property OtherDescription As String
      Get
        Return m_OtherDescription
      End Get
      Set(value As String)
        SetFieldValue(of String)(m_OtherDescription, value, "OtherDescription", True)
      End Set
    End Property

    <System.Runtime.Serialization.OnSerializing> _
    Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
      ' A whitespace-only OtherDescription, such as " ", becomes Nothing so it is omitted from
      ' output.
      If String.IsNullOrWhiteSpace(m_OtherDescription) Then m_OtherDescription = Nothing
    End Sub

    <System.Runtime.Serialization.OnSerialized> _
    Friend Sub OnSerializedMethod(context As System.Runtime.Serialization.StreamingContext)
      ' Restores String.Empty after writing, so a value that was " " is left as "".
      If m_OtherDescription Is Nothing Then m_OtherDescription = String.Empty
    End Sub

    <System.Runtime.Serialization.OnDeserialized> _
    Friend Sub OnDeserializedMethod(context As System.Runtime.Serialization.StreamingContext)
      ' Fills in String.Empty when the serialized input had no OtherDescription member.
      If m_OtherDescription Is Nothing Then m_OtherDescription = String.Empty
    End Sub
  End Class
End Namespace
