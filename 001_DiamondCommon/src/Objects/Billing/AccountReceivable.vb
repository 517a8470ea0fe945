Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Namespace Objects.Billing
  ''' <summary>
  ''' The class carries both Serializable and DataContract. The data contract writer sends only the
  ''' members tagged DataMember, under the Name given in each tag.
  ''' </summary>
  <Serializable()> _
  <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
  <Diamond.Common.Attributes.DataTable("Connection_Company", "BillingAcctReceivable", Nothing, New String() {"policy_id", "renewal_ver"})> _
  Public Class AccountReceivable
    Inherits InsTableObject
    Public Sub New()
      MyBase.New()
    End Sub

    ''' <summary>
    ''' With EmitDefaultValue False, a value of 0 is left out of the message and reads back as 0, so
    ''' zero and absent look the same on the wire. The same holds for every numeric and Boolean
    ''' member below.
    ''' </summary>
    <DataField("policy_id")>
    <DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
    Protected m_PolicyId As Integer
    ''' <summary>
    ''' Gets or sets the value of PolicyId.
    ''' </summary>
    Public Property PolicyId() As Integer
      Get
        Return m_PolicyId
      End Get
      Set(value As Integer)
        SetFieldValue(m_PolicyId, [value], NameOf(PolicyId), True)
      End Set
    End Property

    <DataField("totalcash")>
    <DataMember(Name:="TotalCash", EmitDefaultValue:=False)>
    Protected m_TotalCash As Decimal
    ''' <summary>
    ''' Gets or sets the value of TotalCash.
    ''' </summary>
    Public Property TotalCash() As Decimal
      Get
        Return m_TotalCash
      End Get
      Set(value As Decimal)
        ' The property name is a string literal here instead of NameOf, so renaming the property
        ' will not update it; keep the two in step.
        SetFieldValue(m_TotalCash, [value], "TotalCash", True)
      End Set
    End Property

    <DataField("total_outstanding")>
    <DataMember(Name:="TotalOutstanding", EmitDefaultValue:=False)>
    Protected m_TotalOutstanding As Decimal
    ''' <summary>
    ''' Gets or sets the value of TotalOutstanding.
    ''' </summary>
    Public Property TotalOutstanding() As Decimal
      Get
        Return m_TotalOutstanding
      End Get
      Set(value As Decimal)
        SetFieldValue(m_TotalOutstanding, [value], NameOf(TotalOutstanding), True)
      End Set
    End Property

    <DataField("current_schg_outstanding")>
    <DataMember(Name:="CurrentSchgOutstanding", EmitDefaultValue:=False)>
    Protected m_CurrentSchgOutstanding As Decimal
    ''' <summary>
    ''' Gets or sets the value of CurrentSchgOutstanding.
    ''' </summary>
    Public Property CurrentSchgOutstanding() As Decimal
      Get
        Return m_CurrentSchgOutstanding
      End Get
      Set(value As Decimal)
        SetFieldValue(m_CurrentSchgOutstanding, [value], NameOf(CurrentSchgOutstanding), True)
      End Set
    End Property

    <DataField("total_schg_waived")>
    <DataMember(Name:="TotalSchgWaived", EmitDefaultValue:=False)>
    Protected m_TotalSchgWaived As Decimal
    ''' <summary>
    ''' Gets or sets the value of TotalSchgWaived.
    ''' </summary>
    Public Property TotalSchgWaived() As Decimal
      Get
        Return m_TotalSchgWaived
      End Get
      Set(value As Decimal)
        SetFieldValue(m_TotalSchgWaived, [value], NameOf(TotalSchgWaived), True)
      End Set
    End Property

    <DataField("current_premium_paid")>
    <DataMember(Name:="CurrentPremiumPaid", EmitDefaultValue:=False)>
    Protected m_CurrentPremiumPaid As Decimal
    ''' <summary>
    ''' Gets or sets the value of CurrentPremiumPaid.
    ''' </summary>
    Public Property CurrentPremiumPaid() As Decimal
      Get
        Return m_CurrentPremiumPaid
      End Get
      Set(value As Decimal)
        ' The property name is a literal here, not NameOf, so it must be edited by hand if the
        ' property is renamed.
        SetFieldValue(m_CurrentPremiumPaid, [value], "CurrentPremiumPaid", True)
      End Set
    End Property

    <DataField("future_premium_outstanding")>
    <DataMember(Name:="FuturePremiumOutstanding", EmitDefaultValue:=False)>
    Protected m_FuturePremiumOutstanding As Decimal
    ''' <summary>
    ''' Gets or sets the value of FuturePremiumOutstanding.
    ''' </summary>
    Public Property FuturePremiumOutstanding() As Decimal
      Get
        Return m_FuturePremiumOutstanding
      End Get
      Set(value As Decimal)
        SetFieldValue(m_FuturePremiumOutstanding, [value], NameOf(FuturePremiumOutstanding), True)
      End Set
    End Property

    <DataField("total_mchg_waived")>
    <DataMember(Name:="TotalMchgWaived", EmitDefaultValue:=False)>
    Protected m_TotalMchgWaived As Decimal
    ''' <summary>
    ''' Gets or sets the value of TotalMchgWaived.
    ''' </summary>
    Public Property TotalMchgWaived() As Decimal
      Get
        Return m_TotalMchgWaived
      End Get
      Set(value As Decimal)
        SetFieldValue(m_TotalMchgWaived, [value], NameOf(TotalMchgWaived), True)
      End Set
    End Property

    <DataField("premium_future_written")>
    <DataMember(Name:="PremiumFutureWritten", EmitDefaultValue:=False)>
    Protected m_PremiumFutureWritten As Decimal
    ''' <summary>
    ''' Gets or sets the value of PremiumFutureWritten.
    ''' </summary>
    Public Property PremiumFutureWritten() As Decimal
      Get
        Return m_PremiumFutureWritten
      End Get
      Set(value As Decimal)
        SetFieldValue(m_PremiumFutureWritten, [value], NameOf(PremiumFutureWritten), True)
      End Set
    End Property

    <DataField("current_schg_paid")>
    <DataMember(Name:="CurrentSchgPaid", EmitDefaultValue:=False)>
    Protected m_CurrentSchgPaid As Decimal
    ''' <summary>
    ''' Gets or sets the value of CurrentSchgPaid.
    ''' </summary>
    Public Property CurrentSchgPaid() As Decimal
      Get
        Return m_CurrentSchgPaid
      End Get
      Set(value As Decimal)
        SetFieldValue(m_CurrentSchgPaid, [value], NameOf(CurrentSchgPaid), True)
      End Set
    End Property

    <DataField("total_premium_billed")>
    <DataMember(Name:="TotalPremiumBilled", EmitDefaultValue:=False)>
    Protected m_TotalPremiumBilled As Decimal
    ''' <summary>
    ''' Gets or sets the value of TotalPremiumBilled.
    ''' </summary>
    Public Property TotalPremiumBilled() As Decimal
      Get
        Return m_TotalPremiumBilled
      End Get
      Set(value As Decimal)
        SetFieldValue(m_TotalPremiumBilled, [value], NameOf(TotalPremiumBilled), True)
      End Set
    End Property

    <DataField("future_schg_outstanding")>
    <DataMember(Name:="FutureSchgOutstanding", EmitDefaultValue:=False)>
    Protected m_FutureSchgOutstanding As Decimal
    ''' <summary>
    ''' Gets or sets the value of FutureSchgOutstanding.
    ''' </summary>
    Public Property FutureSchgOutstanding() As Decimal
      Get
        Return m_FutureSchgOutstanding
      End Get
      Set(value As Decimal)
        SetFieldValue(m_FutureSchgOutstanding, [value], NameOf(FutureSchgOutstanding), True)
      End Set
    End Property

    <DataField("current_mchg_paid")>
    <DataMember(Name:="CurrentMchgPaid", EmitDefaultValue:=False)>
    Protected m_CurrentMchgPaid As Decimal
    ''' <summary>
    ''' Gets or sets the value of CurrentMchgPaid.
    ''' </summary>
    Public Property CurrentMchgPaid() As Decimal
      Get
        Return m_CurrentMchgPaid
      End Get
      Set(value As Decimal)
        SetFieldValue(m_CurrentMchgPaid, [value], NameOf(CurrentMchgPaid), True)
      End Set
    End Property

    <DataField("total_premium_waived")>
    <DataMember(Name:="TotalPremiumWaived", EmitDefaultValue:=False)>
    Protected m_TotalPremiumWaived As Decimal
    ''' <summary>
    ''' Gets or sets the value of TotalPremiumWaived.
    ''' </summary>
    Public Property TotalPremiumWaived() As Decimal
      Get
        Return m_TotalPremiumWaived
      End Get
      Set(value As Decimal)
        SetFieldValue(m_TotalPremiumWaived, [value], NameOf(TotalPremiumWaived), True)
      End Set
    End Property

    <DataField("future_mchg_outstanding")>
    <DataMember(Name:="FutureMchgOutstanding", EmitDefaultValue:=False)>
    Protected m_FutureMchgOutstanding As Decimal
    ''' <summary>
    ''' Gets or sets the value of FutureMchgOutstanding.
    ''' </summary>
    Public Property FutureMchgOutstanding() As Decimal
      Get
        Return m_FutureMchgOutstanding
      End Get
      Set(value As Decimal)
        SetFieldValue(m_FutureMchgOutstanding, [value], NameOf(FutureMchgOutstanding), True)
      End Set
    End Property

    <DataField("premium_written")>
    <DataMember(Name:="PremiumWritten", EmitDefaultValue:=False)>
    Protected m_PremiumWritten As Decimal
    ''' <summary>
    ''' Gets or sets the value of PremiumWritten.
    ''' </summary>
    Public Property PremiumWritten() As Decimal
      Get
        Return m_PremiumWritten
      End Get
      Set(value As Decimal)
        SetFieldValue(m_PremiumWritten, [value], NameOf(PremiumWritten), True)
      End Set
    End Property

    <DataField("current_premium_outstanding")>
    <DataMember(Name:="CurrentPremiumOutstanding", EmitDefaultValue:=False)>
    Protected m_CurrentPremiumOutstanding As Decimal
    ''' <summary>
    ''' Gets or sets the value of CurrentPremiumOutstanding.
    ''' </summary>
    Public Property CurrentPremiumOutstanding() As Decimal
      Get
        Return m_CurrentPremiumOutstanding
      End Get
      Set(value As Decimal)
        SetFieldValue(m_CurrentPremiumOutstanding, [value], NameOf(CurrentPremiumOutstanding), True)
      End Set
    End Property

    <DataField("unapplied_cash")>
    <DataMember(Name:="UnappliedCash", EmitDefaultValue:=False)>
    Protected m_UnappliedCash As Decimal
    ''' <summary>
    ''' Gets or sets the value of UnappliedCash.
    ''' </summary>
    Public Property UnappliedCash() As Decimal
      Get
        Return m_UnappliedCash
      End Get
      Set(value As Decimal)
        SetFieldValue(m_UnappliedCash, [value], NameOf(UnappliedCash), True)
      End Set
    End Property

    <DataField("renewal_ver")>
    <DataMember(Name:="RenewalVer", EmitDefaultValue:=False)>
    Protected m_RenewalVer As Integer
    ''' <summary>
    ''' Gets or sets the value of RenewalVer.
    ''' </summary>
    Public Property RenewalVer() As Integer
      Get
        Return m_RenewalVer
      End Get
      Set(value As Integer)
        SetFieldValue(m_RenewalVer, [value], NameOf(RenewalVer), True)
      End Set
    End Property

    <DataField("current_mchg_outstanding")>
    <DataMember(Name:="CurrentMchgOutstanding", EmitDefaultValue:=False)>
    Protected m_CurrentMchgOutstanding As Decimal
    ''' <summary>
    ''' Gets or sets the value of CurrentMchgOutstanding.
    ''' </summary>
    Public Property CurrentMchgOutstanding() As Decimal
      Get
        Return m_CurrentMchgOutstanding
      End Get
      Set(value As Decimal)
        SetFieldValue(m_CurrentMchgOutstanding, [value], NameOf(CurrentMchgOutstanding), True)
      End Set
    End Property

    <DataField("future_premium_waived")>
    <DataMember(Name:="FuturePremiumWaived", EmitDefaultValue:=False)>
    Protected m_FuturePremiumWaived As Decimal
    ''' <summary>
    ''' Gets or sets the value of FuturePremiumWaived.
    ''' </summary>
    Public Property FuturePremiumWaived() As Decimal
      Get
        Return m_FuturePremiumWaived
      End Get
      Set(value As Decimal)
        SetFieldValue(m_FuturePremiumWaived, [value], NameOf(FuturePremiumWaived), True)
      End Set
    End Property

    <DataField("amount_to_renew")>
    <DataMember(Name:="AmountToRenew", EmitDefaultValue:=False)>
    Protected m_AmountToRenew As Decimal
    ''' <summary>
    ''' Gets or sets the value of AmountToRenew.
    ''' </summary>
    Public Property AmountToRenew() As Decimal
      Get
        Return m_AmountToRenew
      End Get
      Set(value As Decimal)
        SetFieldValue(m_AmountToRenew, [value], NameOf(AmountToRenew), True)
      End Set
    End Property

    ''' <summary>
    ''' A False value is omitted from the message and reads back as False.
    ''' </summary>
    <DataField("is_renewal_cancellation_valid")>
    <DataMember(Name:="IsRenewalCancellationValid", EmitDefaultValue:=False)>
    Protected m_IsRenewalCancellationValid As Boolean
    ''' <summary>
    ''' Gets or sets the value of IsRenewalCancellationValid (SR1205).
    ''' </summary>
    Public Property IsRenewalCancellationValid As Boolean
      Get
        Return m_IsRenewalCancellationValid
      End Get
      Set(value As Boolean)
        SetFieldValue(m_IsRenewalCancellationValid, [value], NameOf(IsRenewalCancellationValid), True)
      End Set
    End Property

    ''' <summary>
    ''' CurrentPolicy has no DataField, so this class ties it to no BillingAcctReceivable column; it
    ''' only travels in the data contract.
    ''' </summary>
    <DataMember(Name:="CurrentPolicy", EmitDefaultValue:=False)>
    Protected m_CurrentPolicy As String = String.Empty
    ''' <summary>
    ''' Gets policy id of current renewal.
    ''' </summary>
    Public Property CurrentPolicy() As String
      Get
        Return m_CurrentPolicy
      End Get
      Set(value As String)
        SetFieldValue(m_CurrentPolicy, [value], NameOf(CurrentPolicy), True)
      End Set
    End Property

    <DataField("policy_number_suffix", True)>
    <DataMember(Name:="PolicyNumberSuffix", EmitDefaultValue:=False)>
    Protected m_PolicyNumberSuffix As String = String.Empty
    ''' <summary>
    ''' Gets or sets the value of PolicyNumberSuffix.
    ''' </summary>
    Public Property PolicyNumberSuffix() As String
      Get
        Return m_PolicyNumberSuffix
      End Get
      Set(value As String)
        SetFieldValue(m_PolicyNumberSuffix, [value], NameOf(PolicyNumberSuffix), True)
      End Set
    End Property

#Region "Serialization"
    ''' <summary>
    ''' Method responsible for converting empty string values to null string values.
    ''' </summary>
    <OnSerializing()>
    Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
      ' Whitespace-only text counts as empty here. A value of "   " is dropped from the message,
      ' and after OnSerializedMethod the live object holds String.Empty, not the spaces.
      If String.IsNullOrWhiteSpace(m_CurrentPolicy) Then
        ' Nothing together with EmitDefaultValue False leaves CurrentPolicy out of the message.
        ' The field is set directly, not through the property setter.
        m_CurrentPolicy = Nothing
      End If
    End Sub

    ''' <summary>
    ''' Method responsible for converting null string values to empty string values.
    ''' </summary>
    <OnSerialized()>
    Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
      ' This runs after the write, so the object in memory goes back to String.Empty. Otherwise
      ' callers reading CurrentPolicy after serializing would get Nothing.
      If m_CurrentPolicy Is Nothing Then
        m_CurrentPolicy = String.Empty
      End If
    End Sub

    ''' <summary>
    ''' Method responsible for converting null string values to empty string values.
    ''' </summary>
    <OnDeserialized()>
    Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
      ' This is the receiving side of the same rule: an omitted CurrentPolicy becomes
      ' String.Empty, so readers see an empty string, never Nothing.
      If m_CurrentPolicy Is Nothing Then
        m_CurrentPolicy = String.Empty
      End If
    End Sub

#End Region

  End Class
End Namespace
