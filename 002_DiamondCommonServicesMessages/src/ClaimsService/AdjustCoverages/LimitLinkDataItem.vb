' Carries one record that ties a claim limit to a claim coverage. The record is identified by
' claim control id, exposure id, sub-exposure number, coverage number, sub-coverage number and
' limit number. Alongside these keys it holds the limit amount, a sub-coverage-limit flag, and two
' parallel groups of description strings and flags: one for the coverage and one for the
' sub-coverage. Unlike ClaimLimitDataItem and CoverageLevel, this class has no DataTable
' attribute, only DataField names on its fields. All three serialization handlers apply the
' blank-string rule to the same six description strings.
Imports System.Runtime.Serialization
Imports System.Security.Permissions
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects

Namespace ClaimsService.AdjustCoverages
   ''' <summary>
   ''' Serializable and DataContract are both applied, so the item can be written by the data
   ''' contract serializer or by serializers that honour Serializable. The OnSerializing,
   ''' OnSerialized and OnDeserialized handlers below run under both.
   ''' </summary>
   <Serializable(), DataContract()>
   Public Class LimitLinkDataItem
      Inherits InsObject

#Region " Class Data "
      ''' <summary>
      ''' These six members identify the record. With EmitDefaultValue False, any of them left at 0
      ''' is not written and reads back as 0, so a zero key and an unset key look the same to the
      ''' receiver.
      ''' </summary>
      <DataField("claimcontrol_id")> <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> Private m_ClaimControlId As Int32
      <DataField("claimexposure_id")> <DataMember(Name:="ClaimExposureId", EmitDefaultValue:=False)> Private m_ClaimExposureId As Int32
      <DataField("claimsubexposure_num")> <DataMember(Name:="ClaimSubExposureNum", EmitDefaultValue:=False)> Private m_ClaimSubExposureNum As Int32
      <DataField("claimcoverage_num")> <DataMember(Name:="ClaimCoverageNum", EmitDefaultValue:=False)> Private m_ClaimCoverageNum As Int32
      <DataField("claimsubcoverage_num")> <DataMember(Name:="ClaimSubCoverageNum", EmitDefaultValue:=False)> Private m_ClaimSubCoverageNum As Int32
      <DataField("claimlimit_num")> <DataMember(Name:="ClaimLimitNum", EmitDefaultValue:=False)> Private m_ClaimLimitNum As Int32
      ''' <summary>
      ''' A zero LimitAmount is also omitted, and it reads back as 0.
      ''' </summary>
      <DataField("limit_amount")> <DataMember(Name:="LimitAmount", EmitDefaultValue:=False)> Private m_LimitAmount As Decimal
      ''' <summary>
      ''' False is the default for a Boolean, so a False flag is never written. Only True values
      ''' appear in the message, and every absent flag reads back as False.
      ''' </summary>
      <DataField("issubcoveragelimit")> <DataMember(Name:="IsSubCoverageLimit", EmitDefaultValue:=False)> Private m_IsSubCoverageLimit As Boolean

      ''' <summary>
      ''' Coverage display fields. The three strings follow the blank-to-Nothing rule in the
      ''' handlers below, and the two flags are omitted only when False.
      ''' </summary>
      <DataField("cov_dscr")> <DataMember(Name:="CoverageDescription", EmitDefaultValue:=False)> Private m_CoverageDescription As String
      <DataField("cov_limit_dscr")> <DataMember(Name:="CoverageLimitDescription", EmitDefaultValue:=False)> Private m_CoverageLimitDescription As String
      <DataField("cov_deductible_dscr")> <DataMember(Name:="CoverageDeductibleDescription", EmitDefaultValue:=False)> Private m_CoverageDeductibleDescription As String
      <DataField("cov_has_coverage")> <DataMember(Name:="CoverageHasCoverage", EmitDefaultValue:=False)> Private m_CoverageHasCoverage As Boolean
      <DataField("cov_record_only")> <DataMember(Name:="CoverageRecordOnly", EmitDefaultValue:=False)> Private m_CoverageRecordOnly As Boolean

      ''' <summary>
      ''' Sub-coverage counterparts of the coverage fields above, with the same string and flag
      ''' rules. IsSubCoverageLimit is a separate member and is not computed from any of these.
      ''' </summary>
      <DataField("subcov_dscr")> <DataMember(Name:="SubCoverageDescription", EmitDefaultValue:=False)> Private m_SubCoverageDescription As String
      <DataField("subcov_limit_dscr")> <DataMember(Name:="SubCoverageLimitDescription", EmitDefaultValue:=False)> Private m_SubCoverageLimitDescription As String
      <DataField("subcov_deductible_dscr")> <DataMember(Name:="SubCoverageDeductibleDescription", EmitDefaultValue:=False)> Private m_SubCoverageDeductibleDescription As String
      <DataField("subcov_has_coverage")> <DataMember(Name:="SubCoverageHasCoverage", EmitDefaultValue:=False)> Private m_SubCoverageHasCoverage As Boolean
      <DataField("subcov_record_only")> <DataMember(Name:="SubCoverageRecordOnly", EmitDefaultValue:=False)> Private m_SubCoverageRecordOnly As Boolean
#End Region
#Region " Constructors "

      ''' <summary>
      ''' Constructor
      ''' </summary>
      Public Sub New()

      End Sub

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

      Public Property ClaimExposureId() As Int32
         Get
            Return m_ClaimExposureId
         End Get
         Set(value As Int32)
            m_ClaimExposureId = value
         End Set
      End Property

      Public Property ClaimSubExposureNum() As Int32
         Get
            Return m_ClaimSubExposureNum
         End Get
         Set(value As Int32)
            m_ClaimSubExposureNum = value
         End Set
      End Property

      Public Property ClaimCoverageNum() As Int32
         Get
            Return m_ClaimCoverageNum
         End Get
         Set(value As Int32)
            m_ClaimCoverageNum = value
         End Set
      End Property

      Public Property ClaimSubCoverageNum() As Int32
         Get
            Return m_ClaimSubCoverageNum
         End Get
         Set(value As Int32)
            m_ClaimSubCoverageNum = value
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

      ''' <summary>
      ''' As with the other flags, a False value here is never sent, and a missing value reads back
      ''' as False.
      ''' </summary>
      Public Property IsSubCoverageLimit() As Boolean
         Get
            Return m_IsSubCoverageLimit
         End Get
         Set(value As Boolean)
            m_IsSubCoverageLimit = value
         End Set
      End Property

      Public Property CoverageDescription() As String
         Get
            Return m_CoverageDescription
         End Get
         Set(value As String)
            m_CoverageDescription = value
         End Set
      End Property

      Public Property CoverageLimitDescription() As String
         Get
            Return m_CoverageLimitDescription
         End Get
         Set(value As String)
            m_CoverageLimitDescription = value
         End Set
      End Property

      Public Property CoverageDeductibleDescription() As String
         Get
            Return m_CoverageDeductibleDescription
         End Get
         Set(value As String)
            m_CoverageDeductibleDescription = value
         End Set
      End Property

      Public Property CoverageHasCoverage() As Boolean
         Get
            Return m_CoverageHasCoverage
         End Get
         Set(value As Boolean)
            m_CoverageHasCoverage = value
         End Set
      End Property

      Public Property CoverageRecordOnly As Boolean
         Get
            Return m_CoverageRecordOnly
         End Get
         Set(value As Boolean)
            m_CoverageRecordOnly = value
         End Set
      End Property


      Public Property SubCoverageDescription() As String
         Get
            Return m_SubCoverageDescription
         End Get
         Set(value As String)
            m_SubCoverageDescription = value
         End Set
      End Property

      Public Property SubCoverageLimitDescription() As String
         Get
            Return m_SubCoverageLimitDescription
         End Get
         Set(value As String)
            m_SubCoverageLimitDescription = value
         End Set
      End Property

      Public Property SubCoverageDeductibleDescription() As String
         Get
            Return m_SubCoverageDeductibleDescription
         End Get
         Set(value As String)
            m_SubCoverageDeductibleDescription = value
         End Set
      End Property

      Public Property SubCoverageHasCoverage() As Boolean
         Get
            Return m_SubCoverageHasCoverage
         End Get
         Set(value As Boolean)
            m_SubCoverageHasCoverage = value
         End Set
      End Property

      Public Property SubCoverageRecordOnly As Boolean
         Get
            Return m_SubCoverageRecordOnly
         End Get
         Set(value As Boolean)
            m_SubCoverageRecordOnly = value
         End Set
      End Property


#End Region

#Region " Serialization handlers "
      ''' <summary>
      ''' Before writing, each of the six description strings that is Nothing, empty or whitespace
      ''' becomes Nothing so EmitDefaultValue drops it. For example, a CoverageDeductibleDescription
      ''' of "   " and a SubCoverageDescription of "" are both left out, while " A " is sent
      ''' unchanged.
      ''' </summary>
      <OnSerializing> Friend Sub OnSerializingMethod(context As StreamingContext)
         If String.IsNullOrWhiteSpace(m_CoverageDescription) Then m_CoverageDescription = Nothing
         If String.IsNullOrWhiteSpace(m_CoverageLimitDescription) Then m_CoverageLimitDescription = Nothing
         If String.IsNullOrWhiteSpace(m_CoverageDeductibleDescription) Then m_CoverageDeductibleDescription = Nothing
         If String.IsNullOrWhiteSpace(m_SubCoverageDescription) Then m_SubCoverageDescription = Nothing
         If String.IsNullOrWhiteSpace(m_SubCoverageLimitDescription) Then m_SubCoverageLimitDescription = Nothing
         If String.IsNullOrWhiteSpace(m_SubCoverageDeductibleDescription) Then m_SubCoverageDeductibleDescription = Nothing
      End Sub

      ''' <summary>
      ''' After writing, the same six fields get String.Empty in place of Nothing, so the sender's
      ''' object keeps non-null strings. Any field that held only whitespace is now String.Empty
      ''' rather than its former text.
      ''' </summary>
      <OnSerialized> Friend Sub OnSerializedMethod(context As StreamingContext)
         If m_CoverageDescription Is Nothing Then m_CoverageDescription = String.Empty
         If m_CoverageLimitDescription Is Nothing Then m_CoverageLimitDescription = String.Empty
         If m_CoverageDeductibleDescription Is Nothing Then m_CoverageDeductibleDescription = String.Empty
         If m_SubCoverageDescription Is Nothing Then m_SubCoverageDescription = String.Empty
         If m_SubCoverageLimitDescription Is Nothing Then m_SubCoverageLimitDescription = String.Empty
         If m_SubCoverageDeductibleDescription Is Nothing Then m_SubCoverageDeductibleDescription = String.Empty
      End Sub

      ''' <summary>
      ''' After reading, descriptions the sender omitted are Nothing and are set to String.Empty, so
      ''' code on the receiving side can read all six without a null check. A new string field added
      ''' to the class needs a line in each of the three handlers to follow the same rule.
      ''' </summary>
      <OnDeserialized> Friend Sub OnDeserializedMethod(context As StreamingContext)
         If m_CoverageDescription Is Nothing Then m_CoverageDescription = String.Empty
         If m_CoverageLimitDescription Is Nothing Then m_CoverageLimitDescription = String.Empty
         If m_CoverageDeductibleDescription Is Nothing Then m_CoverageDeductibleDescription = String.Empty
         If m_SubCoverageDescription Is Nothing Then m_SubCoverageDescription = String.Empty
         If m_SubCoverageLimitDescription Is Nothing Then m_SubCoverageLimitDescription = String.Empty
         If m_SubCoverageDeductibleDescription Is Nothing Then m_SubCoverageDeductibleDescription = String.Empty
      End Sub
#End Region

   End Class
End Namespace
