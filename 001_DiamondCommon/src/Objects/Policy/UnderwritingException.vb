' Holds one underwriting exception row of a policy image. It carries integer ids, reason texts,
' remarks, a grade and an override rule, each mapped to a column by DataField and to a wire name
' by DataMember, plus a child list of UnderwritingExceptionReason items. Setters go through
' SetFieldValue instead of assigning fields, and the getters for the number and the reason list
' create empty objects on first read. Three serialization callbacks leave blank strings out of
' serialized output while keeping them non-null in memory.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Policy
  <Serializable()> _
  <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
  <DataTable("Connection_Company", "UnderwritingException", "", New String() {"policy_id", "policyimage_num", "underwritingexception_num"})> _
  Partial Public Class UnderwritingException
    Inherits InsPolicyDetailTableObject

    'Regular field 
    <DataField("underwritingexception_num")> _
    <DataMember(Name:="UnderwritingExceptionNum", EmitDefaultValue:=False)> _
    Private m_UnderwritingExceptionNum As IdValue

    <DataField("nonbounderror_id")> _
    <DataMember(Name:="NonBoundErrorId", EmitDefaultValue:=False)> _
    Private m_NonBoundErrorId As Integer

    <DataField("nonbounderror_reason")> _
    <DataMember(Name:="NonBoundErrorReason", EmitDefaultValue:=False)> _
    Private m_NonBoundErrorReason As String = String.Empty

    <DataField("snowballerror_id")> _
    <DataMember(Name:="SnowballErrorId", EmitDefaultValue:=False)> _
    Private m_SnowballErrorId As Integer

    <DataField("snowballerror_reason")> _
    <DataMember(Name:="SnowballErrorReason", EmitDefaultValue:=False)> _
    Private m_SnowballErrorReason As String = String.Empty

    <DataField("geocodeoverride_id")> _
    <DataMember(Name:="GeoCodeOverrideId", EmitDefaultValue:=False)> _
    Private m_GeoCodeOverrideId As Integer

    <DataField("manualreview_id")> _
    <DataMember(Name:="ManualReviewId", EmitDefaultValue:=False)> _
    Private m_ManualReviewId As Integer

    <DataField("remarks")> _
    <DataMember(Name:="Remarks", EmitDefaultValue:=False)> _
    Private m_Remarks As String = String.Empty

    <DataField("issueexception_id")> _
    <DataMember(Name:="IssueExceptionId", EmitDefaultValue:=False)> _
    Private m_IssueExceptionId As Integer

    <DataField("losshistoryrequired_id")> _
    <DataMember(Name:="LossHistoryRequiredId", EmitDefaultValue:=False)> _
    Protected m_LossHistoryRequiredId As Integer

    <DataField("geocoderequired_id")> _
    <DataMember(Name:="GeoCodeRequiredId", EmitDefaultValue:=False)> _
    Protected m_GeoCodeRequiredId As Integer

    <DataField("creditscorerequired_id")> _
    <DataMember(Name:="CreditScoreRequiredId", EmitDefaultValue:=False)> _
    Protected m_CreditScoreRequiredId As Integer

    <DataField("underwriting_grade")> _
    <DataMember(Name:="Grade", EmitDefaultValue:=False)> _
    Protected m_Grade As Integer

    <DataField("override_uwrule")> _
    <DataMember(Name:="OverrideUnderwritingRule", EmitDefaultValue:=False)> _
    Protected m_OverrideUnderwritingRule As Integer

    ' Other properties
    <NonSerialized()> _
    Private m_Children As Children(Of UnderwritingException)
    ''' <summary>
    ''' Has a DataMember but no DataField, so the reason list is serialized but is not a column of
    ''' the UnderwritingException table; it is reached as a child through Children instead.
    ''' </summary>
    <DataMember(Name:="Reasons", EmitDefaultValue:=False)>
    Private m_Reasons As InsCollection(Of UnderwritingExceptionReason)

    Public Sub New()
      
    End Sub

#Region "Properties"
    Public Property UnderwritingExceptionNum() As IdValue
      Get
        ' Created on first read, so the getter never returns Nothing, even when no number has been
        ' assigned or the member was omitted from serialized input.
        If m_UnderwritingExceptionNum Is Nothing Then
          m_UnderwritingExceptionNum = New IdValue
        End If
        Return m_UnderwritingExceptionNum
      End Get
      Set(ByVal Value As IdValue)
        ' Assignment passes the backing field, the new value and the property name to
        ' SetFieldValue, as every setter in this class does, instead of writing the field
        ' directly.
        Me.SetFieldValue(Of IdValue)(m_UnderwritingExceptionNum, Value, "UnderwritingExceptionNum", True)
      End Set
    End Property

    Public Property NonBoundErrorId() As Integer
      Get
        ' Unset integer ids read as 0, the Integer default; with EmitDefaultValue False a 0 is
        ' also left out of serialized output and reads back as 0.
        Return m_NonBoundErrorId
      End Get
      Set(ByVal Value As Integer)
        Me.SetFieldValue(Of Integer)(m_NonBoundErrorId, Value, "NonBoundErrorId", True)
      End Set
    End Property

    Public Property NonBoundErrorReason() As String
      Get
        ' Starts as String.Empty from the field initializer; the callbacks below keep it from
        ' staying Nothing.
        Return m_NonBoundErrorReason
      End Get
      Set(ByVal Value As String)
        Me.SetFieldValue(Of String)(m_NonBoundErrorReason, Value, "NonBoundErrorReason", True)
      End Set
    End Property

    Public Property SnowballErrorId() As Integer
      Get
        Return m_SnowballErrorId
      End Get
      Set(ByVal Value As Integer)
        Me.SetFieldValue(Of Integer)(m_SnowballErrorId, Value, "SnowballErrorId", True)
      End Set
    End Property

    Public Property SnowballErrorReason() As String
      Get
        Return m_SnowballErrorReason
      End Get
      Set(ByVal Value As String)
        Me.SetFieldValue(Of String)(m_SnowballErrorReason, Value, "SnowballErrorReason", True)
      End Set
    End Property

    Public Property GeoCodeOverrideId() As Integer
      Get
        Return m_GeoCodeOverrideId
      End Get
      Set(ByVal Value As Integer)
        Me.SetFieldValue(Of Integer)(m_GeoCodeOverrideId, Value, "GeoCodeOverrideId", True)
      End Set
    End Property

    Public Property ManualReviewId() As Integer
      Get
        Return m_ManualReviewId
      End Get
      Set(ByVal Value As Integer)
        Me.SetFieldValue(Of Integer)(m_ManualReviewId, Value, "ManualReviewId", True)
      End Set
    End Property

    Public Property Remarks() As String
      Get
        Return m_Remarks
      End Get
      Set(ByVal Value As String)
        Me.SetFieldValue(Of String)(m_Remarks, Value, "Remarks", True)
      End Set
    End Property

    Public Property IssueExceptionId() As Integer
      Get
        Return m_IssueExceptionId
      End Get
      Set(ByVal Value As Integer)
        Me.SetFieldValue(Of Integer)(m_IssueExceptionId, Value, "IssueExceptionId", True)
      End Set
    End Property

    Public Property LossHistoryRequiredId() As Integer
      Get
        Return m_LossHistoryRequiredId
      End Get
      Set(ByVal Value As Integer)
        Me.SetFieldValue(Of Integer)(m_LossHistoryRequiredId, Value, "LossHistoryRequiredId", True)
      End Set
    End Property

    Public Property GeoCodeRequiredId() As Integer
      Get
        Return m_GeoCodeRequiredId
      End Get
      Set(ByVal Value As Integer)
        Me.SetFieldValue(Of Integer)(m_GeoCodeRequiredId, Value, "GeoCodeRequiredId", True)
      End Set
    End Property

    Public Property CreditScoreRequiredId() As Integer
      Get
        Return m_CreditScoreRequiredId
      End Get
      Set(ByVal Value As Integer)
        Me.SetFieldValue(Of Integer)(m_CreditScoreRequiredId, Value, "CreditScoreRequiredId", True)
      End Set
    End Property

    Public Property Grade() As Integer
      Get
        Return m_Grade
      End Get
      Set(ByVal Value As Integer)
        Me.SetFieldValue(Of Integer)(m_Grade, Value, "Grade", True)
      End Set
    End Property

    Public Property OverrideUnderwritingRule() As Integer
      Get
        Return m_OverrideUnderwritingRule
      End Get
      Set(ByVal Value As Integer)
        Me.SetFieldValue(Of Integer)(m_OverrideUnderwritingRule, Value, "OverrideUnderwritingRule", True)
      End Set
    End Property

#Region "Children"
    Public Property Reasons() As InsCollection(Of UnderwritingExceptionReason)
      Get
        ' Lazily created like UnderwritingExceptionNum, so callers can add reasons without first
        ' checking for Nothing.
        If m_Reasons Is Nothing Then
          m_Reasons = New InsCollection(Of UnderwritingExceptionReason)()
        End If
        Return m_Reasons
      End Get
      Set(ByVal Value As InsCollection(Of UnderwritingExceptionReason))
        ' Unlike the scalar setters, this one passes False as the last SetFieldValue argument, as
        ' the Coverage and collection setters of UnscheduledPersonalPropertyCoverage also do.
        Me.SetFieldValue(Of InsCollection(Of UnderwritingExceptionReason))(m_Reasons, Value, "Reasons", False)
      End Set
    End Property

    Public Overrides ReadOnly Property Children() As Children
      Get
        ' Built once per instance and cached; the field is NonSerialized and has no DataMember, so
        ' after deserialization it is Nothing and is rebuilt here on first access.
        If m_Children Is Nothing Then
          ' Hands the base class's Children to the new list, then registers Reasons on top of it.
          m_Children = New Children(Of UnderwritingException)(MyBase.Children)
          ' Registers Reasons with a getter and a setter lambda; the getter goes through the
          ' Reasons property, so reading the child through this entry also creates the collection
          ' when the field is Nothing.
          m_Children.Add(Of InsCollection(Of UnderwritingExceptionReason))("Reasons", Function(x As UnderwritingException) x.Reasons, Sub(x As UnderwritingException, y As InsCollection(Of UnderwritingExceptionReason)) x.Reasons = y)
        End If
        Return m_Children
      End Get
    End Property

#End Region

#End Region
#Region "Method"
#Region "Callbacks"
    ''' <summary>
    ''' Before serialization, blank or whitespace-only reasons and remarks are set to Nothing so
    ''' EmitDefaultValue False leaves them out; for example Remarks = "  " is written with no
    ''' Remarks member at all.
    ''' </summary>
    <OnSerializing()>
    Friend Sub OnSerializingMethod(context As System.Runtime.Serialization.StreamingContext)
      If String.IsNullOrWhiteSpace(m_NonBoundErrorReason) Then
        m_NonBoundErrorReason = Nothing
      End If

      If String.IsNullOrWhiteSpace(m_SnowballErrorReason) Then
        m_SnowballErrorReason = Nothing
      End If

      If String.IsNullOrWhiteSpace(m_Remarks) Then
        m_Remarks = Nothing
      End If

    End Sub

    ''' <summary>
    ''' After serialization, puts String.Empty back in any string the previous callback cleared, so
    ''' the live object holds no Nothing strings again; a whitespace-only value such as "  "
    ''' therefore ends up as String.Empty once the object has been serialized.
    ''' </summary>
    <OnSerialized()>
    Friend Sub OnSerializedMethod(context As System.Runtime.Serialization.StreamingContext)
      If m_NonBoundErrorReason Is Nothing Then
        m_NonBoundErrorReason = String.Empty
      End If

      If m_SnowballErrorReason Is Nothing Then
        m_SnowballErrorReason = String.Empty
      End If

      If m_Remarks Is Nothing Then
        m_Remarks = String.Empty
      End If

    End Sub

    ''' <summary>
    ''' Deserialization does not run field initializers, so members omitted from the input arrive as
    ''' Nothing; this restores String.Empty to match a newly constructed object.
    ''' </summary>
    <OnDeserialized()>
    Friend Sub OnDeserializedMethod(context As System.Runtime.Serialization.StreamingContext)
      If m_NonBoundErrorReason Is Nothing Then
        m_NonBoundErrorReason = String.Empty
      End If

      If m_SnowballErrorReason Is Nothing Then
        m_SnowballErrorReason = String.Empty
      End If

      If m_Remarks Is Nothing Then
        m_Remarks = String.Empty
      End If

    End Sub

#End Region

#End Region

  End Class
End Namespace
