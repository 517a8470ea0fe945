' Holds a policy detail's limits, deductibles, rate values and flags on top of the premium data it
' inherits. It exposes them both as named properties and through a default property keyed by
' Enums.Limit.LimitType. Every setter hands its backing field, the new value and the property name
' to SetFieldValue from the base type instead of assigning directly. The data contract leaves out
' members that hold default values. Three serialization callbacks keep the text deductible as an
' empty string in memory, while a blank deductible is left out of the serialized form.
Imports System.Runtime.Serialization

Namespace Objects
<Serializable>
<DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
Public Class PremiumAndLimitBearingObject
   Inherits PremiumBearingObject
   Implements Interfaces.IInsPolicyDetailObject

#Region " Implemetation "

   ''' <summary>
   ''' Default indexer with no As clause, so it takes and returns Object. For example,
   ''' obj(LimitType.PerPerson) = 100000 has the same effect as PerPersonLimit = 100000.
   ''' ManualLimitAmount, ManualLimitIncluded and ManualLimitIncreased have no case here and can
   ''' only be reached by name.
   ''' </summary>
   Default Public Property LimitValue(ByVal limitType As Enums.Limit.LimitType)
      Get
         ' The boxed result's runtime type depends on the key: Boolean for Manual and Checkbox,
         ' String for Deductible, and Integer for every other mapped key. Callers must convert
         ' accordingly.
         Select Case limitType
            Case Enums.Limit.LimitType.PerPerson : Return PerPersonLimit
            Case Enums.Limit.LimitType.PerOccurrence : Return PerOccurrenceLimit
            Case Enums.Limit.LimitType.Deductible : Return Deductible
            Case Enums.Limit.LimitType.Manual : Return Manual

            Case Enums.Limit.LimitType.OtherLimit : Return OtherLimit
            Case Enums.Limit.LimitType.OtherDeductible : Return OtherDeductible

            Case Enums.Limit.LimitType.GroupNumbers : Return GroupNumbers
            Case Enums.Limit.LimitType.TrailerInterchange : Return TrailerInterchange
            Case Enums.Limit.LimitType.IfAnyBasis : Return IfAnyBasis
            Case Enums.Limit.LimitType.CostOfHire : Return CostOfHire
            Case Enums.Limit.LimitType.SpecifiedCauseOfLoss : Return SpecifiedCauseOfLoss
            Case Enums.Limit.LimitType.BaseRate : Return BaseRate
            Case Enums.Limit.LimitType.Checkbox : Return Checkbox
            Case Enums.Limit.LimitType.WorkLoss : Return WorkLoss

            Case Enums.Limit.LimitType.AccidentalDeath : Return AccidentalDeath
            Case Enums.Limit.LimitType.FuneralExpense : Return FuneralExpense
            Case Enums.Limit.LimitType.MedicalExpense : Return MedicalExpense

            Case Enums.Limit.LimitType.Total : Return Total
            ' An unmapped key reads as 0 rather than Nothing, so it cannot be told apart from a
            ' stored zero.
            Case Else : Return 0
         End Select
      End Get
      Set(ByVal Value)
         ' There is no Case Else, so writing an unmapped key is silently ignored. Values are
         ' converted implicitly to the target type. For example, the string "250" written to
         ' PerPerson stores 250, and non-numeric text throws InvalidCastException.
         Select Case limitType
            Case Enums.Limit.LimitType.PerPerson : PerPersonLimit = Value
            Case Enums.Limit.LimitType.PerOccurrence : PerOccurrenceLimit = Value
            ' The deductible is kept as text, so writing 500 stores "500". Reading it back through
            ' the indexer yields the String "500", not an Integer.
            Case Enums.Limit.LimitType.Deductible : Deductible = Value.ToString()
            ' This key maps to the Boolean Manual flag, not to the Decimal manual limit amounts.
            ' Any nonzero number written here becomes True.
            Case Enums.Limit.LimitType.Manual : Manual = Value

            Case Enums.Limit.LimitType.OtherLimit : OtherLimit = Value
            Case Enums.Limit.LimitType.OtherDeductible : OtherDeductible = Value

            Case Enums.Limit.LimitType.GroupNumbers : GroupNumbers = Value
            Case Enums.Limit.LimitType.TrailerInterchange : TrailerInterchange = Value
            Case Enums.Limit.LimitType.IfAnyBasis : IfAnyBasis = Value
            Case Enums.Limit.LimitType.CostOfHire : CostOfHire = Value
            Case Enums.Limit.LimitType.SpecifiedCauseOfLoss : SpecifiedCauseOfLoss = Value
            ' Rates are stored as Integer, so a fractional value is rounded on conversion. For
            ' example, 1.5 becomes 2 and 2.5 also becomes 2 under Visual Basic's banker's
            ' rounding.
            Case Enums.Limit.LimitType.BaseRate : BaseRate = Value
            Case Enums.Limit.LimitType.Checkbox : Checkbox = Value
            Case Enums.Limit.LimitType.WorkLoss : WorkLoss = Value

            Case Enums.Limit.LimitType.AccidentalDeath : AccidentalDeath = Value
            Case Enums.Limit.LimitType.FuneralExpense : FuneralExpense = Value
            Case Enums.Limit.LimitType.MedicalExpense : MedicalExpense = Value

            ' Total is only what a caller writes. Nothing in this class sums the other limits into
            ' it.
            Case Enums.Limit.LimitType.Total : Total = Value
         End Select
      End Set
   End Property

#Region " Guide Limit fields "

   ''' <summary> Limit 1 </summary>
   <DataMember(Name:="FuneralExpense", EmitDefaultValue:=False)>
   Protected m_FuneralExpense As Integer
   Public Property FuneralExpense() As Integer
      Get
         Return m_FuneralExpense
      End Get
      Set(ByVal value As Integer)
         ' The property name is passed as a literal string in this and every other setter. If a
         ' property is renamed, its literal must be renamed with it.
         SetFieldValue(Of Integer)(m_FuneralExpense, value, "FuneralExpense", True)
      End Set
   End Property

   ''' <summary> Limit 2 </summary>
   <DataMember(Name:="MedicalExpense", EmitDefaultValue:=False)>
   Protected m_MedicalExpense As Integer
   Public Property MedicalExpense() As Integer
      Get
         Return m_MedicalExpense
      End Get
      Set(ByVal value As Integer)
         SetFieldValue(Of Integer)(m_MedicalExpense, value, "MedicalExpense", True)
      End Set
   End Property

   ''' <summary> Limit 3 </summary>
   <DataMember(Name:="TrailerInterchange", EmitDefaultValue:=False)>
   Protected m_TrailerInterchange As Integer
   Public Property TrailerInterchange() As Integer
      Get
         Return m_TrailerInterchange
      End Get
      Set(ByVal value As Integer)
         SetFieldValue(Of Integer)(m_TrailerInterchange, value, "TrailerInterchange", True)
      End Set
   End Property

   ''' <summary> Limit 4 </summary>
   <DataMember(Name:="GroupNumbers", EmitDefaultValue:=False)>
   Protected m_GroupNumbers As Integer
   Public Property GroupNumbers() As Integer
      Get
         Return m_GroupNumbers
      End Get
      Set(ByVal value As Integer)
         SetFieldValue(Of Integer)(m_GroupNumbers, value, "GroupNumbers", True)
      End Set
   End Property

   ''' <summary> Limit 5 </summary>
   <DataMember(Name:="CostOfHire", EmitDefaultValue:=False)>
   Protected m_CostOfHire As Integer
   Public Property CostOfHire() As Integer
      Get
         Return m_CostOfHire
      End Get
      Set(ByVal value As Integer)
         SetFieldValue(Of Integer)(m_CostOfHire, value, "CostOfHire", True)
      End Set
   End Property

   ''' <summary> Limit 6 </summary>
   <DataMember(Name:="IfAnyBasis", EmitDefaultValue:=False)>
   Protected m_IfAnyBasis As Integer
   Public Property IfAnyBasis() As Integer
      Get
         Return m_IfAnyBasis
      End Get
      Set(ByVal value As Integer)
         SetFieldValue(Of Integer)(m_IfAnyBasis, value, "IfAnyBasis", True)
      End Set
   End Property

   ''' <summary> Limit 7 </summary>
   <DataMember(Name:="Total", EmitDefaultValue:=False)>
   Protected m_Total As Integer
   Public Property Total() As Integer
      Get
         Return m_Total
      End Get
      Set(ByVal value As Integer)
         SetFieldValue(Of Integer)(m_Total, value, "Total", True)
      End Set
   End Property

#End Region

#Region " Guide Rate fields "

   ''' <summary> Rate 1 </summary>
   <DataMember(Name:="SpecifiedCauseOfLoss", EmitDefaultValue:=False)>
   Protected m_SpecifiedCauseOfLoss As Integer
   Public Property SpecifiedCauseOfLoss() As Integer
      Get
         Return m_SpecifiedCauseOfLoss
      End Get
      Set(ByVal value As Integer)
         SetFieldValue(Of Integer)(m_SpecifiedCauseOfLoss, value, "SpecifiedCauseOfLoss", True)
      End Set
   End Property

   ''' <summary> Rate 2 </summary>
   <DataMember(Name:="BaseRate", EmitDefaultValue:=False)>
   Protected m_BaseRate As Integer
   ''' <summary>
   ''' Despite the rate grouping, the value is an Integer, so fractional rates cannot be held.
   ''' </summary>
   Public Property BaseRate() As Integer
      Get
         Return m_BaseRate
      End Get
      Set(ByVal value As Integer)
         SetFieldValue(Of Integer)(m_BaseRate, value, "BaseRate", True)
      End Set
   End Property

   ''' <summary> Rate 3 </summary>
   <DataMember(Name:="WorkLoss", EmitDefaultValue:=False)>
   Protected m_WorkLoss As Integer
   Public Property WorkLoss() As Integer
      Get
         Return m_WorkLoss
      End Get
      Set(ByVal value As Integer)
         SetFieldValue(Of Integer)(m_WorkLoss, value, "WorkLoss", True)
      End Set
   End Property

   ''' <summary> Rate 4 </summary>
   <DataMember(Name:="AccidentalDeath", EmitDefaultValue:=False)>
   Protected m_AccidentalDeath As Integer
   Public Property AccidentalDeath() As Integer
      Get
         Return m_AccidentalDeath
      End Get
      Set(ByVal value As Integer)
         SetFieldValue(Of Integer)(m_AccidentalDeath, value, "AccidentalDeath", True)
      End Set
   End Property

#End Region

#Region " Guide Deductible / Limit fields "

   <DataMember(Name:="OtherLimit", EmitDefaultValue:=False)>
   Protected m_OtherLimit As Integer
   ''' <summary>
   ''' OtherLimit and OtherDeductible are numeric, unlike Deductible, which holds free text.
   ''' </summary>
   Public Property OtherLimit() As Integer
      Get
         Return m_OtherLimit
      End Get
      Set(ByVal value As Integer)
         SetFieldValue(Of Integer)(m_OtherLimit, value, "OtherLimit", True)
      End Set
   End Property

   <DataMember(Name:="OtherDeductible", EmitDefaultValue:=False)>
   Protected m_OtherDeductible As Integer
   Public Property OtherDeductible() As Integer
      Get
         Return m_OtherDeductible
      End Get
      Set(ByVal value As Integer)
         SetFieldValue(Of Integer)(m_OtherDeductible, value, "OtherDeductible", True)
      End Set
   End Property

   <Attributes.DataField("deductible")>
   <DataMember(Name:="Deductible", EmitDefaultValue:=False)>
   Protected m_Deductible As String = String.Empty
   Public Property Deductible() As String
      Get
         Return m_Deductible
      End Get
      Set(ByVal value As String)
         SetFieldValue(Of String)(m_Deductible, value, "Deductible", True)
      End Set
   End Property

#End Region

#Region " Limits "

   ''' <summary>
   ''' With EmitDefaultValue off, a zero limit is left out of the output. It still comes back as 0
   ''' after deserialization because that is the Integer default, so the round trip keeps the value.
   ''' </summary>
   <DataMember(Name:="PerPersonLimit", EmitDefaultValue:=False)>
   Protected m_PerPersonLimit As Integer
   Public Property PerPersonLimit() As Integer
      Get
         Return m_PerPersonLimit
      End Get
      Set(ByVal value As Integer)
         SetFieldValue(Of Integer)(m_PerPersonLimit, value, "PerPersonLimit", True)
      End Set
   End Property

   <DataMember(Name:="PerOccurrenceLimit", EmitDefaultValue:=False)>
   Protected m_PerOccurrenceLimit As Integer
   Public Property PerOccurrenceLimit() As Integer
      Get
         Return m_PerOccurrenceLimit
      End Get
      Set(ByVal value As Integer)
         SetFieldValue(Of Integer)(m_PerOccurrenceLimit, value, "PerOccurrenceLimit", True)
      End Set
   End Property

   <Attributes.DataField("manuallimitamount")>
   <DataMember(Name:="ManualLimitAmount", EmitDefaultValue:=False)>
   Protected m_ManualLimitAmount As Decimal
   ''' <summary>
   ''' The manual limit figures are Decimal, unlike the Integer limits above, so they keep cents.
   ''' </summary>
   Public Property ManualLimitAmount() As Decimal
      Get
         Return m_ManualLimitAmount
      End Get
      Set(ByVal value As Decimal)
         SetFieldValue(Of Decimal)(m_ManualLimitAmount, value, "ManualLimitAmount", True)
      End Set
   End Property

   <Attributes.DataField("manuallimit_included")>
   <DataMember(Name:="ManualLimitIncluded", EmitDefaultValue:=False)>
   Protected m_ManualLimitIncluded As Decimal
   Public Property ManualLimitIncluded() As Decimal
      Get
         Return m_ManualLimitIncluded
      End Get
      Set(ByVal value As Decimal)
         SetFieldValue(Of Decimal)(m_ManualLimitIncluded, value, "ManualLimitIncluded", True)
      End Set
   End Property

   <Attributes.DataField("manuallimit_increased")>
   <DataMember(Name:="ManualLimitIncreased", EmitDefaultValue:=False)>
   Protected m_ManualLimitIncreased As Decimal
   Public Property ManualLimitIncreased() As Decimal
      Get
         Return m_ManualLimitIncreased
      End Get
      Set(ByVal value As Decimal)
         SetFieldValue(Of Decimal)(m_ManualLimitIncreased, value, "ManualLimitIncreased", True)
      End Set
   End Property

   <DataMember(Name:="Manual", EmitDefaultValue:=False)>
   Protected m_Manual As Boolean
   Public Property Manual() As Boolean
      Get
         Return m_Manual
      End Get
      Set(ByVal value As Boolean)
         SetFieldValue(Of Boolean)(m_Manual, value, "Manual", True)
      End Set
   End Property

   <Attributes.DataField("checkbox")>
   <DataMember(Name:="Checkbox", EmitDefaultValue:=False)>
   Protected m_Checkbox As Boolean
   Public Property Checkbox() As Boolean
      Get
         Return m_Checkbox
      End Get
      Set(ByVal value As Boolean)
         SetFieldValue(Of Boolean)(m_Checkbox, value, "Checkbox", True)
      End Set
   End Property

#End Region

#End Region

#Region " Implements "

   ''' <summary>
   ''' Overrides the base property and works on the base field m_PolicyId. Writes go through
   ''' SetFieldValue, as everywhere else in this class.
   ''' </summary>
   Public Overrides Property PolicyId As Integer Implements Interfaces.IInsPolicyDetailObject.PolicyId
      Get
         Return m_PolicyId
      End Get
      Set(ByVal Value As Integer)
         SetFieldValue(Of Integer)(m_PolicyId, Value, "PolicyId", True)
      End Set
   End Property

   Public Overrides Property PolicyImageNum As Integer Implements Interfaces.IInsPolicyDetailObject.PolicyImageNum
      Get
         Return m_PolicyImageNum
      End Get
      Set(ByVal Value As Integer)
         SetFieldValue(Of Integer)(m_PolicyImageNum, Value, "PolicyImageNum", True)
      End Set
   End Property

   ''' <summary>
   ''' Detail level status code.
   ''' </summary>
   <Attributes.DataField("detailstatuscode_id")>
   <DataMember(Name:="DetailStatusCode", EmitDefaultValue:=False)>
   Protected m_DetailStatusCode As Integer
   ''' <summary>
   ''' This property is declared here rather than overridden, and it satisfies the interface member
   ''' directly.
   ''' </summary>
   Public Property DetailStatusCode As Integer Implements Interfaces.IInsPolicyDetailObject.DetailStatusCode
      Get
         Return m_DetailStatusCode
      End Get
      Set(ByVal Value As Integer)
         SetFieldValue(Of Integer)(m_DetailStatusCode, Value, "DetailStatusCode", True)
      End Set
   End Property

#End Region

   ''' <summary>
   ''' Runs just before serialization. A deductible that is empty or only whitespace is turned into
   ''' Nothing so that EmitDefaultValue leaves the member out. For example, "  " is not written at
   ''' all.
   ''' </summary>
   <OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
      If (String.IsNullOrWhiteSpace(m_Deductible)) Then m_Deductible = Nothing
   End Sub
   ''' <summary>
   ''' Restores the empty string once serialization finishes, so the in-memory object is never left
   ''' holding Nothing. A whitespace-only deductible such as "  " comes back as "", not as its
   ''' original text.
   ''' </summary>
   <OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
      If IsNothing(m_Deductible) Then m_Deductible = String.Empty
   End Sub
   ''' <summary>
   ''' When the member was absent from the input, the field is still Nothing because field
   ''' initializers did not run. This sets it to "" so that callers of Deductible never see Nothing.
   ''' </summary>
   <OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
      If IsNothing(m_Deductible) Then m_Deductible = String.Empty
   End Sub

End Class
End Namespace
