' Holds one motor record of a policy detail, mapped to a table row keyed by policy_id,
' policyimage_num and motor_num, and exchanged as a data contract. Every property setter goes
' through the inherited SetFieldValue, passing the property's own name. Coverages and Modifiers
' are created lazily and persisted through link tables rather than columns. The serialization
' callbacks turn blank strings into Nothing only while writing, then restore String.Empty after
' writing and after reading. Outside serialization, the string fields therefore never hold
' Nothing. Children exposes Coverages to generic code as a named child collection.
Imports System.Runtime.Serialization

Imports Diamond.Common.Attributes
Imports Diamond.Common.Enums
Imports Diamond.Common.Objects.Interfaces

Namespace Objects.Policy
	''' <summary>
	''' Represents an Motor
	''' </summary>
	<Serializable, DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
	<KnownType(GetType(Coverage))>
	<KnownType(GetType(Modifier))>
	<DataTable("Connection_Company", "Motor", "", {"policy_id", "policyimage_num", "motor_num"})>
	Partial Public Class Motor
		Inherits Objects.InsPolicyDetailTableObject
		Implements IPDetObjWithDisplayNum, IPDetObjWithModifiers, IPDetObjWithCoverages

		''' <summary>
		''' Private, and reached only through the private MotorNum property, which implements
		''' IObjWithUnitNum.UnitNum. Its column is the last of the three key columns in the
		''' DataTable attribute.
		''' </summary>
		<DataField("motor_num"), DataMember(Name:="MotorNum", EmitDefaultValue:=False)>
		Private m_MotorNum As IdValue
		''' <summary>
		''' EmitDefaultValue False leaves a member out of the serialized output when it holds its
		''' type's default. For example, a MotorYear of 0 or an UnattachedMotor of False is not
		''' written and reads back as that same default.
		''' </summary>
		<DataField("motoryear"), DataMember(Name:="MotorYear", EmitDefaultValue:=False)>
		Protected m_MotorYear As Integer
		<DataField("horsepower"), DataMember(Name:="Horsepower", EmitDefaultValue:=False)>
		Protected m_Horsepower As Integer
		<DataField("cubiccentimeters"), DataMember(Name:="CubicCentimeters", EmitDefaultValue:=False)>
		Protected m_CubicCentimeters As Integer
		<DataField("manufacturer"), DataMember(Name:="Manufacturer", EmitDefaultValue:=False)>
		Protected m_Manufacturer As String = String.Empty
		<DataField("model"), DataMember(Name:="Model", EmitDefaultValue:=False)>
		Protected m_Model As String = String.Empty
		<DataField("serialnumber"), DataMember(Name:="SerialNumber", EmitDefaultValue:=False)>
		Protected m_SerialNumber As String = String.Empty
		<DataField("motortype_id"), DataMember(Name:="MotorTypeId", EmitDefaultValue:=False)>
		Protected m_MotorTypeId As Integer
		<DataField("fueltype_id"), DataMember(Name:="FuelTypeId", EmitDefaultValue:=False)>
		Protected m_FuelTypeId As Integer
		<DataField("amount"), DataMember(Name:="Amount", EmitDefaultValue:=False)>
		Protected m_Amount As Decimal
		<DataField("actualcashvalueamount"), DataMember(Name:="ActualCashValueAmount", EmitDefaultValue:=False)>
		Protected m_ActualCashValueAmount As Decimal
		<DataField("premium_fullterm"), DataMember(Name:="PremiumFullTerm", EmitDefaultValue:=False)>
		Protected m_PremiumFullTerm As Decimal
		<DataField("premium_written"), DataMember(Name:="PremiumWritten", EmitDefaultValue:=False)>
		Protected m_PremiumWritten As Decimal
		<DataField("premium_chg_written"), DataMember(Name:="PremiumChangeWritten", EmitDefaultValue:=False)>
		Protected m_PremiumChangeWritten As Decimal
		<DataField("display_num"), DataMember(Name:="DisplayNum", EmitDefaultValue:=False)>
		Protected m_DisplayNum As Integer
		<DataField("motorclassiiinsuredvalue"), DataMember(Name:="Class2InsuredValue", EmitDefaultValue:=False)>
		Protected m_Class2InsuredValue As Decimal
		<DataField("motorclassiireplacementcostestimate"), DataMember(Name:="Class2ReplacementCostEstimate", EmitDefaultValue:=False)>
		Protected m_Class2ReplacementCostEstimate As Decimal
		<DataField("unattachedmotor"), DataMember(Name:="UnattachedMotor", EmitDefaultValue:=False)>
		Protected m_UnattachedMotor As Boolean

#Region " UnitNum Members for IPDetObjWithUnitNum "

		''' <summary>
		''' Kept apart from m_MotorNum. The interface's UnitNum is mapped to MotorNum, while this
		''' field backs the public UnitNum property and its own unit_num column.
		''' </summary>
		<DataField("unit_num"), DataMember(Name:="UnitNum", EmitDefaultValue:=False)>
		Protected m_UnitNum As IdValue

#End Region

		''' <summary>
		''' The four consent-to-rate strings take part in the blank-to-Nothing round trip in the
		''' serialization callbacks, together with the two description fields.
		''' </summary>
		<DataField("ctr_cov_eliminated_liability"), DataMember(Name:="ConsentToRateEliminatedLiability", EmitDefaultValue:=False)>
		Protected m_ConsentToRateEliminatedLiability As String = String.Empty
		<DataField("ctr_cov_eliminated_physical_damage"), DataMember(Name:="ConsentToRateEliminatedPhysicalDamage", EmitDefaultValue:=False)>
		Protected m_ConsentToRateEliminatedPhysicalDamage As String = String.Empty
		<DataField("ctr_cov_involved_liability"), DataMember(Name:="ConsentToRateInvolvedLiability", EmitDefaultValue:=False)>
		Protected m_ConsentToRateInvolvedLiability As String = String.Empty
		<DataField("ctr_cov_involved_physical_damage"), DataMember(Name:="ConsentToRateInvolvedPhysicalDamage", EmitDefaultValue:=False)>
		Protected m_ConsentToRateInvolvedPhysicalDamage As String = String.Empty
		<DataField("physicaldamageamount"), DataMember(Name:="PhysicalDamageAmount", EmitDefaultValue:=False)>
		Protected m_PhysicalDamageAmount As Decimal
		<DataField("physicaldamagectr"), DataMember(Name:="PhysicalDamageConsentToRate", EmitDefaultValue:=False)>
		Protected m_PhysicalDamageConsentToRate As Boolean
		<DataField("physicaldamagedescription"), DataMember(Name:="PhysicalDamageDescription", EmitDefaultValue:=False)>
		Protected m_PhysicalDamageDescription As String = String.Empty
		<DataField("physicaldamageirf"), DataMember(Name:="PhysicalDamageIndividualRiskFiling", EmitDefaultValue:=False)>
		Protected m_PhysicalDamageIndividualRiskFiling As Boolean
		<DataField("physicaldamagenone"), DataMember(Name:="PhysicalDamageNone", EmitDefaultValue:=False)>
		Protected m_PhysicalDamageNone As Boolean
		<DataField("liabilityamount"), DataMember(Name:="LiabilityAmount", EmitDefaultValue:=False)>
		Protected m_LiabilityAmount As Decimal
		<DataField("liabilityctr"), DataMember(Name:="LiabilityConsentToRate", EmitDefaultValue:=False)>
		Protected m_LiabilityConsentToRate As Boolean
		<DataField("liabilitydescription"), DataMember(Name:="LiabilityDescription", EmitDefaultValue:=False)>
		Protected m_LiabilityDescription As String = String.Empty
		<DataField("liabilityirf"), DataMember(Name:="LiabilityIndividualRiskFiling", EmitDefaultValue:=False)>
		Protected m_LiabilityIndividualRiskFiling As Boolean
		<DataField("liabilitynone"), DataMember(Name:="LiabilityNone", EmitDefaultValue:=False)>
		Protected m_LiabilityNone As Boolean

		''' <summary>
		''' NonSerialized, and without a DataMember, so neither serializer writes it. After a
		''' deserialization it is Nothing, and the Children getter rebuilds it on first access.
		''' </summary>
		<NonSerialized>
		Private m_Children As Children(Of Motor)
		''' <summary>
		''' Carries a DataMember but no DataField. The collection travels in the data contract, but
		''' it is stored through the MotorCoverageLink table named on the Coverages property instead
		''' of a column.
		''' </summary>
		<DataMember(Name:="Coverages", EmitDefaultValue:=False)>
		Protected m_Coverages As InsCollection(Of Coverage)
		<DataMember(Name:="Modifiers", EmitDefaultValue:=False)>
		Protected m_modifiers As InsCollection(Of Modifier)

		''' <summary>
		''' NameOf yields "MotorNum", so this name follows any rename of the property. The literal
		''' in ParentUnitNumFieldName, by contrast, has to be kept equal to the DataField on
		''' m_MotorNum by hand.
		''' </summary>
		Public Function ParentUnitNumPropertyName() As String Implements IObjWithUnitNum.ParentUnitNumPropertyName
			Return NameOf(MotorNum)
		End Function

		''' <summary>
		''' Must match the DataField name on m_MotorNum, since it names the column that holds this
		''' object's number.
		''' </summary>
		Public Function ParentUnitNumFieldName() As String Implements IObjWithUnitNum.ParentUnitNumFieldName
			Return "motor_num"
		End Function

		''' ----------------------------------------------------------------------------- 
		''' <summary>
		''' This can be used to set the Parent numbers.
		''' </summary>
		''' <param name="parentDatas">Array of the parent object IDs from topmost to immediate</param>
		''' <remarks>In most cases a single parameter should be included for each level in the 
		''' relationship.  So if a child object is two levels down, then two values should be 
		''' present to fully identify the parent.  In some custom cases there will be a single
		''' parameter but the value needs to be parsed for more parent values.</remarks>
		''' -----------------------------------------------------------------------------
		Public Sub SetParentNums(ByVal parentDatas() As ParentData) Implements IPDetObjWithUnitNum.SetParentNums
			Throw New NotImplementedException()
		End Sub

		''' <summary>
		''' Modifiers are stored as rows of MotorModifierLink keyed by policy, image, motor number
		''' and modifier number. The second array lists the extra columns the link row carries.
		''' </summary>
		<LinkTable("MotorModifierLink", {"policy_id", "policyimage_num", "motor_num", "modifier_num"}, {"detailstatuscode_id", "added_date", "packagepart_num", "pcadded_date", "last_modified_date"})>
		Public Property Modifiers As InsCollection(Of Modifier) Implements IPDetObjWithModifiers.Modifiers
			Get
				' Lazy creation means reading the property always yields a collection. Merely
				' reading it on a fresh or deserialized object allocates an empty one.
				If m_modifiers Is Nothing Then m_modifiers = New InsCollection(Of Modifier)()
				Return m_modifiers
			End Get
			Set(value As InsCollection(Of Modifier))
				' The last argument is False here and in the Coverages setter, while every scalar
				' setter passes True.
				Me.SetFieldValue(m_modifiers, value, "Modifiers", False)
			End Set
		End Property

		''' <summary>
		''' Declared Private yet implementing an interface member, so outside code reaches it only
		''' through an IObjWithUnitNum reference. Within the class, NameOf(MotorNum) refers to it.
		''' </summary>
		Private Property MotorNum As IdValue Implements IObjWithUnitNum.UnitNum
			Get
				' Creates an IdValue on first read, so callers of UnitNum through the interface
				' never receive Nothing.
				If m_MotorNum Is Nothing Then m_MotorNum = New IdValue()
				Return m_MotorNum
			End Get
			Set(value As IdValue)
				Me.SetFieldValue(m_MotorNum, value, "MotorNum", True)
			End Set
		End Property

		''' <summary>
		''' Each scalar property follows this pattern: the getter returns the field, and the setter
		''' hands field, value and property name to SetFieldValue rather than assigning directly.
		''' Any change tracking done there covers every property.
		''' </summary>
		Public Property MotorYear As Integer
			Get
				Return m_MotorYear
			End Get
			Set(value As Integer)
				Me.SetFieldValue(m_MotorYear, value, "MotorYear", True)
			End Set
		End Property

		Public Property Horsepower As Integer
			Get
				Return m_Horsepower
			End Get
			Set(value As Integer)
				Me.SetFieldValue(m_Horsepower, value, "Horsepower", True)
			End Set
		End Property

		Public Property CubicCentimeters As Integer
			Get
				Return m_CubicCentimeters
			End Get
			Set(value As Integer)
				Me.SetFieldValue(m_CubicCentimeters, value, "CubicCentimeters", True)
			End Set
		End Property

		Public Property Manufacturer As String
			Get
				Return m_Manufacturer
			End Get
			Set(value As String)
				Me.SetFieldValue(m_Manufacturer, value, "Manufacturer", True)
			End Set
		End Property

		Public Property Model As String
			Get
				Return m_Model
			End Get
			Set(value As String)
				Me.SetFieldValue(m_Model, value, "Model", True)
			End Set
		End Property

		Public Property SerialNumber As String
			Get
				Return m_SerialNumber
			End Get
			Set(value As String)
				Me.SetFieldValue(m_SerialNumber, value, "SerialNumber", True)
			End Set
		End Property

		Public Property MotorTypeId As Integer
			Get
				Return m_MotorTypeId
			End Get
			Set(value As Integer)
				Me.SetFieldValue(m_MotorTypeId, value, "MotorTypeId", True)
			End Set
		End Property

		Public Property FuelTypeId As Integer
			Get
				Return m_FuelTypeId
			End Get
			Set(value As Integer)
				Me.SetFieldValue(m_FuelTypeId, value, "FuelTypeId", True)
			End Set
		End Property

		Public Property Amount As Decimal
			Get
				Return m_Amount
			End Get
			Set(value As Decimal)
				Me.SetFieldValue(m_Amount, value, "Amount", True)
			End Set
		End Property

		Public Property ActualCashValueAmount As Decimal
			Get
				Return m_ActualCashValueAmount
			End Get
			Set(value As Decimal)
				Me.SetFieldValue(m_ActualCashValueAmount, value, "ActualCashValueAmount", True)
			End Set
		End Property

		Public Property PremiumFullTerm As Decimal
			Get
				Return m_PremiumFullTerm
			End Get
			Set(value As Decimal)
				Me.SetFieldValue(m_PremiumFullTerm, value, "PremiumFullTerm", True)
			End Set
		End Property

		Public Property PremiumWritten As Decimal
			Get
				Return m_PremiumWritten
			End Get
			Set(value As Decimal)
				Me.SetFieldValue(m_PremiumWritten, value, "PremiumWritten", True)
			End Set
		End Property

		Public Property PremiumChangeWritten As Decimal
			Get
				Return m_PremiumChangeWritten
			End Get
			Set(value As Decimal)
				Me.SetFieldValue(m_PremiumChangeWritten, value, "PremiumChangeWritten", True)
			End Set
		End Property

		''' <summary>
		''' Implements IPDetObjWithDisplayNum.DisplayNum, so code working through that interface
		''' reads and writes the same display_num column.
		''' </summary>
		Public Property DisplayNum As Integer Implements IPDetObjWithDisplayNum.DisplayNum
			Get
				Return m_DisplayNum
			End Get
			Set(value As Integer)
				Me.SetFieldValue(m_DisplayNum, value, "DisplayNum", True)
			End Set
		End Property

		Public Property Class2InsuredValue As Decimal
			Get
				Return m_Class2InsuredValue
			End Get
			Set(value As Decimal)
				Me.SetFieldValue(m_Class2InsuredValue, value, "Class2InsuredValue", True)
			End Set
		End Property

		Public Property Class2ReplacementCostEstimate As Decimal
			Get
				Return m_Class2ReplacementCostEstimate
			End Get
			Set(value As Decimal)
				Me.SetFieldValue(m_Class2ReplacementCostEstimate, value, "Class2ReplacementCostEstimate", True)
			End Set
		End Property

		Public Property UnattachedMotor As Boolean
			Get
				Return m_UnattachedMotor
			End Get
			Set(value As Boolean)
				Me.SetFieldValue(m_UnattachedMotor, value, "UnattachedMotor", True)
			End Set
		End Property

		''' <summary>
		''' Public counterpart to the interface-mapped MotorNum. It also creates its IdValue lazily,
		''' so it is never Nothing when read.
		''' </summary>
		Public Property UnitNum As IdValue
			Get
				If m_UnitNum Is Nothing Then m_UnitNum = New IdValue()
				Return m_UnitNum
			End Get
			Set(value As IdValue)
				Me.SetFieldValue(m_UnitNum, value, "UnitNum", True)
			End Set
		End Property

		Public Property ConsentToRateEliminatedLiability As String
			Get
				Return m_ConsentToRateEliminatedLiability
			End Get
			Set(value As String)
				Me.SetFieldValue(m_ConsentToRateEliminatedLiability, value, "ConsentToRateEliminatedLiability", True)
			End Set
		End Property

		Public Property ConsentToRateEliminatedPhysicalDamage As String
			Get
				Return m_ConsentToRateEliminatedPhysicalDamage
			End Get
			Set(value As String)
				Me.SetFieldValue(m_ConsentToRateEliminatedPhysicalDamage, value, "ConsentToRateEliminatedPhysicalDamage", True)
			End Set
		End Property

		Public Property ConsentToRateInvolvedLiability As String
			Get
				Return m_ConsentToRateInvolvedLiability
			End Get
			Set(value As String)
				Me.SetFieldValue(m_ConsentToRateInvolvedLiability, value, "ConsentToRateInvolvedLiability", True)
			End Set
		End Property

		Public Property ConsentToRateInvolvedPhysicalDamage As String
			Get
				Return m_ConsentToRateInvolvedPhysicalDamage
			End Get
			Set(value As String)
				Me.SetFieldValue(m_ConsentToRateInvolvedPhysicalDamage, value, "ConsentToRateInvolvedPhysicalDamage", True)
			End Set
		End Property

		Public Property PhysicalDamageAmount As Decimal
			Get
				Return m_PhysicalDamageAmount
			End Get
			Set(value As Decimal)
				Me.SetFieldValue(m_PhysicalDamageAmount, value, "PhysicalDamageAmount", True)
			End Set
		End Property

		Public Property PhysicalDamageConsentToRate As Boolean
			Get
				Return m_PhysicalDamageConsentToRate
			End Get
			Set(value As Boolean)
				Me.SetFieldValue(m_PhysicalDamageConsentToRate, value, "PhysicalDamageConsentToRate", True)
			End Set
		End Property

		Public Property PhysicalDamageDescription As String
			Get
				Return m_PhysicalDamageDescription
			End Get
			Set(value As String)
				Me.SetFieldValue(m_PhysicalDamageDescription, value, "PhysicalDamageDescription", True)
			End Set
		End Property

		Public Property PhysicalDamageIndividualRiskFiling As Boolean
			Get
				Return m_PhysicalDamageIndividualRiskFiling
			End Get
			Set(value As Boolean)
				Me.SetFieldValue(m_PhysicalDamageIndividualRiskFiling, value, "PhysicalDamageIndividualRiskFiling", True)
			End Set
		End Property

		Public Property PhysicalDamageNone As Boolean
			Get
				Return m_PhysicalDamageNone
			End Get
			Set(value As Boolean)
				Me.SetFieldValue(m_PhysicalDamageNone, value, "PhysicalDamageNone", True)
			End Set
		End Property

		Public Property LiabilityAmount As Decimal
			Get
				Return m_LiabilityAmount
			End Get
			Set(value As Decimal)
				Me.SetFieldValue(m_LiabilityAmount, value, "LiabilityAmount", True)
			End Set
		End Property

		Public Property LiabilityConsentToRate As Boolean
			Get
				Return m_LiabilityConsentToRate
			End Get
			Set(value As Boolean)
				Me.SetFieldValue(m_LiabilityConsentToRate, value, "LiabilityConsentToRate", True)
			End Set
		End Property

		Public Property LiabilityDescription As String
			Get
				Return m_LiabilityDescription
			End Get
			Set(value As String)
				Me.SetFieldValue(m_LiabilityDescription, value, "LiabilityDescription", True)
			End Set
		End Property

		Public Property LiabilityIndividualRiskFiling As Boolean
			Get
				Return m_LiabilityIndividualRiskFiling
			End Get
			Set(value As Boolean)
				Me.SetFieldValue(m_LiabilityIndividualRiskFiling, value, "LiabilityIndividualRiskFiling", True)
			End Set
		End Property

		Public Property LiabilityNone As Boolean
			Get
				Return m_LiabilityNone
			End Get
			Set(value As Boolean)
				Me.SetFieldValue(m_LiabilityNone, value, "LiabilityNone", True)
			End Set
		End Property

		''' <summary>
		''' Coverages are stored in MotorCoverageLink keyed by policy, image, motor number and
		''' coverage number. The CoverageExposure attribute tags this collection with the
		''' unattachedMotor exposure id.
		''' </summary>
		<LinkTable("MotorCoverageLink", {"policy_id", "policyimage_num", "motor_num", "coverage_num"}, {"coveragecode_id", "detailstatuscode_id", "added_date", "pcadded_date", "last_modified_date"})>
		<CoverageExposure({CoverageExposureID.unattachedMotor})>
		Public Property Coverages As InsCollection(Of Coverage)
			Get
				' Same lazy pattern as Modifiers: a deserialized Motor without coverages gets an
				' empty collection on first read.
				If m_Coverages Is Nothing Then m_Coverages = New InsCollection(Of Coverage)()
				Return m_Coverages
			End Get
			Set(value As InsCollection(Of Coverage))
				Me.SetFieldValue(m_Coverages, value, "Coverages", False)
			End Set
		End Property

		Public Function GetCoverageCodeIds() As Integer() Implements IPDetObjWithCoverages.GetCoverageCodeIds
			' Goes through the Coverages getter rather than the field, so a Motor with no
			' coverages yields the result for an empty collection instead of passing Nothing.
			Return InsObjectBase.GenerateCoverageCodeIds(Coverages)
		End Function

		''' <summary>
		''' Built once per instance and cached in m_Children. It starts from the base class's
		''' children and adds Coverages with a getter and setter delegate, so generic code can read
		''' or replace the collection on any Motor.
		''' </summary>
		Public Overrides ReadOnly Property Children As Children
			Get
				If m_Children Is Nothing Then
					' MyBase.Children is passed in so the children defined by the base class stay
					' part of this set.
					m_Children = New Children(Of Motor)(MyBase.Children)
					m_Children.Add(Of InsCollection(Of Coverage))("Coverages", Function(x As Motor) x.Coverages, Sub(x As Motor, y As InsCollection(Of Coverage)) x.Coverages = y)
				End If
				Return m_Children
			End Get
		End Property

		''' <summary>
		''' Runs just before writing. Each blank string becomes Nothing so that EmitDefaultValue
		''' False omits it. For example, a Model of "" or "  " becomes Nothing and no Model member
		''' is written.
		''' </summary>
		<OnSerializing>
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
			If String.IsNullOrWhiteSpace(m_Manufacturer) Then m_Manufacturer = Nothing
			If String.IsNullOrWhiteSpace(m_Model) Then m_Model = Nothing
			If String.IsNullOrWhiteSpace(m_SerialNumber) Then m_SerialNumber = Nothing
			If String.IsNullOrWhiteSpace(m_ConsentToRateEliminatedLiability) Then m_ConsentToRateEliminatedLiability = Nothing
			If String.IsNullOrWhiteSpace(m_ConsentToRateEliminatedPhysicalDamage) Then m_ConsentToRateEliminatedPhysicalDamage = Nothing
			If String.IsNullOrWhiteSpace(m_ConsentToRateInvolvedLiability) Then m_ConsentToRateInvolvedLiability = Nothing
			If String.IsNullOrWhiteSpace(m_ConsentToRateInvolvedPhysicalDamage) Then m_ConsentToRateInvolvedPhysicalDamage = Nothing
			If String.IsNullOrWhiteSpace(m_PhysicalDamageDescription) Then m_PhysicalDamageDescription = Nothing
			If String.IsNullOrWhiteSpace(m_LiabilityDescription) Then m_LiabilityDescription = Nothing
		End Sub

		''' <summary>
		''' Runs after writing and puts String.Empty back into every field nulled above, so the live
		''' object keeps its no-Nothing state. A Model that held "  " comes back as "" rather than
		''' its old whitespace.
		''' </summary>
		<OnSerialized>
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
			If m_Manufacturer Is Nothing Then m_Manufacturer = String.Empty
			If m_Model Is Nothing Then m_Model = String.Empty
			If m_SerialNumber Is Nothing Then m_SerialNumber = String.Empty
			If m_ConsentToRateEliminatedLiability Is Nothing Then m_ConsentToRateEliminatedLiability = String.Empty
			If m_ConsentToRateEliminatedPhysicalDamage Is Nothing Then m_ConsentToRateEliminatedPhysicalDamage = String.Empty
			If m_ConsentToRateInvolvedLiability Is Nothing Then m_ConsentToRateInvolvedLiability = String.Empty
			If m_ConsentToRateInvolvedPhysicalDamage Is Nothing Then m_ConsentToRateInvolvedPhysicalDamage = String.Empty
			If m_PhysicalDamageDescription Is Nothing Then m_PhysicalDamageDescription = String.Empty
			If m_LiabilityDescription Is Nothing Then m_LiabilityDescription = String.Empty
		End Sub

		''' <summary>
		''' Data contract deserialization does not run field initializers, and members omitted while
		''' writing arrive as Nothing. Each string is therefore reset to String.Empty here, matching
		''' a freshly constructed Motor.
		''' </summary>
		<OnDeserialized>
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
			If m_Manufacturer Is Nothing Then m_Manufacturer = String.Empty
			If m_Model Is Nothing Then m_Model = String.Empty
			If m_SerialNumber Is Nothing Then m_SerialNumber = String.Empty
			If m_ConsentToRateEliminatedLiability Is Nothing Then m_ConsentToRateEliminatedLiability = String.Empty
			If m_ConsentToRateEliminatedPhysicalDamage Is Nothing Then m_ConsentToRateEliminatedPhysicalDamage = String.Empty
			If m_ConsentToRateInvolvedLiability Is Nothing Then m_ConsentToRateInvolvedLiability = String.Empty
			If m_ConsentToRateInvolvedPhysicalDamage Is Nothing Then m_ConsentToRateInvolvedPhysicalDamage = String.Empty
			If m_PhysicalDamageDescription Is Nothing Then m_PhysicalDamageDescription = String.Empty
			If m_LiabilityDescription Is Nothing Then m_LiabilityDescription = String.Empty
		End Sub
	End Class

End Namespace
