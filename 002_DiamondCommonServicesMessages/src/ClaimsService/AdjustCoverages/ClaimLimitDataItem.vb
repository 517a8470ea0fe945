' Carries one claim limit row between service and client, with its claim control id, limit number,
' amount, coverage level, aggregate code and level description. Each field pairs a DataField
' column name with a DataMember wire name. The serialization handlers keep a blank
' LevelDescription out of the message, and make sure neither side sees it as Nothing after a send
' or a receive.
Imports System.Runtime.Serialization
Imports System.Security.Permissions
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects

Namespace ClaimsService.AdjustCoverages
   ''' <summary>
   ''' The required fields for the ClaimLimit table 
   ''' </summary>
   <Serializable(), DataContract(), DataTable("Connection_Company", "ClaimLimit", "", "claimcontrol_id", "claimlimit_num")>
   Public Class ClaimLimitDataItem
      Inherits InsObject
#Region " Class Data "
      ''' <summary>
      ''' Every member has EmitDefaultValue False, so zeros and a null string are not written. A
      ''' receiver gets 0 or Nothing for them, the same as if they had never been set.
      ''' </summary>
      <DataField("claimcontrol_id")> <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> Private m_ClaimControlId As Int32
      <DataField("claimlimit_num")> <DataMember(Name:="ClaimLimitNum", EmitDefaultValue:=False)> Private m_ClaimLimitNum As Int32
      <DataField("limit_amount")> <DataMember(Name:="LimitAmount", EmitDefaultValue:=False)> Private m_LimitAmount As Decimal
      <DataField("coveragelevel_id")> <DataMember(Name:="CoverageLevelId", EmitDefaultValue:=False)> Private m_CoverageLevelId As Int32
      <DataField("aggregate_code")> <DataMember(Name:="AggregateCode", EmitDefaultValue:=False)> Private m_AggregateCode As Int32
      <DataField("level_dscr")> <DataMember(Name:="LevelDescription", EmitDefaultValue:=False)> Private m_LevelDescription As String
#End Region

#Region " Properties "

      Public Property ClaimControlId() As Int32
         Get
            Return m_ClaimControlId
         End Get
         Set(value As Int32)
            m_ClaimControlId = value
         End Set
      End Property

      Public Property ClaimLimitNum() As Int32
         Get
            Return m_ClaimLimitNum
         End Get
         Set(value As Int32)
            m_ClaimLimitNum = value
         End Set
      End Property

      Public Property LimitAmount() As Decimal
         Get
            Return m_LimitAmount
         End Get
         Set(value As Decimal)
            m_LimitAmount = value
         End Set
      End Property

      Public Property CoverageLevelId() As Int32
         Get
            Return m_CoverageLevelId
         End Get
         Set(value As Int32)
            m_CoverageLevelId = value
         End Set
      End Property

      Public Property AggregateCode() As Int32
         Get
            Return m_AggregateCode
         End Get
         Set(value As Int32)
            m_AggregateCode = value
         End Set
      End Property

      Public Property LevelDescription() As String
         Get
            Return m_LevelDescription
         End Get
         Set(value As String)
            m_LevelDescription = value
         End Set
      End Property
#End Region

#Region " Serialization handlers "
      ''' <summary>
      ''' Runs just before writing. A blank or whitespace-only description is set to Nothing so
      ''' EmitDefaultValue drops it; for example, "  " is not sent at all.
      ''' </summary>
      <OnSerializing> Friend Sub OnSerializingMethod(context As StreamingContext)
         If String.IsNullOrWhiteSpace(m_LevelDescription) Then m_LevelDescription = Nothing
      End Sub

      ''' <summary>
      ''' Runs after writing and puts String.Empty back, so the sender's object does not keep
      ''' Nothing. A whitespace-only value therefore ends as String.Empty, not as its original text.
      ''' </summary>
      <OnSerialized> Friend Sub OnSerializedMethod(context As StreamingContext)
         If m_LevelDescription Is Nothing Then m_LevelDescription = String.Empty
      End Sub

      ''' <summary>
      ''' A description missing from the incoming message arrives as Nothing and is replaced with
      ''' String.Empty here.
      ''' </summary>
      <OnDeserialized> Friend Sub OnDeserializedMethod(context As StreamingContext)
         If m_LevelDescription Is Nothing Then m_LevelDescription = String.Empty
      End Sub
#End Region

   End Class
End Namespace
