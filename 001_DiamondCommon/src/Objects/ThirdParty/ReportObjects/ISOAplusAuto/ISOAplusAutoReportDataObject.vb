Imports System.Runtime.Serialization

Namespace Objects.ThirdParty.ReportObjects.ISOAplusAuto

  <Serializable()>
  <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
  Partial Public Class ISOAplusAutoReportDataObject
    Inherits InsObject

    ''' <summary>
    ''' Every member sets an explicit Name, so a field can be renamed without changing the data
    ''' contract. The Serializable attribute still writes field names under binary serialization.
    ''' EmitDefaultValue:=False leaves a Nothing string out of the payload entirely.
    ''' </summary>
    <DataMember(Name:="OrderName", EmitDefaultValue:=False)>
    Private m_OrderName As String

    ''' <summary>
    ''' OrderDate and OrderTime are separate plain strings that are never parsed here. Whatever text
    ''' a caller assigns is written and read back unchanged, with no date validation or format
    ''' conversion.
    ''' </summary>
    <DataMember(Name:="OrderDate", EmitDefaultValue:=False)>
    Private m_OrderDate As String

    <DataMember(Name:="OrderTime", EmitDefaultValue:=False)>
    Private m_OrderTime As String

    <DataMember(Name:="OrderedBy", EmitDefaultValue:=False)>
    Private m_OrderedBy As String

    ''' <summary>
    ''' ResponseDate and ResponseTime follow the same string-only rule as the order date and time.
    ''' Nothing in this class relates the two pairs or checks that a response comes after an order.
    ''' </summary>
    <DataMember(Name:="ResponseDate", EmitDefaultValue:=False)>
    Private m_ResponseDate As String

    <DataMember(Name:="ResponseTime", EmitDefaultValue:=False)>
    Private m_ResponseTime As String

    ''' <summary>
    ''' InsuredName and CurrentAddress are single strings, and the address is not split into parts,
    ''' so any formatting inside it, line breaks included, is kept. An address made only of
    ''' whitespace or line breaks still counts as blank and is dropped on write.
    ''' </summary>
    <DataMember(Name:="InsuredName", EmitDefaultValue:=False)>
    Private m_InsuredName As String

    <DataMember(Name:="CurrentAddress", EmitDefaultValue:=False)>
    Private m_CurrentAddress As String

    ''' <summary>
    ''' PossibleMatchesFound is a string rather than a number, and nothing here ties it to the
    ''' ISOAplusAutoClaimMatchRecords collection or keeps it equal to that collection's Count.
    ''' </summary>
    <DataMember(Name:="PossibleMatchesFound", EmitDefaultValue:=False)>
    Private m_PossibleMatchesFound As String

    ''' <summary>
    ''' DataContract deserialization does not call this constructor, so these empty defaults hold
    ''' only for objects built in code. OnDeserializedMethod restores String.Empty for the fields it
    ''' lists.
    ''' </summary>
    Public Sub New()
      ' Each String member starts as String.Empty, the same value the deserialization hook
      ' restores, so a freshly built object and a round-tripped blank object look alike to
      ' callers. The collection field is not set here; its getter creates it instead.
      m_OrderName = String.Empty
      m_OrderDate = String.Empty
      m_OrderTime = String.Empty
      m_OrderedBy = String.Empty
      m_ResponseDate = String.Empty
      m_ResponseTime = String.Empty
      m_InsuredName = String.Empty
      m_CurrentAddress = String.Empty
      m_PossibleMatchesFound = String.Empty
    End Sub

    Public Property OrderName As String
      Get
        Return m_OrderName
      End Get
      Set(value As String)
        ' Each setter hands the backing field, the new value and a name literal to the inherited
        ' SetFieldValue instead of assigning the field itself. The literal matches both the
        ' property name and the DataMember Name but is typed separately, so renaming the property
        ' leaves it unchanged. The string setters pass True as the last argument, and the
        ' collection setters below pass False.
        Me.SetFieldValue(m_OrderName, value, "OrderName", True)
      End Set
    End Property

    Public Property OrderDate As String
      Get
        Return m_OrderDate
      End Get
      Set(value As String)
        Me.SetFieldValue(m_OrderDate, value, "OrderDate", True)
      End Set
    End Property

    Public Property OrderTime As String
      Get
        Return m_OrderTime
      End Get
      Set(value As String)
        Me.SetFieldValue(m_OrderTime, value, "OrderTime", True)
      End Set
    End Property

    Public Property OrderedBy As String
      Get
        Return m_OrderedBy
      End Get
      Set(value As String)
        Me.SetFieldValue(m_OrderedBy, value, "OrderedBy", True)
      End Set
    End Property

    Public Property ResponseDate As String
      Get
        Return m_ResponseDate
      End Get
      Set(value As String)
        Me.SetFieldValue(m_ResponseDate, value, "ResponseDate", True)
      End Set
    End Property

    Public Property ResponseTime As String
      Get
        Return m_ResponseTime
      End Get
      Set(value As String)
        Me.SetFieldValue(m_ResponseTime, value, "ResponseTime", True)
      End Set
    End Property

    Public Property InsuredName As String
      Get
        Return m_InsuredName
      End Get
      Set(value As String)
        Me.SetFieldValue(m_InsuredName, value, "InsuredName", True)
      End Set
    End Property

    Public Property CurrentAddress As String
      Get
        Return m_CurrentAddress
      End Get
      Set(value As String)
        Me.SetFieldValue(m_CurrentAddress, value, "CurrentAddress", True)
      End Set
    End Property

    Public Property PossibleMatchesFound As String
      Get
        Return m_PossibleMatchesFound
      End Get
      Set(value As String)
        Me.SetFieldValue(m_PossibleMatchesFound, value, "PossibleMatchesFound", True)
      End Set
    End Property
    ''' <summary>
    ''' With EmitDefaultValue:=False, a collection field that is still Nothing is left out of the
    ''' payload, while one the getter has already created is written even when it is empty. For
    ''' example, if the ISOAplusAutoClaimMatchRecords property was never read, the element is
    ''' omitted; reading the property once, even just to check Count, adds an empty element to the
    ''' next write. The field is Protected, unlike the Private string fields, so derived classes can
    ''' reach it without the getter.
    ''' </summary>
    <System.Runtime.Serialization.DataMember(Name:="ISOAplusAutoClaimMatchRecords", EmitDefaultValue:=False)>
    Protected m_ISOAplusAutoClaimMatchRecords As InsCollection(Of ISOAplusAutoClaimMatchRecord)

    ''' <summary>
    ''' After deserialization the field stays Nothing when the payload had no element, because none
    ''' of the hooks below touch it. This getter is what turns that case into an empty collection.
    ''' </summary>
    Public Property ISOAplusAutoClaimMatchRecords As InsCollection(Of ISOAplusAutoClaimMatchRecord)
      Get
        ' A Nothing field is replaced here by an empty collection, so callers can add records
        ' without a null check. The assignment goes straight to the field, not through
        ' SetFieldValue.
        If m_ISOAplusAutoClaimMatchRecords Is Nothing Then m_ISOAplusAutoClaimMatchRecords = New InsCollection(Of ISOAplusAutoClaimMatchRecord)
        ' The getter returns the field itself, so adding or removing records through the returned
        ' reference changes this object without going through the setter.
        Return m_ISOAplusAutoClaimMatchRecords
      End Get
      Set(value As InsCollection(Of ISOAplusAutoClaimMatchRecord))
        ' Even if Nothing is assigned here, the next read of the property returns a new empty
        ' collection.
        Me.SetFieldValue(m_ISOAplusAutoClaimMatchRecords, value, "ISOAplusAutoClaimMatchRecords", False)
      End Set
    End Property

#Region " NullString Serialization Methods "

    ''' <summary>
    ''' Whitespace-only text becomes Nothing so that EmitDefaultValue:=False omits it, and a value
    ''' such as "   " is never written. These assignments bypass SetFieldValue.
    ''' </summary>
    <OnSerializing>
    Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
      ' IsNullOrWhiteSpace treats Nothing, "", spaces, tabs and line breaks alike, so "", "   "
      ' and a lone tab all become Nothing here. A value with any visible character, such as "
      ' Smith ", is kept whole with its surrounding spaces, because nothing trims it.
      If String.IsNullOrWhiteSpace(m_OrderName) Then m_OrderName = Nothing
      If String.IsNullOrWhiteSpace(m_OrderDate) Then m_OrderDate = Nothing
      If String.IsNullOrWhiteSpace(m_OrderTime) Then m_OrderTime = Nothing
      If String.IsNullOrWhiteSpace(m_OrderedBy) Then m_OrderedBy = Nothing
      If String.IsNullOrWhiteSpace(m_ResponseDate) Then m_ResponseDate = Nothing
      If String.IsNullOrWhiteSpace(m_ResponseTime) Then m_ResponseTime = Nothing
      If String.IsNullOrWhiteSpace(m_InsuredName) Then m_InsuredName = Nothing
      If String.IsNullOrWhiteSpace(m_CurrentAddress) Then m_CurrentAddress = Nothing
      If String.IsNullOrWhiteSpace(m_PossibleMatchesFound) Then m_PossibleMatchesFound = Nothing
    End Sub

    ''' <summary>
    ''' Runs after writing and puts String.Empty back, so callers never see Nothing. A field that
    ''' held "  " before saving holds "" afterwards. If writing fails partway, this hook does not
    ''' run and the cleared fields stay Nothing.
    ''' </summary>
    <OnSerialized>
    Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
      ' Any string field that is Nothing at this point becomes String.Empty, whether
      ' OnSerializingMethod blanked it or it was already Nothing before the write began.
      ' OnSerializing runs before the members are written and OnSerialized after, so the payload
      ' sees Nothing while callers afterwards see "". Between the two hooks the fields really hold
      ' Nothing, so a getter called while a write is in progress returns Nothing.
      If m_OrderName Is Nothing Then m_OrderName = String.Empty
      If m_OrderDate Is Nothing Then m_OrderDate = String.Empty
      If m_OrderTime Is Nothing Then m_OrderTime = String.Empty
      If m_OrderedBy Is Nothing Then m_OrderedBy = String.Empty
      If m_ResponseDate Is Nothing Then m_ResponseDate = String.Empty
      If m_ResponseTime Is Nothing Then m_ResponseTime = String.Empty
      If m_InsuredName Is Nothing Then m_InsuredName = String.Empty
      If m_CurrentAddress Is Nothing Then m_CurrentAddress = String.Empty
      If m_PossibleMatchesFound Is Nothing Then m_PossibleMatchesFound = String.Empty
    End Sub

    ''' <summary>
    ''' Members absent from the payload are never assigned, and no constructor runs, so they would
    ''' otherwise be Nothing. For example, an OrderDate saved as "" is omitted and comes back here
    ''' as "".
    ''' </summary>
    <OnDeserialized>
    Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
      ' These checks run after every member present in the payload has been assigned, so a member
      ' that arrived with text is never overwritten. The collection field is not listed here, so a
      ' report read without match records keeps Nothing until its getter runs.
      If m_OrderName Is Nothing Then m_OrderName = String.Empty
      If m_OrderDate Is Nothing Then m_OrderDate = String.Empty
      If m_OrderTime Is Nothing Then m_OrderTime = String.Empty
      If m_OrderedBy Is Nothing Then m_OrderedBy = String.Empty
      If m_ResponseDate Is Nothing Then m_ResponseDate = String.Empty
      If m_ResponseTime Is Nothing Then m_ResponseTime = String.Empty
      If m_InsuredName Is Nothing Then m_InsuredName = String.Empty
      If m_CurrentAddress Is Nothing Then m_CurrentAddress = String.Empty
      If m_PossibleMatchesFound Is Nothing Then m_PossibleMatchesFound = String.Empty
    End Sub

#End Region

  End Class

  <Serializable()>
  <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
  Partial Public Class ISOAplusAutoClaimMatchRecord
    Inherits InsObject

    ''' <summary>
    ''' Each match record carries its own string fields plus three child collections. Its string
    ''' fields go through the same blank-to-Nothing-to-empty cycle as the report class, but through
    ''' this class's own hooks, which the serializer invokes for each record instance.
    ''' </summary>
    <DataMember(Name:="MatchTypeDescription", EmitDefaultValue:=False)>
    Private m_MatchTypeDescription As String

    ''' <summary>
    ''' A MatchNumber of 0 is omitted on write and reads back as 0, because an unassigned Integer
    ''' field is 0. No hook entry is needed for it.
    ''' </summary>
    <DataMember(Name:="MatchNumber", EmitDefaultValue:=False)>
    Private m_MatchNumber As Integer

    ''' <summary>
    ''' CompanyClaimNumber, CompanyIdentifier, ClaimReferenceNumber and PolicyNumber are identifiers
    ''' held as text, so leading zeros survive. Nothing here compares them or checks them for
    ''' uniqueness, so two records in the same collection may carry the same values.
    ''' </summary>
    <DataMember(Name:="CompanyClaimNumber", EmitDefaultValue:=False)>
    Private m_CompanyClaimNumber As String

    <DataMember(Name:="CompanyIdentifier", EmitDefaultValue:=False)>
    Private m_CompanyIdentifier As String

    <DataMember(Name:="CarrierName", EmitDefaultValue:=False)>
    Private m_CarrierName As String

    ''' <summary>
    ''' LossDate and OriginalInceptionDate are strings, so sorting records by them orders text
    ''' rather than dates unless a caller parses them first.
    ''' </summary>
    <DataMember(Name:="LossDate", EmitDefaultValue:=False)>
    Private m_LossDate As String

    <DataMember(Name:="InsuredAtFault", EmitDefaultValue:=False)>
    Private m_InsuredAtFault As String

    <DataMember(Name:="ClaimReferenceNumber", EmitDefaultValue:=False)>
    Private m_ClaimReferenceNumber As String

    <DataMember(Name:="AMBestCode", EmitDefaultValue:=False)>
    Private m_AMBestCode As String

    ''' <summary>
    ''' TotalAmountPaid is text as well. It is not summed from the AmountPaid values of the detail
    ''' records, and nothing here keeps the two in agreement.
    ''' </summary>
    <DataMember(Name:="TotalAmountPaid", EmitDefaultValue:=False)>
    Private m_TotalAmountPaid As String

    <DataMember(Name:="OperatorRelation", EmitDefaultValue:=False)>
    Private m_OperatorRelation As String

    <DataMember(Name:="PolicyNumber", EmitDefaultValue:=False)>
    Private m_PolicyNumber As String

    <DataMember(Name:="OriginalInceptionDate", EmitDefaultValue:=False)>
    Private m_OriginalInceptionDate As String

    ''' <summary>
    ''' This constructor is skipped on deserialization, as in the report class. OnDeserializedMethod
    ''' supplies the empty strings instead.
    ''' </summary>
    Public Sub New()
      ' Twelve string fields are set here. MatchNumber is left at its Integer default of 0, and
      ' the three collections stay Nothing until first read.
      m_MatchTypeDescription = String.Empty
      m_CompanyClaimNumber = String.Empty
      m_CompanyIdentifier = String.Empty
      m_CarrierName = String.Empty
      m_LossDate = String.Empty
      m_InsuredAtFault = String.Empty
      m_ClaimReferenceNumber = String.Empty
      m_AMBestCode = String.Empty
      m_TotalAmountPaid = String.Empty
      m_OperatorRelation = String.Empty
      m_PolicyNumber = String.Empty
      m_OriginalInceptionDate = String.Empty
    End Sub

    Public Property MatchTypeDescription As String
      Get
        Return m_MatchTypeDescription
      End Get
      Set(value As String)
        Me.SetFieldValue(m_MatchTypeDescription, value, "MatchTypeDescription", True)
      End Set
    End Property

    Public Property MatchNumber As Integer
      Get
        Return m_MatchNumber
      End Get
      Set(value As Integer)
        ' MatchNumber goes through the same SetFieldValue call as the strings, with an Integer
        ' value. It has no blank state, so only the value 0 is dropped from the payload, and a
        ' real match number of 0 cannot be told apart from one that was never set.
        Me.SetFieldValue(m_MatchNumber, value, "MatchNumber", True)
      End Set
    End Property

    Public Property CompanyClaimNumber As String
      Get
        Return m_CompanyClaimNumber
      End Get
      Set(value As String)
        Me.SetFieldValue(m_CompanyClaimNumber, value, "CompanyClaimNumber", True)
      End Set
    End Property

    Public Property CompanyIdentifier As String
      Get
        Return m_CompanyIdentifier
      End Get
      Set(value As String)
        Me.SetFieldValue(m_CompanyIdentifier, value, "CompanyIdentifier", True)
      End Set
    End Property

    Public Property CarrierName As String
      Get
        Return m_CarrierName
      End Get
      Set(value As String)
        Me.SetFieldValue(m_CarrierName, value, "CarrierName", True)
      End Set
    End Property

    Public Property LossDate As String
      Get
        Return m_LossDate
      End Get
      Set(value As String)
        Me.SetFieldValue(m_LossDate, value, "LossDate", True)
      End Set
    End Property

    Public Property InsuredAtFault As String
      Get
        Return m_InsuredAtFault
      End Get
      Set(value As String)
        Me.SetFieldValue(m_InsuredAtFault, value, "InsuredAtFault", True)
      End Set
    End Property

    Public Property ClaimReferenceNumber As String
      Get
        Return m_ClaimReferenceNumber
      End Get
      Set(value As String)
        Me.SetFieldValue(m_ClaimReferenceNumber, value, "ClaimReferenceNumber", True)
      End Set
    End Property

    Public Property AMBestCode As String
      Get
        Return m_AMBestCode
      End Get
      Set(value As String)
        Me.SetFieldValue(m_AMBestCode, value, "AMBestCode", True)
      End Set
    End Property

    Public Property TotalAmountPaid As String
      Get
        Return m_TotalAmountPaid
      End Get
      Set(value As String)
        Me.SetFieldValue(m_TotalAmountPaid, value, "TotalAmountPaid", True)
      End Set
    End Property

    Public Property OperatorRelation As String
      Get
        Return m_OperatorRelation
      End Get
      Set(value As String)
        Me.SetFieldValue(m_OperatorRelation, value, "OperatorRelation", True)
      End Set
    End Property

    Public Property PolicyNumber As String
      Get
        Return m_PolicyNumber
      End Get
      Set(value As String)
        Me.SetFieldValue(m_PolicyNumber, value, "PolicyNumber", True)
      End Set
    End Property

    Public Property OriginalInceptionDate As String
      Get
        Return m_OriginalInceptionDate
      End Get
      Set(value As String)
        Me.SetFieldValue(m_OriginalInceptionDate, value, "OriginalInceptionDate", True)
      End Set
    End Property
    ''' <summary>
    ''' Detail records nest under each match record, so a report payload forms a tree: the report,
    ''' then match records, then detail, party and vehicle records under each match. Each getter
    ''' creates only its own empty collection, so reading a match's details does not create its
    ''' party or vehicle collections.
    ''' </summary>
    <System.Runtime.Serialization.DataMember(Name:="ISOAplusAutoClaimDetailRecords", EmitDefaultValue:=False)>
    Protected m_ISOAplusAutoClaimDetailRecords As InsCollection(Of ISOAplusAutoClaimDetailRecord)

    Public Property ISOAplusAutoClaimDetailRecords As InsCollection(Of ISOAplusAutoClaimDetailRecord)
      Get
        ' The detail, party and vehicle collections all use the same pattern: they are created
        ' empty on first read, without going through SetFieldValue.
        If m_ISOAplusAutoClaimDetailRecords Is Nothing Then m_ISOAplusAutoClaimDetailRecords = New InsCollection(Of ISOAplusAutoClaimDetailRecord)
        Return m_ISOAplusAutoClaimDetailRecords
      End Get
      Set(value As InsCollection(Of ISOAplusAutoClaimDetailRecord))
        ' Assigning Nothing still yields an empty collection on the next read.
        Me.SetFieldValue(m_ISOAplusAutoClaimDetailRecords, value, "ISOAplusAutoClaimDetailRecords", False)
      End Set
    End Property
    <System.Runtime.Serialization.DataMember(Name:="ISOAplusAutoClaimPartyRecords", EmitDefaultValue:=False)>
    Protected m_ISOAplusAutoClaimPartyRecords As InsCollection(Of ISOAplusAutoClaimPartyRecord)

    Public Property ISOAplusAutoClaimPartyRecords As InsCollection(Of ISOAplusAutoClaimPartyRecord)
      Get
        ' Reading this getter just to inspect party records creates an empty collection that the
        ' next write will emit, so an omitted element and an empty one depend on whether the
        ' property was touched.
        If m_ISOAplusAutoClaimPartyRecords Is Nothing Then m_ISOAplusAutoClaimPartyRecords = New InsCollection(Of ISOAplusAutoClaimPartyRecord)
        Return m_ISOAplusAutoClaimPartyRecords
      End Get
      Set(value As InsCollection(Of ISOAplusAutoClaimPartyRecord))
        Me.SetFieldValue(m_ISOAplusAutoClaimPartyRecords, value, "ISOAplusAutoClaimPartyRecords", False)
      End Set
    End Property
    <System.Runtime.Serialization.DataMember(Name:="ISOAplusAutoClaimVehicleRecords", EmitDefaultValue:=False)>
    Protected m_ISOAplusAutoClaimVehicleRecords As InsCollection(Of ISOAplusAutoClaimVehicleRecord)

    Public Property ISOAplusAutoClaimVehicleRecords As InsCollection(Of ISOAplusAutoClaimVehicleRecord)
      Get
        If m_ISOAplusAutoClaimVehicleRecords Is Nothing Then m_ISOAplusAutoClaimVehicleRecords = New InsCollection(Of ISOAplusAutoClaimVehicleRecord)
        Return m_ISOAplusAutoClaimVehicleRecords
      End Get
      Set(value As InsCollection(Of ISOAplusAutoClaimVehicleRecord))
        Me.SetFieldValue(m_ISOAplusAutoClaimVehicleRecords, value, "ISOAplusAutoClaimVehicleRecords", False)
      End Set
    End Property

#Region " NullString Serialization Methods "

    ''' <summary>
    ''' Same rule as the report class: whitespace-only strings are nulled so they are left out of
    ''' the payload.
    ''' </summary>
    <OnSerializing>
    Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
      ' Only the twelve string fields are nulled here. MatchNumber and the three collections are
      ' written as they stand, so an empty detail collection that has already been created is
      ' still written.
      If String.IsNullOrWhiteSpace(m_MatchTypeDescription) Then m_MatchTypeDescription = Nothing
      If String.IsNullOrWhiteSpace(m_CompanyClaimNumber) Then m_CompanyClaimNumber = Nothing
      If String.IsNullOrWhiteSpace(m_CompanyIdentifier) Then m_CompanyIdentifier = Nothing
      If String.IsNullOrWhiteSpace(m_CarrierName) Then m_CarrierName = Nothing
      If String.IsNullOrWhiteSpace(m_LossDate) Then m_LossDate = Nothing
      If String.IsNullOrWhiteSpace(m_InsuredAtFault) Then m_InsuredAtFault = Nothing
      If String.IsNullOrWhiteSpace(m_ClaimReferenceNumber) Then m_ClaimReferenceNumber = Nothing
      If String.IsNullOrWhiteSpace(m_AMBestCode) Then m_AMBestCode = Nothing
      If String.IsNullOrWhiteSpace(m_TotalAmountPaid) Then m_TotalAmountPaid = Nothing
      If String.IsNullOrWhiteSpace(m_OperatorRelation) Then m_OperatorRelation = Nothing
      If String.IsNullOrWhiteSpace(m_PolicyNumber) Then m_PolicyNumber = Nothing
      If String.IsNullOrWhiteSpace(m_OriginalInceptionDate) Then m_OriginalInceptionDate = Nothing
    End Sub

    ''' <summary>
    ''' Restores String.Empty after writing, so whitespace-only values end up as "" on the live
    ''' object.
    ''' </summary>
    <OnSerialized>
    Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
      ' The blanking and restoring happen on the same instance, so serializing a record changes
      ' its state: a CarrierName of "  " before the write reads as "" after. A second write of the
      ' same object then produces the same payload as the first.
      If m_MatchTypeDescription Is Nothing Then m_MatchTypeDescription = String.Empty
      If m_CompanyClaimNumber Is Nothing Then m_CompanyClaimNumber = String.Empty
      If m_CompanyIdentifier Is Nothing Then m_CompanyIdentifier = String.Empty
      If m_CarrierName Is Nothing Then m_CarrierName = String.Empty
      If m_LossDate Is Nothing Then m_LossDate = String.Empty
      If m_InsuredAtFault Is Nothing Then m_InsuredAtFault = String.Empty
      If m_ClaimReferenceNumber Is Nothing Then m_ClaimReferenceNumber = String.Empty
      If m_AMBestCode Is Nothing Then m_AMBestCode = String.Empty
      If m_TotalAmountPaid Is Nothing Then m_TotalAmountPaid = String.Empty
      If m_OperatorRelation Is Nothing Then m_OperatorRelation = String.Empty
      If m_PolicyNumber Is Nothing Then m_PolicyNumber = String.Empty
      If m_OriginalInceptionDate Is Nothing Then m_OriginalInceptionDate = String.Empty
    End Sub

    ''' <summary>
    ''' Fills members missing from the payload with String.Empty, because the constructor is not run
    ''' on reading.
    ''' </summary>
    <OnDeserialized>
    Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
      ' A deserialized record whose payload omitted elements comes back with MatchNumber 0 and
      ' Nothing collections. Only the string fields are fixed here; the collection getters handle
      ' the rest.
      If m_MatchTypeDescription Is Nothing Then m_MatchTypeDescription = String.Empty
      If m_CompanyClaimNumber Is Nothing Then m_CompanyClaimNumber = String.Empty
      If m_CompanyIdentifier Is Nothing Then m_CompanyIdentifier = String.Empty
      If m_CarrierName Is Nothing Then m_CarrierName = String.Empty
      If m_LossDate Is Nothing Then m_LossDate = String.Empty
      If m_InsuredAtFault Is Nothing Then m_InsuredAtFault = String.Empty
      If m_ClaimReferenceNumber Is Nothing Then m_ClaimReferenceNumber = String.Empty
      If m_AMBestCode Is Nothing Then m_AMBestCode = String.Empty
      If m_TotalAmountPaid Is Nothing Then m_TotalAmountPaid = String.Empty
      If m_OperatorRelation Is Nothing Then m_OperatorRelation = String.Empty
      If m_PolicyNumber Is Nothing Then m_PolicyNumber = String.Empty
      If m_OriginalInceptionDate Is Nothing Then m_OriginalInceptionDate = String.Empty
    End Sub

#End Region

  End Class

  ''' <summary>
  ''' Detail records have no child collections and no Integer members, so their three hooks cover
  ''' every data member the class declares. All three classes share the same DataContract Namespace,
  ''' and changing it on one class changes the element namespace that payload readers expect for
  ''' that type.
  ''' </summary>
  <Serializable()>
  <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
  Public Class ISOAplusAutoClaimDetailRecord
    Inherits InsObject

    ''' <summary>
    ''' LossTypeCode, ClaimStatus and ClaimStandardCode are free text as far as this class is
    ''' concerned, and no list of allowed codes is checked here.
    ''' </summary>
    <DataMember(Name:="LossTypeCode", EmitDefaultValue:=False)>
    Private m_LossTypeCode As String

    ''' <summary>
    ''' AmountPaid is a string, so a value such as "1,250.00" or "$1250" is kept exactly as written,
    ''' and nothing here turns it into a number.
    ''' </summary>
    <DataMember(Name:="AmountPaid", EmitDefaultValue:=False)>
    Private m_AmountPaid As String

    <DataMember(Name:="ClaimStatus", EmitDefaultValue:=False)>
    Private m_ClaimStatus As String

    <DataMember(Name:="ClaimStandardCode", EmitDefaultValue:=False)>
    Private m_ClaimStandardCode As String

    ''' <summary>
    ''' These defaults are lost on deserialization. The OnDeserialized hook below restores them.
    ''' </summary>
    Public Sub New()
      ' All four fields are strings set to String.Empty, which matches what OnDeserializedMethod
      ' restores for an omitted member.
      m_LossTypeCode = String.Empty
      m_AmountPaid = String.Empty
      m_ClaimStatus = String.Empty
      m_ClaimStandardCode = String.Empty
    End Sub

    Public Property LossTypeCode As String
      Get
        Return m_LossTypeCode
      End Get
      Set(value As String)
        Me.SetFieldValue(m_LossTypeCode, value, "LossTypeCode", True)
      End Set
    End Property

    Public Property AmountPaid As String
      Get
        Return m_AmountPaid
      End Get
      Set(value As String)
        Me.SetFieldValue(m_AmountPaid, value, "AmountPaid", True)
      End Set
    End Property

    Public Property ClaimStatus As String
      Get
        Return m_ClaimStatus
      End Get
      Set(value As String)
        Me.SetFieldValue(m_ClaimStatus, value, "ClaimStatus", True)
      End Set
    End Property

    Public Property ClaimStandardCode As String
      Get
        Return m_ClaimStandardCode
      End Get
      Set(value As String)
        Me.SetFieldValue(m_ClaimStandardCode, value, "ClaimStandardCode", True)
      End Set
    End Property


#Region " NullString Serialization Methods "

    ''' <summary>
    ''' Nulls blank strings so that EmitDefaultValue:=False omits them from the payload.
    ''' </summary>
    <OnSerializing>
    Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
      ' A blank ClaimStatus, say a single tab, becomes Nothing and is omitted, and a reader of
      ' that payload sees "" after OnDeserializedMethod. Blank values therefore lose their exact
      ' whitespace across a round trip.
      If String.IsNullOrWhiteSpace(m_LossTypeCode) Then m_LossTypeCode = Nothing
      If String.IsNullOrWhiteSpace(m_AmountPaid) Then m_AmountPaid = Nothing
      If String.IsNullOrWhiteSpace(m_ClaimStatus) Then m_ClaimStatus = Nothing
      If String.IsNullOrWhiteSpace(m_ClaimStandardCode) Then m_ClaimStandardCode = Nothing
    End Sub

    ''' <summary>
    ''' Runs after writing. A blank AmountPaid such as " " is left as "" on this object.
    ''' </summary>
    <OnSerialized>
    Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
      If m_LossTypeCode Is Nothing Then m_LossTypeCode = String.Empty
      If m_AmountPaid Is Nothing Then m_AmountPaid = String.Empty
      If m_ClaimStatus Is Nothing Then m_ClaimStatus = String.Empty
      If m_ClaimStandardCode Is Nothing Then m_ClaimStandardCode = String.Empty
    End Sub

    ''' <summary>
    ''' Restores String.Empty for members the payload omitted.
    ''' </summary>
    <OnDeserialized>
    Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
      ' Only Nothing is replaced here. A payload from another writer that carries "  " for
      ' ClaimStatus keeps those spaces, because this check does not test for whitespace.
      If m_LossTypeCode Is Nothing Then m_LossTypeCode = String.Empty
      If m_AmountPaid Is Nothing Then m_AmountPaid = String.Empty
      If m_ClaimStatus Is Nothing Then m_ClaimStatus = String.Empty
      If m_ClaimStandardCode Is Nothing Then m_ClaimStandardCode = String.Empty
    End Sub

#End Region

  End Class

End Namespace
