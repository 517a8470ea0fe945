' Carries a billing inquiry answer for a policy as plain settable values. These are the amounts
' due, to renew, to reinstate and outstanding, the due date, the policy and cancellation dates,
' the policyholder name and address, the policy number, state, company id, a status code and three
' Boolean flags. Nothing here computes or checks one value against another; every setter passes
' the field, the value and the property name to the inherited SetFieldValue. The class declares no
' DataLoader or DataTable mapping. Its serialization hooks are empty, so unset strings stay
' Nothing and unset dates keep the Date default.
Imports System.Runtime.Serialization

Namespace Objects.IntegrationServices
  Public Class CustomBillingInquiry
    Inherits Objects.InsObject

    ''' <summary>
    ''' Sets no defaults: strings start as Nothing, amounts at 0, flags at False, and dates at
    ''' 1/1/0001 00:00, the value of an unassigned Date.
    ''' </summary>
    Public Sub New()
      MyBase.New()
    End Sub

#Region " Public Properties "

    <DataMember(Name:="AmountDue", EmitDefaultValue:=False)>
    Protected m_AmountDue As Decimal
    Public Property AmountDue() As Decimal
      Get
        Return Me.m_AmountDue
      End Get
      Set(ByVal Value As Decimal)
        Me.SetFieldValue(Me.m_AmountDue, Value, NameOf(Me.AmountDue), True)
      End Set
    End Property

    ''' <summary>
    ''' A plain Date rather than InsDateTime, so there is no empty or nothing state; an unset due
    ''' date reads as Date.MinValue, and callers must test for that value themselves.
    ''' </summary>
    <DataMember(Name:="DueDate", EmitDefaultValue:=False)>
    Protected m_DueDate As Date
    Public Property DueDate() As Date
      Get
        Return Me.m_DueDate
      End Get
      Set(ByVal Value As Date)
        Me.SetFieldValue(Me.m_DueDate, Value, NameOf(Me.DueDate), True)
      End Set
    End Property

    <DataMember(Name:="AmountToRenew", EmitDefaultValue:=False)>
    Protected m_AmountToRenew As Decimal
    Public Property AmountToRenew() As Decimal
      Get
        Return Me.m_AmountToRenew
      End Get
      Set(ByVal Value As Decimal)
        Me.SetFieldValue(Me.m_AmountToRenew, Value, NameOf(Me.AmountToRenew), True)
      End Set
    End Property

    <DataMember(Name:="AmountToReinstate", EmitDefaultValue:=False)>
    Protected m_AmountToReinstate As Decimal
    Public Property AmountToReinstate() As Decimal
      Get
        Return Me.m_AmountToReinstate
      End Get
      Set(ByVal Value As Decimal)
        Me.SetFieldValue(Me.m_AmountToReinstate, Value, NameOf(Me.AmountToReinstate), True)
      End Set
    End Property

    ''' <summary>
    ''' The data member, field and property all use the spelling Oustanding, and callers must match
    ''' it. The value is whatever the caller sets; nothing here adds AmountDue, AmountToRenew and
    ''' AmountToReinstate to produce it.
    ''' </summary>
    <DataMember(Name:="TotalAmountOustanding", EmitDefaultValue:=False)>
    Protected m_TotalAmountOustanding As Decimal
    Public Property TotalAmountOustanding() As Decimal
      Get
        Return Me.m_TotalAmountOustanding
      End Get
      Set(ByVal Value As Decimal)
        Me.SetFieldValue(Me.m_TotalAmountOustanding, Value, NameOf(Me.TotalAmountOustanding), True)
      End Set
    End Property

    <DataMember(Name:="PolicyholderName", EmitDefaultValue:=False)>
    Protected m_PolicyholderName As String
    Public Property PolicyholderName() As String
      Get
        Return Me.m_PolicyholderName
      End Get
      Set(ByVal Value As String)
        Me.SetFieldValue(Me.m_PolicyholderName, Value, NameOf(Me.PolicyholderName), True)
      End Set
    End Property

    <DataMember(Name:="PolicyholderAddress", EmitDefaultValue:=False)>
    Protected m_PolicyholderAddress As String
    Public Property PolicyholderAddress() As String
      Get
        Return Me.m_PolicyholderAddress
      End Get
      Set(ByVal Value As String)
        Me.SetFieldValue(Me.m_PolicyholderAddress, Value, NameOf(Me.PolicyholderAddress), True)
      End Set
    End Property

    <DataMember(Name:="PolicyNumber", EmitDefaultValue:=False)>
    Protected m_PolicyNumber As String
    Public Property PolicyNumber() As String
      Get
        Return Me.m_PolicyNumber
      End Get
      Set(ByVal Value As String)
        Me.SetFieldValue(Me.m_PolicyNumber, Value, NameOf(Me.PolicyNumber), True)
      End Set
    End Property

    <DataMember(Name:="State", EmitDefaultValue:=False)>
    Protected m_State As String
    Public Property State() As String
      Get
        Return Me.m_State
      End Get
      Set(ByVal Value As String)
        Me.SetFieldValue(Me.m_State, Value, NameOf(Me.State), True)
      End Set
    End Property

    <DataMember(Name:="CompanyId", EmitDefaultValue:=False)>
    Protected m_CompanyId As Integer
    Public Property CompanyId() As Integer
      Get
        Return Me.m_CompanyId
      End Get
      Set(ByVal Value As Integer)
        Me.SetFieldValue(Me.m_CompanyId, Value, NameOf(Me.CompanyId), True)
      End Set
    End Property

    ''' <summary>
    ''' The status is kept as a bare Integer code, and this class does not interpret it.
    ''' </summary>
    <DataMember(Name:="PolicyCurrentStatusCode", EmitDefaultValue:=False)>
    Protected m_PolicyCurrentStatusCode As Integer
    Public Property PolicyCurrentStatusCode() As Integer
      Get
        Return Me.m_PolicyCurrentStatusCode
      End Get
      Set(ByVal Value As Integer)
        Me.SetFieldValue(Me.m_PolicyCurrentStatusCode, Value, NameOf(Me.PolicyCurrentStatusCode), True)
      End Set
    End Property

    <DataMember(Name:="PolicyEffectiveDate", EmitDefaultValue:=False)>
    Protected m_PolicyEffectiveDate As Date
    Public Property PolicyEffectiveDate() As Date
      Get
        Return Me.m_PolicyEffectiveDate
      End Get
      Set(ByVal Value As Date)
        Me.SetFieldValue(Me.m_PolicyEffectiveDate, Value, NameOf(Me.PolicyEffectiveDate), True)
      End Set
    End Property

    <DataMember(Name:="PolicyExpirationDate", EmitDefaultValue:=False)>
    Protected m_PolicyExpirationDate As Date
    Public Property PolicyExpirationDate() As Date
      Get
        Return Me.m_PolicyExpirationDate
      End Get
      Set(ByVal Value As Date)
        Me.SetFieldValue(Me.m_PolicyExpirationDate, Value, NameOf(Me.PolicyExpirationDate), True)
      End Set
    End Property

    ''' <summary>
    ''' The three cancellation dates are separate Date values; no order is enforced among them or
    ''' against PolicyEffectiveDate and PolicyExpirationDate.
    ''' </summary>
    <DataMember(Name:="LegalCancelDate", EmitDefaultValue:=False)>
    Protected m_LegalCancelDate As Date
    Public Property LegalCancelDate() As Date
      Get
        Return Me.m_LegalCancelDate
      End Get
      Set(ByVal Value As Date)
        Me.SetFieldValue(Me.m_LegalCancelDate, Value, NameOf(Me.LegalCancelDate), True)
      End Set
    End Property

    <DataMember(Name:="FinalCancelDate", EmitDefaultValue:=False)>
    Protected m_FinalCancelDate As Date
    Public Property FinalCancelDate() As Date
      Get
        Return Me.m_FinalCancelDate
      End Get
      Set(ByVal Value As Date)
        Me.SetFieldValue(Me.m_FinalCancelDate, Value, NameOf(Me.FinalCancelDate), True)
      End Set
    End Property

    <DataMember(Name:="CancelledDate", EmitDefaultValue:=False)>
    Protected m_CancelledDate As Date
    Public Property CancelledDate() As Date
      Get
        Return Me.m_CancelledDate
      End Get
      Set(ByVal Value As Date)
        Me.SetFieldValue(Me.m_CancelledDate, Value, NameOf(Me.CancelledDate), True)
      End Set
    End Property

    ''' <summary>
    ''' The three flags default to False and change only when a caller sets them; none is derived
    ''' from the amounts or dates above.
    ''' </summary>
    <DataMember(Name:="CanAcceptPayment", EmitDefaultValue:=False)>
    Protected m_CanAcceptPayment As Boolean
    Public Property CanAcceptPayment() As Boolean
      Get
        Return Me.m_CanAcceptPayment
      End Get
      Set(ByVal Value As Boolean)
        Me.SetFieldValue(Me.m_CanAcceptPayment, Value, NameOf(Me.CanAcceptPayment), True)
      End Set
    End Property

    <DataMember(Name:="IsDownPayment", EmitDefaultValue:=False)>
    Protected m_IsDownPayment As Boolean
    Public Property IsDownPayment() As Boolean
      Get
        Return Me.m_IsDownPayment
      End Get
      Set(ByVal Value As Boolean)
        Me.SetFieldValue(Me.m_IsDownPayment, Value, NameOf(Me.IsDownPayment), True)
      End Set
    End Property

    <DataMember(Name:="DoNotReinstate", EmitDefaultValue:=False)>
    Protected m_DoNotReinstate As Boolean
    Public Property DoNotReinstate() As Boolean
      Get
        Return Me.m_DoNotReinstate
      End Get
      Set(ByVal Value As Boolean)
        Me.SetFieldValue(Me.m_DoNotReinstate, Value, NameOf(Me.DoNotReinstate), True)
      End Set
    End Property

#End Region

#Region " Serialization Events "

    ''' <summary>
    ''' This hook is empty, unlike the commission classes, so nothing is blanked before writing and
    ''' String.Empty values are written as they are.
    ''' </summary>
    <OnSerializing()>
    Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
    End Sub

    <OnSerialized()>
    Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
    End Sub

    ''' <summary>
    ''' Also empty, so members missing from the input stay Nothing, 0, False or Date.MinValue after
    ''' reading; callers should not assume PolicyholderName or PolicyNumber is non-Nothing.
    ''' </summary>
    <OnDeserialized()>
    Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
    End Sub

#End Region

  End Class
End Namespace
