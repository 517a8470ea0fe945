' Maps one row of the BillingAdjustment table, keyed on billingadjustment_id, to a data contract
' object. Every property setter routes through the base class SetFieldValue with the property name
' instead of assigning its field directly. Three serialization callbacks work as a set around the
' one string field, Dscr. Before writing, a blank Dscr becomes Nothing so EmitDefaultValue leaves
' it out. After writing or reading, Nothing is turned back into an empty string.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Namespace Objects.Billing

  <Serializable()> _
  <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
  <Diamond.Common.Attributes.DataTable("Connection_Company", "BillingAdjustment", "billingadjustment_id", New String() {"billingadjustment_id"})> _
  Public Class Adjustment
    Inherits InsObject
    Public Sub New()
      MyBase.New()
    End Sub

    ''' <summary>
    ''' Each field carries two names: a DataField column name for the table mapping and a DataMember
    ''' name for the wire contract. The two can differ, as override_dscr and Dscr do below.
    ''' </summary>
    <DataField("billingchargescreditstype_id")>
    <DataMember(Name:="BillingChargesCreditsTypeId", EmitDefaultValue:=False)>
    Private m_BillingChargesCreditsTypeId As Integer

    ''' <summary>
    ''' Gets or sets the value of BillingChargesCreditsTypeId.
    ''' </summary>
    Public Property BillingChargesCreditsTypeId() As Integer
      Get
        Return m_BillingChargesCreditsTypeId
      End Get
      Set(ByVal value As Integer)
        SetFieldValue(Of Integer)(m_BillingChargesCreditsTypeId, value, NameOf(BillingChargesCreditsTypeId), True)
      End Set
    End Property

    <DataField("billingcashtype_id")>
    <DataMember(Name:="BillingCashTypeId", EmitDefaultValue:=False)>
    Private m_BillingCashTypeId As Integer

    ''' <summary>
    ''' Gets or sets the value of BillingCashTypeId.
    ''' </summary>
    Public Property BillingCashTypeId() As Integer
      Get
        Return m_BillingCashTypeId
      End Get
      Set(ByVal value As Integer)
        SetFieldValue(Of Integer)(m_BillingCashTypeId, value, NameOf(BillingCashTypeId), True)
      End Set
    End Property

    ''' <summary>
    ''' Starts as an empty string rather than Nothing. The callbacks below restore that state
    ''' outside of serialization.
    ''' </summary>
    <DataField("override_dscr")>
    <DataMember(Name:="Dscr", EmitDefaultValue:=False)>
    Private m_Dscr As String = String.Empty
    Public Property Dscr() As String
      Get
        Return m_Dscr
      End Get
      Set(ByVal value As String)
        SetFieldValue(Of String)(m_Dscr, value, NameOf(Dscr), True)
      End Set
    End Property

    ''' <summary>
    ''' This is the column the DataTable attribute names as both identity and key, so its value
    ''' decides which row the object stands for.
    ''' </summary>
    <DataField("billingadjustment_id")>
    <DataMember(Name:="BillingAdjustmentId", EmitDefaultValue:=False)>
    Private m_BillingAdjustmentId As Integer
    Public Property BillingAdjustmentId() As Integer
      Get
        Return m_BillingAdjustmentId
      End Get
      Set(ByVal value As Integer)
        SetFieldValue(Of Integer)(m_BillingAdjustmentId, value, NameOf(BillingAdjustmentId), True)
      End Set
    End Property

    <DataField("status")>
    <DataMember(Name:="Status", EmitDefaultValue:=False)>
    Protected m_Status As Boolean

    Public Property Status() As Boolean
      Get
        Return m_Status
      End Get
      Set(ByVal value As Boolean)
        SetFieldValue(Of Boolean)(m_Status, value, NameOf(Status), True)
      End Set
    End Property

    <DataField("show_policy_control_for_account_bill")>
    <DataMember(Name:="ShowPolicyControl", EmitDefaultValue:=False)>
    Protected m_ShowPolicyControl As Boolean
    ''' <summary>
    ''' Gets or sets the value of ShowPolicyControl.
    ''' </summary>
    Public Property ShowPolicyControl() As Boolean
      Get
        Return m_ShowPolicyControl
      End Get
      Set(ByVal value As Boolean)
        SetFieldValue(Of Boolean)(m_ShowPolicyControl, value, NameOf(ShowPolicyControl), True)
      End Set
    End Property

#Region "Serialization"
    ''' <summary>
    ''' Method responsible for converting empty string values to null string values.
    ''' </summary>
    <OnSerializing()>
    Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
      ' Whitespace counts as blank. For example, a Dscr of "   " is set to Nothing here, so no
      ' Dscr member is emitted.
      If String.IsNullOrWhiteSpace(m_Dscr) Then
        m_Dscr = Nothing
      End If

    End Sub

    ''' <summary>
    ''' Method responsible for converting null string values to empty string values.
    ''' </summary>
    <OnSerialized()>
    Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
      ' Undoes the change made before writing. A whitespace-only Dscr therefore comes back as an
      ' empty string, not its original spaces.
      If m_Dscr Is Nothing Then
        m_Dscr = String.Empty
      End If

    End Sub

    ''' <summary>
    ''' Method responsible for converting null string values to empty string values.
    ''' </summary>
    <OnDeserialized()>
    Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
      ' DataContractSerializer does not run field initializers, so a payload without Dscr would
      ' leave the field Nothing. This step brings it back to empty.
      If m_Dscr Is Nothing Then
        m_Dscr = String.Empty
      End If

    End Sub

#End Region

  End Class
End Namespace
