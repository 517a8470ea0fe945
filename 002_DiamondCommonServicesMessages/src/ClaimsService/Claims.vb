' Defines the WCF message and data contracts for the claims service, with one namespace per
' operation. Where a namespace declares Request and Response messages, they wrap that namespace's
' RequestData and ResponseData payloads through the generic RequestBase and ResponseBase types.
' The MessageContract wrapper name ties each message to its operation on the wire. Every
' DataMember sets EmitDefaultValue to False, so a zero, a False or a Nothing is left out of the
' message and is read back as the type default. Some collection getters create an empty collection
' on demand while others return whatever is stored, including Nothing. Only GetNextClaimNumber's
' ResponseData changes a value during serialization.
Imports Diamond.Common.Objects.Claims
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Claims.Transaction
Imports Diamond.Common.Objects.Claims.LossNotice

Namespace ClaimsService
#Region " GetClaimPersonnel "
Namespace GetClaimPersonnel
''' <summary>
''' Request message for GetClaimPersonnel. The wrapper name becomes the element that encloses the
''' message body on the wire, so it has to match what the other side of the service expects for this
''' operation.
''' </summary>
<MessageContract(WrapperName:="GetClaimPersonnel.Request")>
Public Class Request
  Inherits RequestBase(Of RequestData)
End Class

''' <summary>
''' Response message for GetClaimPersonnel. Its wrapper name follows the same Operation.Response
''' pattern used by every response message in this namespace tree.
''' </summary>
<MessageContract(WrapperName:="GetClaimPersonnel.Response")>
Public Class Response
  Inherits ResponseBase(Of ResponseData)

End Class
End Namespace
#End Region

#Region " AddClaimActivities "
Namespace AddClaimActivities
''' <summary>
''' Payload for adding activities to a claim control. KnownType registers ClaimActivity with the
''' data contract serializer so that instances in the collection can be resolved when the payload is
''' read or written.
''' </summary>
<DataContract()> _
<KnownType(GetType(Objects.Claims.Activity.ClaimActivity))> _
Public Class RequestData
  Inherits RequestDataBase
#Region " Interface "

  ''' <summary>
  ''' Serialized under the name ClaimActivities whatever the field is called. When the field is
  ''' Nothing it is left out of the message. On the receiving side it then stays Nothing, because
  ''' the serializer does not run constructors or field initializers.
  ''' </summary>
  <DataMember(Name:="ClaimActivities", EmitDefaultValue:=False)> _
  Private m_ClaimActivities As InsCollection(Of Activity.ClaimActivity)

  ''' <summary>
  ''' Read-only, so callers fill the collection in place rather than replace it. The getter creates
  ''' an empty collection on first access, so it never returns Nothing, even after a deserialization
  ''' that omitted the member. A side effect is that once this getter has been read, the next
  ''' serialization writes an empty collection element instead of omitting it.
  ''' </summary>
  Public ReadOnly Property ClaimActivities() As InsCollection(Of Activity.ClaimActivity)
    Get
      If m_ClaimActivities Is Nothing Then
        m_ClaimActivities = New InsCollection(Of Activity.ClaimActivity)()
      End If
      Return m_ClaimActivities
    End Get
  End Property

  ''' <summary>
  ''' Zero is the Integer default, so a ClaimControlId of 0 is not written and the receiver reads 0.
  ''' An unset id and an explicit 0 cannot be told apart.
  ''' </summary>
  <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> _
   Private m_ClaimControlId As Integer
  Public Property ClaimControlId() As Integer
    Get
      Return m_ClaimControlId
    End Get
    Set(ByVal value As Integer)
      m_ClaimControlId = value
    End Set
  End Property
#End Region

#Region "Serialization"
  ''' <summary>
  ''' The serializer calls this just before writing the object. The body does nothing, so fields are
  ''' written exactly as held. Friend access is enough, since the serializer invokes these callbacks
  ''' whatever their visibility.
  ''' </summary>
  <OnSerializing()> _
  Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
  End Sub

  <OnSerialized()> _
  Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
    'May use this to convert empty strings to null if needed
  End Sub

  ''' <summary>
  ''' The serializer calls this after reading the object. Because it does nothing, any member
  ''' missing from the message stays at its default or Nothing. Only the lazy getter above covers
  ''' the collection case.
  ''' </summary>
  <OnDeserialized()> _
  Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
    'May use this to convert null strings to empty string
  End Sub
#End Region


End Class

''' <summary>
''' Reply for AddClaimActivities, carrying the claim control's personnel collection and a success
''' flag. KnownType registers Personnel with the serializer for the collection's items.
''' </summary>
<DataContract()> _
<KnownType(GetType(Objects.Claims.ClaimControl.Personnel))> _
Public Class ResponseData
  Inherits ResponseDataBase
#Region " Interface "
  <DataMember(Name:="ClaimControlPersonnels", EmitDefaultValue:=False)> _
  Private m_ClaimControlPersonnels As InsCollection(Of Objects.Claims.ClaimControl.Personnel)

  ''' <summary>
  ''' Created on demand in the same way as ClaimActivities. It never returns Nothing, and reading it
  ''' makes the field non-Nothing, so the collection is then serialized even when it is empty.
  ''' </summary>
  Public ReadOnly Property ClaimControlPersonnels() As InsCollection(Of Objects.Claims.ClaimControl.Personnel)
    Get
      If m_ClaimControlPersonnels Is Nothing Then
        m_ClaimControlPersonnels = New InsCollection(Of Objects.Claims.ClaimControl.Personnel)()
      End If
      Return m_ClaimControlPersonnels
    End Get
  End Property
  ''' <summary>
  ''' This represents if the add activity was successful.
  ''' </summary>
  <DataMember(Name:="Success", EmitDefaultValue:=False)> _
 Private m_Success As Boolean = False
  ''' <summary>
  ''' The False initializer on the field does not run during deserialization. That makes no
  ''' difference, because False is the Boolean default anyway. A False value is never written, so a
  ''' reply without a Success member reads exactly like one that set it to False.
  ''' </summary>
  Public Property Success As Boolean
    Get
      Return m_Success
    End Get
    Set(value As Boolean)
      m_Success = value
    End Set
  End Property
#End Region

#Region "Serialization"
  <OnSerializing()> _
  Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
  End Sub

  <OnSerialized()> _
  Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
    'May use this to convert empty strings to null if needed
  End Sub

  <OnDeserialized()> _
  Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
    'May use this to convert null strings to empty string
  End Sub
#End Region
End Class

''' <summary>
''' Request message for AddClaimActivities. RequestBase(Of RequestData) carries the RequestData
''' declared above, which holds the activities and the claim control id.
''' </summary>
<MessageContract(WrapperName:="AddClaimActivities.Request")> _
Public Class Request
  Inherits RequestBase(Of RequestData)
End Class

''' <summary>
''' Response message for AddClaimActivities, carrying the ResponseData declared above.
''' </summary>
<MessageContract(WrapperName:="AddClaimActivities.Response")> _
Public Class Response
  Inherits ResponseBase(Of ResponseData)
End Class
End Namespace
#End Region

#Region " CalculateFinancialAdjustments "
Namespace CalculateFinancialAdjustments
''' <summary>
''' Input for computing financial adjustments: a claim transaction type id and an amount. There are
''' no serialization callbacks, so both values are written as set. A type id of 0 or an amount of 0
''' is omitted and read back as 0 on the other side.
''' </summary>
<DataContract()> _
Public Class RequestData
  Inherits RequestDataBase

  <DataMember(Name:="ClaimTransactionTypeId", EmitDefaultValue:=False)>
  Private m_ClaimTransactionTypeId As Integer

  <DataMember(Name:="Amount", EmitDefaultValue:=False)>
  Private m_Amount As Decimal

  Public Property ClaimTransactionTypeId As Integer
    Get
      Return m_ClaimTransactionTypeId
    End Get
    Set(value As Integer)
      m_ClaimTransactionTypeId = value
    End Set
  End Property

  Public Property Amount As Decimal
    Get
      Return m_Amount
    End Get
    Set(value As Decimal)
      m_Amount = value
    End Set
  End Property

End Class

''' <summary>
''' This class is the same as the TransationType object but the values are all the Decimal objects.
''' </summary>
<Serializable()>
<DataContract()>
<KnownType(GetType(Objects.Claims.Transaction.TransactionType))>
Public Class TransactionFinancialInformation
  Inherits TransactionType
  ''' <summary>
  ''' Each amount field carries two independent names: a snake_case DataField name and a DataMember
  ''' name used on the wire. Renaming one does not change the other. The fields are Protected, so
  ''' types deriving from this class can use them directly. A zero amount is omitted from the
  ''' message and arrives as 0, so a zero adjustment and an absent one look the same to the
  ''' receiver.
  ''' </summary>
  <Attributes.DataField("indemnity_reserve")>
  <DataMember(Name:="IndemnityReserve", EmitDefaultValue:=False)>
  Protected m_IndemnityReserve As Decimal
  <Attributes.DataField("indemnity_paid")>
  <DataMember(Name:="IndemnityPaid", EmitDefaultValue:=False)>
  Protected m_IndemnityPaid As Decimal
  <Attributes.DataField("expense_reserve")>
  <DataMember(Name:="ExpenseReserve", EmitDefaultValue:=False)>
  Protected m_ExpenseReserve As Decimal
  <Attributes.DataField("expense_paid")>
  <DataMember(Name:="ExpensePaid", EmitDefaultValue:=False)>
  Protected m_ExpensePaid As Decimal
  <Attributes.DataField("alae_reserve")>
  <DataMember(Name:="ALAEReserve", EmitDefaultValue:=False)>
  Protected m_ALAEReserve As Decimal
  <Attributes.DataField("alae_paid")>
  <DataMember(Name:="ALAEPaid", EmitDefaultValue:=False)>
  Protected m_ALAEPaid As Decimal
  <Attributes.DataField("anticipated_expense_recovery")>
  <DataMember(Name:="AnticipatedExpenseRecovery", EmitDefaultValue:=False)>
  Protected m_AnticipatedExpenseRecovery As Decimal
  <Attributes.DataField("expense_recovery")>
  <DataMember(Name:="ExpenseRecovery", EmitDefaultValue:=False)>
  Protected m_ExpenseRecovery As Decimal
  <Attributes.DataField("anticipated_salvage")>
  <DataMember(Name:="AnticipatedSalvage", EmitDefaultValue:=False)>
  Protected m_AnticipatedSalvage As Decimal
  <Attributes.DataField("salvage")>
  <DataMember(Name:="Salvage", EmitDefaultValue:=False)>
  Protected m_Salvage As Decimal
  <Attributes.DataField("anticipated_subro")>
  <DataMember(Name:="AnticipatedSubro", EmitDefaultValue:=False)>
  Protected m_AnticipatedSubro As Decimal
  <Attributes.DataField("subro")>
  <DataMember(Name:="Subro", EmitDefaultValue:=False)>
  Protected m_Subro As Decimal
  <Attributes.DataField("anticipated_other_recovery")>
  <DataMember(Name:="AnticipatedOtherRecovery", EmitDefaultValue:=False)>
  Protected m_AnticipatedOtherRecovery As Decimal
  <Attributes.DataField("other_recovery")>
  <DataMember(Name:="OtherRecovery", EmitDefaultValue:=False)>
  Protected m_OtherRecovery As Decimal
  ''' <summary>
  ''' The indemnity reserve amount to be entered as a reserve change.
  ''' </summary>
  Public Property IndemnityReserve As Decimal
    Get
      Return m_IndemnityReserve
    End Get
    Set(value As Decimal)
      m_IndemnityReserve = value
    End Set
  End Property
  ''' <summary>
  ''' The indemnity paid amount to be entered as a payment.
  ''' </summary>
  Public Property IndemnityPaid As Decimal
    Get
      Return m_IndemnityPaid
    End Get
    Set(value As Decimal)
      m_IndemnityPaid = value
    End Set
  End Property
  ''' <summary>
  ''' The expense reserve amount to be entered as a reserve change.
  ''' </summary>
  Public Property ExpenseReserve As Decimal
    Get
      Return m_ExpenseReserve
    End Get
    Set(value As Decimal)
      m_ExpenseReserve = value
    End Set
  End Property
  ''' <summary>
  ''' The expense paid amount to be entered as a payment.
  ''' </summary>
  Public Property ExpensePaid As Decimal
    Get
      Return m_ExpensePaid
    End Get
    Set(value As Decimal)
      m_ExpensePaid = value
    End Set
  End Property
  ''' <summary>
  ''' The ALAE reserve amount to be entered as a reserve change.
  ''' </summary>
  Public Property ALAEReserve As Decimal
    Get
      Return m_ALAEReserve
    End Get
    Set(value As Decimal)
      m_ALAEReserve = value
    End Set
  End Property
  ''' <summary>
  ''' The ALAE paid amount to be entered as a payment.
  ''' </summary>
  Public Property ALAEPaid As Decimal
    Get
      Return m_ALAEPaid
    End Get
    Set(value As Decimal)
      m_ALAEPaid = value
    End Set
  End Property
  ''' <summary>
  ''' The anticipated expense recovery amount to be entered as a reserve change.
  ''' </summary>
  Public Property AnticipatedExpenseRecovery As Decimal
    Get
      ' The recovery amounts come in pairs: an anticipated figure and a plain one, for expense
      ' recovery, salvage, Subro and other recovery. Each value is stored in its own field, and
      ' nothing in this class relates the two members of a pair or checks one against the other.
      Return m_AnticipatedExpenseRecovery
    End Get
    Set(value As Decimal)
      m_AnticipatedExpenseRecovery = value
    End Set
  End Property
  ''' <summary>
  ''' The expense recovery amount to be entered as a reserve change.
  ''' </summary>
  Public Property ExpenseRecovery As Decimal
    Get
      Return m_ExpenseRecovery
    End Get
    Set(value As Decimal)
      m_ExpenseRecovery = value
    End Set
  End Property
  ''' <summary>
  ''' The anticipated salvage amount to be entered as a reserve change.
  ''' </summary>
  Public Property AnticipatedSalvage As Decimal
    Get
      Return m_AnticipatedSalvage
    End Get
    Set(value As Decimal)
      m_AnticipatedSalvage = value
    End Set
  End Property
  ''' <summary>
  ''' The salvage amount to be entered as a reserve change.
  ''' </summary>
  Public Property Salvage As Decimal
    Get
      Return m_Salvage
    End Get
    Set(value As Decimal)
      m_Salvage = value
    End Set
  End Property
  ''' <summary>
  ''' The anticipated subro amount to be entered as a reserve change.
  ''' </summary>
  Public Property AnticipatedSubro As Decimal
    Get
      Return m_AnticipatedSubro
    End Get
    Set(value As Decimal)
      m_AnticipatedSubro = value
    End Set
  End Property
  ''' <summary>
  ''' The subro amount to be entered as a reserve change.
  ''' </summary>
  Public Property Subro As Decimal
    Get
      Return m_Subro
    End Get
    Set(value As Decimal)
      m_Subro = value
    End Set
  End Property
  ''' <summary>
  ''' The anticipated other recovery amount to be entered as a reserve change.
  ''' </summary>
  Public Property AnticipatedOtherRecovery As Decimal
    Get
      Return m_AnticipatedOtherRecovery
    End Get
    Set(value As Decimal)
      m_AnticipatedOtherRecovery = value
    End Set
  End Property
  ''' <summary>
  ''' The other recovery amount to be entered as a reserve change.
  ''' </summary>
  Public Property OtherRecovery As Decimal
    Get
      Return m_OtherRecovery
    End Get
    Set(value As Decimal)
      m_OtherRecovery = value
    End Set
  End Property
End Class

''' <summary>
''' Represents a transaction that includes financial informationspecific to the transaction date and type. 
''' </summary>
<DataContract()>
<KnownType(GetType(TransactionFinancialInformation))>
<KnownType(GetType(Objects.Claims.Transaction.TransactionType))>
Public Class ResponseData
  Inherits ResponseDataBase
#Region "Interface"
  ''' <summary>
  ''' This represents the transaction financial information that gets returned to the client
  ''' that is used to calculate and populate values onto the UI that the user will see and
  ''' have the option to change when creating their transaction. 
  ''' </summary>
  <DataMember(Name:="FinancialAdjustments", EmitDefaultValue:=False)>
  Private m_FinancialAdjustments As TransactionFinancialInformation
  ''' <summary>
  ''' The getter creates an empty TransactionFinancialInformation, with every amount at 0, whenever
  ''' the field is Nothing. So callers never get Nothing back, even after assigning Nothing through
  ''' the setter or receiving a message that omitted the member. Because reading the getter creates
  ''' the object, a response whose getter has been read is serialized with a FinancialAdjustments
  ''' element even if nothing was set on it.
  ''' </summary>
  Public Property FinancialAdjustments As TransactionFinancialInformation
    Get
      If m_FinancialAdjustments Is Nothing Then m_FinancialAdjustments = New TransactionFinancialInformation
      Return m_FinancialAdjustments
    End Get
    Set(value As TransactionFinancialInformation)
      m_FinancialAdjustments = value
    End Set
  End Property
#End Region
End Class

''' <summary>
''' Request message for CalculateFinancialAdjustments, carrying the transaction type id and amount.
''' </summary>
<MessageContract(WrapperName:="CalculateFinancialAdjustments.Request")>
Public Class Request
  Inherits RequestBase(Of RequestData)
End Class

''' <summary>
''' Response message for CalculateFinancialAdjustments. Its ResponseData lists
''' TransactionFinancialInformation and TransactionType as known types, so either can be resolved
''' for the payload.
''' </summary>
<MessageContract(WrapperName:="CalculateFinancialAdjustments.Response")>
Public Class Response
  Inherits ResponseBase(Of ResponseData)
End Class
End Namespace
#End Region

#Region " GetNextClaimNumber "
Namespace GetNextClaimNumber
''' <summary>
''' Input for generating the next claim number, carrying loss notice data and a DiamondValidation
''' object. Neither property creates a value on demand, so either can be Nothing on both sides of
''' the wire. A Nothing value is simply left out of the message.
''' </summary>
<DataContract()> _
Public Class RequestData
  Inherits RequestDataBase
#Region " Interface "
  <DataMember(Name:="LossNoticeData", EmitDefaultValue:=False)> _
 Private m_LossNoticeData As LossNotice.LossNoticeData
  Public Property LossNoticeData() As LossNotice.LossNoticeData
    Get
      Return m_LossNoticeData
    End Get
    Set(ByVal value As LossNotice.LossNoticeData)
      m_LossNoticeData = value
    End Set
  End Property

  <DataMember(Name:="DiamondValidation", EmitDefaultValue:=False)> _
  Private m_DiamondValidation As Objects.DiamondValidation
  Public Property DiamondValidation As Objects.DiamondValidation
    Get
      Return m_DiamondValidation
    End Get
    Set(ByVal value As Objects.DiamondValidation)
      m_DiamondValidation = value
    End Set
  End Property

#End Region

End Class

''' <summary>
''' Returns the generated claim number and an external identifier. The callbacks below normalize
''' only ClaimNumber. ExternalClaimIdentifier is still Nothing after being read from a message that
''' omitted it.
''' </summary>
<DataContract()> _
Public Class ResponseData
  Inherits ResponseDataBase
#Region " Interface "

  ''' <summary>
  ''' Returns the new claim number
  ''' </summary>
  <DataMember(Name:="ClaimNumber", EmitDefaultValue:=False)> _
  Private m_ClaimNumber As String
  ''' <summary>
  ''' Once the object has been serialized or deserialized, this getter returns String.Empty rather
  ''' than Nothing for a missing number. A newly constructed instance that has not been through
  ''' serialization still returns Nothing until a value is set.
  ''' </summary>
  Public Property ClaimNumber As String
    Get
      Return m_ClaimNumber
    End Get
    Set(value As String)
      m_ClaimNumber = value
    End Set
  End Property

  <DataMember(Name:="ExternalClaimIdentifier", EmitDefaultValue:=False)>
  Private m_ExternalClaimIdentifier As String
  Public Property ExternalClaimIdentifier As String
    Get
      Return m_ExternalClaimIdentifier
    End Get
    Set(value As String)
      m_ExternalClaimIdentifier = value
    End Set
  End Property
#End Region

#Region "Serialization"
  <OnSerializing()> _
  Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
    ' A blank number is turned into Nothing so that EmitDefaultValue False leaves it out of the
    ' message. For example, "   " becomes Nothing and no ClaimNumber element is written.
    If (String.IsNullOrWhiteSpace(m_ClaimNumber)) Then
      m_ClaimNumber = Nothing
    End If
  End Sub

  ''' <summary>
  ''' Runs after writing and turns Nothing back into String.Empty, so the sender's object ends up
  ''' holding an empty string. This does not restore the original value: a value of "   " and a
  ''' value that was Nothing both end as String.Empty.
  ''' </summary>
  <OnSerialized()> _
  Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
    If (m_ClaimNumber Is Nothing) Then
      m_ClaimNumber = String.Empty
    End If
  End Sub

  ''' <summary>
  ''' On the receiving side the serializer leaves an omitted ClaimNumber as Nothing. Replacing it
  ''' with String.Empty here matches the sender's state after serialization, so both sides see an
  ''' empty string for a blank number.
  ''' </summary>
  <OnDeserialized()> _
  Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
    'May use this to convert null strings to empty string
    If (m_ClaimNumber Is Nothing) Then
      m_ClaimNumber = String.Empty
    End If
  End Sub
#End Region
End Class

''' <summary>
''' Request message for GetNextClaimNumber, carrying the loss notice data and validation object.
''' </summary>
<MessageContract(WrapperName:="GetNextClaimNumber.Request")> _
Public Class Request
  Inherits RequestBase(Of RequestData)
End Class

''' <summary>
''' Response message for GetNextClaimNumber, carrying the claim number and external identifier.
''' </summary>
<MessageContract(WrapperName:="GetNextClaimNumber.Response")> _
Public Class Response
  Inherits ResponseBase(Of ResponseData)
End Class
End Namespace
#End Region

#Region " LoadClaimControlProperties "
Namespace LoadClaimControlProperties
''' <summary>
''' Names the claim control whose properties are loaded. An id of 0 is not sent, and the receiver
''' reads it as 0.
''' </summary>
<DataContract()> _
Public Class RequestData
  Inherits RequestDataBase
#Region " Interface "

  <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> _
  Private m_ClaimControlId As Integer
  Public Property ClaimControlId() As Integer
    Get
      Return m_ClaimControlId
    End Get
    Set(ByVal value As Integer)
      m_ClaimControlId = value
    End Set
  End Property

#End Region

End Class


''' <summary>
''' Reply holding the loaded properties and a Success flag. KnownType registers ClaimControlProperty
''' with the serializer for the collection's items.
''' </summary>
<DataContract()> _
<KnownType(GetType(Objects.Claims.ClaimControl.ClaimControlProperty))> _
Public Class ResponseData
  Inherits ResponseDataBase
#Region " Interface "
  <DataMember(Name:="ClaimControlProperties", EmitDefaultValue:=False)> _
  Private m_ClaimControlProperties As InsCollection(Of Objects.Claims.ClaimControl.ClaimControlProperty)
  ''' <summary>
  ''' Unlike the lazy getters in AddClaimActivities, this getter returns the field as stored. So it
  ''' yields Nothing when the collection was never set or was omitted from the message, and callers
  ''' must check for Nothing before iterating.
  ''' </summary>
  Public Property ClaimControlProperties() As InsCollection(Of Objects.Claims.ClaimControl.ClaimControlProperty)
    Get
      Return m_ClaimControlProperties
    End Get
    Set(ByVal value As InsCollection(Of Objects.Claims.ClaimControl.ClaimControlProperty))
      m_ClaimControlProperties = value
    End Set
  End Property

  ''' <summary>
  ''' There is no initializer here, but False is still the default. False is not written and reads
  ''' back as False, so a reply with no Success member looks the same as one that set it to False.
  ''' </summary>
  <DataMember(Name:="Success", EmitDefaultValue:=False)> _
  Private m_Success As Boolean
  Public Property Success As Boolean
    Get
      Return m_Success
    End Get
    Set(value As Boolean)
      m_Success = value
    End Set
  End Property

#End Region

#Region "Serialization"
  <OnSerializing()> _
  Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
  End Sub

  <OnSerialized()> _
  Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
    'May use this to convert empty strings to null if needed
  End Sub

  ''' <summary>
  ''' Does nothing after reading, so an omitted ClaimControlProperties stays Nothing rather than
  ''' becoming an empty collection.
  ''' </summary>
  <OnDeserialized()> _
  Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
    'May use this to convert null strings to empty string
  End Sub
#End Region

End Class


<MessageContract(WrapperName:="LoadClaimControlProperties.Request")> _
Public Class Request
  Inherits RequestBase(Of RequestData)
End Class

<MessageContract(WrapperName:="LoadClaimControlProperties.Response")> _
Public Class Response
  Inherits ResponseBase(Of ResponseData)

End Class
End Namespace
#End Region

#Region " LoadClaimantList "
Namespace LoadClaimantList
''' <summary>
''' Input for loading the claimant list: a claim control id, a version id and a vehicle number. Any
''' of them left at 0 is omitted from the message and arrives as 0.
''' </summary>
<DataContract()> _
Public Class RequestData
  Inherits RequestDataBase
#Region " Interface "

  <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> _
  Private m_ClaimControlId As Integer
  Public Property ClaimControlId() As Integer
    Get
      Return m_ClaimControlId
    End Get
    Set(ByVal value As Integer)
      m_ClaimControlId = value
    End Set
  End Property

  <DataMember(Name:="VersionId", EmitDefaultValue:=False)> _
  Private m_VersionId As Integer
  Public Property VersionId() As Integer
    Get
      Return m_VersionId
    End Get
    Set(ByVal value As Integer)
      m_VersionId = value
    End Set
  End Property

  ''' <summary>
  ''' This is used so the default claimant value can be selected based off the client requesting it.
  ''' </summary>
  <DataMember(Name:="VehicleNum", EmitDefaultValue:=False)> _
  Private m_VehicleNum As Integer
  ''' <summary>
  ''' A VehicleNum of 0 is not sent, so the receiver cannot tell an explicit 0 from a request that
  ''' gave no vehicle number.
  ''' </summary>
  Public Property VehicleNum() As Integer
    Get
      Return m_VehicleNum
    End Get
    Set(ByVal value As Integer)
      m_VehicleNum = value
    End Set
  End Property

#End Region

End Class

<DataContract()> _
<KnownType(GetType(Objects.Claims.Claimant.ClaimantListItem))> _
Public Class ResponseData
  Inherits ResponseDataBase
#Region " Interface "
  ''' <summary>
  ''' The wire name ClaimantList differs from the field name m_DataItems. The DataMember name, not
  ''' the field name, sets the element name, so renaming the field leaves the message unchanged.
  ''' </summary>
  <DataMember(Name:="ClaimantList", EmitDefaultValue:=False)> _
      Private m_DataItems As InsCollection(Of Objects.Claims.Claimant.ClaimantListItem)
  ''' <summary>
  ''' Created on demand like ClaimActivities, but this property also has a setter. Assigning Nothing
  ''' is allowed, and the next read replaces it with a new empty collection.
  ''' </summary>
  Public Property ClaimantList() As InsCollection(Of Objects.Claims.Claimant.ClaimantListItem)
    Get
      If m_DataItems Is Nothing Then
        m_DataItems = New InsCollection(Of Objects.Claims.Claimant.ClaimantListItem)()
      End If
      Return m_DataItems
    End Get
    Set(ByVal value As InsCollection(Of Objects.Claims.Claimant.ClaimantListItem))
      m_DataItems = value
    End Set
  End Property

  <DataMember(Name:="Success", EmitDefaultValue:=False)> _
 Private m_Success As Boolean
  Public Property Success As Boolean
    Get
      Return m_Success
    End Get
    Set(value As Boolean)
      m_Success = value
    End Set
  End Property

#End Region

#Region "Serialization"
  <OnSerializing()> _
  Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
  End Sub

  <OnSerialized()> _
  Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
    'May use this to convert empty strings to null if needed
  End Sub

  <OnDeserialized()> _
  Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
    'May use this to convert null strings to empty string
  End Sub
#End Region

End Class

<MessageContract(WrapperName:="LoadClaimantList.Request")> _
Public Class Request
  Inherits RequestBase(Of RequestData)
End Class

''' <summary>
''' Response message for LoadClaimantList, carrying the claimant list and success flag.
''' </summary>
<MessageContract(WrapperName:="LoadClaimantList.Response")> _
Public Class Response
  Inherits ResponseBase(Of ResponseData)

End Class
End Namespace
#End Region

#Region " LoadClaimControlVehicles "
Namespace LoadClaimControlVehicles
''' <summary>
''' Names the claim control whose vehicles are loaded. An id of 0 is omitted and read back as 0.
''' </summary>
<DataContract()> _
Public Class RequestData
  Inherits RequestDataBase
#Region " Interface "

  <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> _
  Private m_ClaimControlId As Integer
  Public Property ClaimControlId() As Integer
    Get
      Return m_ClaimControlId
    End Get
    Set(ByVal value As Integer)
      m_ClaimControlId = value
    End Set
  End Property

#End Region

End Class

<DataContract()> _
<KnownType(GetType(Objects.Claims.ClaimControl.ClaimControlVehicle))> _
Public Class ResponseData
  Inherits ResponseDataBase
#Region " Interface "
  <DataMember(Name:="ClaimControlVehicles", EmitDefaultValue:=False)> _
  Private m_ClaimControlVehicles As InsCollection(Of Objects.Claims.ClaimControl.ClaimControlVehicle)
  ''' <summary>
  ''' No collection is created on demand. The getter returns Nothing when the value was never set or
  ''' was missing from the message.
  ''' </summary>
  Public Property ClaimControlVehicles() As InsCollection(Of Objects.Claims.ClaimControl.ClaimControlVehicle)
    Get
      Return m_ClaimControlVehicles
    End Get
    Set(ByVal value As InsCollection(Of Objects.Claims.ClaimControl.ClaimControlVehicle))
      m_ClaimControlVehicles = value
    End Set
  End Property

  ''' <summary>
  ''' A False Success is not written and reads back as False on the receiving side.
  ''' </summary>
  <DataMember(Name:="Success", EmitDefaultValue:=False)> _
 Private m_Success As Boolean
  Public Property Success As Boolean
    Get
      Return m_Success
    End Get
    Set(value As Boolean)
      m_Success = value
    End Set
  End Property

#End Region

#Region "Serialization"
  <OnSerializing()> _
  Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
  End Sub

  <OnSerialized()> _
  Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
    'May use this to convert empty strings to null if needed
  End Sub

  <OnDeserialized()> _
  Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
    'May use this to convert null strings to empty string
  End Sub
#End Region

End Class


<MessageContract(WrapperName:="LoadClaimControlVehicles.Request")> _
Public Class Request
  Inherits RequestBase(Of RequestData)
End Class

''' <summary>
''' Response message for LoadClaimControlVehicles, carrying the vehicles and success flag.
''' </summary>
<MessageContract(WrapperName:="LoadClaimControlVehicles.Response")> _
Public Class Response
  Inherits ResponseBase(Of ResponseData)

End Class
End Namespace
#End Region

#Region " LoadCoverages "
Namespace LoadCoverages
''' <summary>
''' Selects coverages by policy id, policy image number and unit number. Each value left at 0 is
''' omitted and arrives as 0.
''' </summary>
<DataContract()> _
Public Class RequestData
  Inherits RequestDataBase
#Region " Interface "

  <DataMember(Name:="PolicyId", EmitDefaultValue:=False)> _
  Private m_PolicyId As Integer
  Public Property PolicyId() As Integer
    Get
      Return m_PolicyId
    End Get
    Set(ByVal value As Integer)
      m_PolicyId = value
    End Set
  End Property
  <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)> _
  Private m_PolicyImageNum As Integer
  Public Property PolicyImageNum() As Integer
    Get
      Return m_PolicyImageNum
    End Get
    Set(ByVal value As Integer)
      m_PolicyImageNum = value
    End Set
  End Property

  <DataMember(Name:="UnitNum", EmitDefaultValue:=False)> _
  Private m_UnitNum As Integer
  Public Property UnitNum() As Integer
    Get
      Return m_UnitNum
    End Get
    Set(ByVal value As Integer)
      m_UnitNum = value
    End Set
  End Property

#End Region

End Class

<DataContract()> _
<KnownType(GetType(Claims.ClaimCoverageDisplay))>
Public Class ResponseData
  Inherits ResponseDataBase

#Region " Interface "
  <DataMember(Name:="Coverages", EmitDefaultValue:=False)> _
  Private m_Coverages As InsCollection(Of Objects.Claims.ClaimCoverageDisplay)
  ''' <summary>
  ''' No collection is created on demand, so Coverages is Nothing when unset or omitted. All three
  ''' callbacks below are empty, so nothing fills it in after reading either.
  ''' </summary>
  Public Property Coverages() As InsCollection(Of Objects.Claims.ClaimCoverageDisplay)
    Get
      Return m_Coverages
    End Get
    Set(ByVal value As InsCollection(Of Objects.Claims.ClaimCoverageDisplay))
      m_Coverages = value
    End Set
  End Property
#End Region

#Region "Serialization"
  <OnSerializing()> _
  Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
  End Sub

  <OnSerialized()> _
  Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
  End Sub

  <OnDeserialized()> _
  Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
  End Sub
#End Region

End Class

<MessageContract(WrapperName:="LoadCoverages.Request")> _
Public Class Request
  Inherits RequestBase(Of RequestData)

End Class

''' <summary>
''' Response message for LoadCoverages, carrying the coverage collection.
''' </summary>
<MessageContract(WrapperName:="LoadCoverages.Response")> _
Public Class Response
  Inherits ResponseBase(Of ResponseData)

End Class
End Namespace
#End Region

#Region " GetBiggestListedVehicleNum "
Namespace GetBiggestListedVehicleNum
''' <summary>
''' Marked both Serializable and DataContract. Under the data contract serializer the DataContract
''' attribute governs, so only the DataMember fields below are written.
''' </summary>
<Serializable()> _
<DataContract()> _
Public Class RequestData
  Inherits RequestDataBase
#Region " Interface "

  <DataMember(Name:="PolicyId", EmitDefaultValue:=False)> _
  Private m_PolicyId As Integer
  Public Property PolicyId() As Integer
    Get
      Return m_PolicyId
    End Get
    Set(ByVal value As Integer)
      m_PolicyId = value
    End Set
  End Property

  <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)> _
  Private m_PolicyImageNum As Integer
  Public Property PolicyImageNum() As Integer
    Get
      Return m_PolicyImageNum
    End Get
    Set(ByVal value As Integer)
      m_PolicyImageNum = value
    End Set
  End Property

  <DataMember(Name:="VersionId", EmitDefaultValue:=False)> _
  Private m_VersionId As Integer
  Public Property VersionId() As Integer
    Get
      Return m_VersionId
    End Get
    Set(ByVal value As Integer)
      m_VersionId = value
    End Set
  End Property

  <DataMember(Name:="PackagePartNum", EmitDefaultValue:=False)> _
  Private m_PackagePartNum As Integer
  Public Property PackagePartNum() As Integer
    Get
      Return m_PackagePartNum
    End Get
    Set(ByVal value As Integer)
      m_PackagePartNum = value
    End Set
  End Property
#End Region

End Class

''' <summary>
''' Returns a single integer and has no serialization callbacks. A BiggestListedVehicleNum of 0 is
''' not written, so the receiver gets 0 both when the value was 0 and when the member was missing.
''' </summary>
<DataContract()> _
<KnownType(GetType(Integer))>
Public Class ResponseData
  Inherits ResponseDataBase

#Region " Interface "

  <DataMember(Name:="BiggestListedVehicleNum", EmitDefaultValue:=False)> _
  Private m_BiggestListedVehicleNum As Integer
  Public Property BiggestListedVehicleNum() As Integer
    Get
      Return m_BiggestListedVehicleNum
    End Get
    Set(ByVal value As Integer)
      m_BiggestListedVehicleNum = value
    End Set
  End Property

#End Region

End Class

<MessageContract(WrapperName:="GetBiggestListedVehicleNum.Request")> _
Public Class Request
  Inherits RequestBase(Of RequestData)
End Class

''' <summary>
''' Response message for GetBiggestListedVehicleNum, carrying the single integer result.
''' </summary>
<MessageContract(WrapperName:="GetBiggestListedVehicleNum.Response")> _
Public Class Response
  Inherits ResponseBase(Of ResponseData)
End Class
End Namespace
#End Region

#Region " LoadClaimsList "
Namespace LoadClaimsList
''' <summary>
''' Chooses the policy whose claims are listed, by id and image number, together with a flag for the
''' rewritten-policy path. Ids of 0 and a False flag are left out of the message and read back as 0
''' and False.
''' </summary>
<DataContract()> _
Public Class RequestData
  Inherits RequestDataBase
#Region " Interface "

  ''' <summary>
  ''' Represents the policy identifier of the policy to return the list of claims for.
  ''' </summary>
  <DataMember(Name:="PolicyId", EmitDefaultValue:=False)> _
  Private m_PolicyId As Integer
  Public Property PolicyId() As Integer
    Get
      Return m_PolicyId
    End Get
    Set(ByVal value As Integer)
      m_PolicyId = value
    End Set
  End Property
  ''' <summary>
  ''' Represents that image number of the policy to return the list of claims for.
  ''' </summary>
  <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)> _
  Private m_PolicyImageNum As Integer
  Public Property PolicyImageNum() As Integer
    Get
      Return m_PolicyImageNum
    End Get
    Set(ByVal value As Integer)
      m_PolicyImageNum = value
    End Set
  End Property
  ''' <summary>
  ''' Represents that this message is coming from the endorsement after cancellation point in the versioning process.
  ''' When this is true the method loading the list of claims must also resolve to the revised imageNum if there is a 
  ''' changed date prior to the current code date.
  ''' </summary>
  <DataMember(Name:="LoadClaimsFromRewrittenPolicy", EmitDefaultValue:=False)> _
  Private m_LoadClaimsFromRewrittenPolicy As Boolean
  ''' <summary>
  ''' Because False is omitted from the message, a client that never sets this flag and one that
  ''' sets it to False send the same message. Only True changes what is sent.
  ''' </summary>
  Public Property LoadClaimsFromRewrittenPolicy As Boolean
    Get
      Return m_LoadClaimsFromRewrittenPolicy
    End Get
    Set(ByVal value As Boolean)
      m_LoadClaimsFromRewrittenPolicy = value
    End Set
  End Property

#End Region

End Class

End Namespace
#End Region

End Namespace
