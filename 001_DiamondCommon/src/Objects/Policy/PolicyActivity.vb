' Carries one transaction-history row for a policy as a serializable object, with fields bound to
' result columns by name. The row covers policy dates, premiums, agency, claim and workflow
' details. Unlike the breakout types, this class has no DataTable attribute, and many DataField
' attributes pass True as a second argument. Setters go through the base class's SetFieldValue,
' except the phone number, which uses SetFieldValue2. The three premium amounts have no setter.
' Three serialization callbacks work on the same nine string fields: they turn blank text into
' Nothing before writing, then turn Nothing back into an empty string after writing and after
' reading.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Policy

    ''' <summary>
    ''' The PolicyActivity contains the structure for the PolicyActivity below the
    ''' Policy Object for the Transaction History
    ''' </summary>
    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.example/common/objects/1.0")> _
    Public Class PolicyActivity
        Inherits InsPolicyObject

#Region " Fields "

        ''' <summary>
        ''' LOBName is not among the nine strings the serialization callbacks handle, so a Nothing
        ''' here stays Nothing and an empty string is written as an empty element.
        ''' </summary>
        <DataField("lobname", True)> _
           <DataMember(Name:="LOBName", EmitDefaultValue:=False)> _
           Protected m_LOBName As String

        ''' <summary>
        ''' Starts as String.Empty from the constructor. It is one of the nine strings normalized
        ''' around serialization.
        ''' </summary>
        <DataField("policy")> _
            <DataMember(Name:="PolicyNumber", EmitDefaultValue:=False)> _
            Protected m_PolicyNumber As String

        ''' <summary>
        ''' The constructor sets QuoteNumber empty, but the callbacks skip it. Since
        ''' EmitDefaultValue False drops only Nothing, an empty QuoteNumber is still written as an
        ''' empty element, while a blank PolicyNumber is left out.
        ''' </summary>
        <DataField("quote")> _
             <DataMember(Name:="QuoteNumber", EmitDefaultValue:=False)> _
             Protected m_QuoteNumber As String

        ''' <summary>
        ''' The InsDateTime fields get no constructor value and no lazy creation, so their getters
        ''' return Nothing until the field is loaded or set.
        ''' </summary>
        <DataField("eff_date")> _
            <DataMember(Name:="EffectiveDate", EmitDefaultValue:=False)> _
            Protected m_EffectiveDate As InsDateTime

        <DataField("teff_date")> _
           <DataMember(Name:="TransactionEffectiveDate", EmitDefaultValue:=False)> _
           Protected m_TransactionEffectiveDate As InsDateTime

        <DataField("exp_date")> _
            <DataMember(Name:="ExpirationDate", EmitDefaultValue:=False)> _
            Protected m_ExpirationDate As InsDateTime

        <DataField("legalcancel_date")> _
           <DataMember(Name:="LegalCancelDate", EmitDefaultValue:=False)> _
           Protected m_LegalCancelDate As InsDateTime

        <DataField("cancel_date")> _
           <DataMember(Name:="CancelDate", EmitDefaultValue:=False)> _
           Protected m_CancelDate As InsDateTime

        ''' <summary>
        ''' PolicyCurrentStatus, PolicyHolderName and PolicyHolderAddress all start as Nothing in a
        ''' new object. After one serialization pass they become String.Empty.
        ''' </summary>
        <DataField("policycurrentstatus", True)> _
          <DataMember(Name:="PolicyCurrentStatus", EmitDefaultValue:=False)> _
          Protected m_PolicyCurrentStatus As String

        <DataField("display_name", True)> _
          <DataMember(Name:="PolicyHolderName", EmitDefaultValue:=False)> _
          Protected m_PolicyHolderName As String

        <DataField("display_address", True)> _
          <DataMember(Name:="PolicyHolderAddress", EmitDefaultValue:=False)> _
          Protected m_PolicyHolderAddress As String

        ''' <summary>
        ''' Exposed only through a read-only property. Because the field is Protected, it changes
        ''' only through the field binding or a derived class, never through SetFieldValue.
        ''' </summary>
        <DataField("premium_fullterm", True)> _
            <DataMember(Name:="FullTermPremium", EmitDefaultValue:=False)> _
           Protected m_FullTermPremium As Decimal

        <DataField("premium_written", True)> _
            <DataMember(Name:="WrittenPremium", EmitDefaultValue:=False)> _
           Protected m_WrittenPremium As Decimal

        ''' <summary>
        ''' Stored as loaded from premium_chg_written. Nothing in this class computes it from the
        ''' written premium.
        ''' </summary>
        <DataField("premium_chg_written", True)> _
            <DataMember(Name:="ChangeInWrittenPremium", EmitDefaultValue:=False)> _
           Protected m_ChangeInWrittenPremium As Decimal

        <DataField("agencyname", True)> _
          <DataMember(Name:="AgencyName", EmitDefaultValue:=False)> _
          Protected m_AgencyName As String

        <DataField("agencyproducername", True)> _
            <DataMember(Name:="AgencyProducerName", EmitDefaultValue:=False)> _
            Protected m_AgencyProducerName As String

        ''' <summary>
        ''' A plain Date rather than InsDateTime, so an unset value is Date.MinValue. With
        ''' EmitDefaultValue False, that value is left out of the serialized output.
        ''' </summary>
        <DataField("respond_by_date")> _
            <DataMember(Name:="RespondByDate", EmitDefaultValue:=False)> _
            Protected m_RespondByDate As Date

        ''' <summary>
        ''' A zero amount equals the Decimal default, so it is omitted when serialized and reads
        ''' back as zero.
        ''' </summary>
        <DataField("current_outstanding_amount")> _
               <DataMember(Name:="CurrentOutstandingAmount", EmitDefaultValue:=False)> _
               Protected m_CurrentOutstandingAmount As Decimal

        <DataField("trans_date")> _
            <DataMember(Name:="TransactionDate", EmitDefaultValue:=False)> _
            Protected m_TransactionDate As Date

        ''' <summary>
        ''' UserName and TransactionRemarks are in the nine normalized strings. A remark of only
        ''' spaces is sent as missing and comes back as String.Empty.
        ''' </summary>
        <DataField("login_name", True)> _
          <DataMember(Name:="UserName", EmitDefaultValue:=False)> _
          Protected m_UserName As String

        <DataField("trans_remark", True)> _
         <DataMember(Name:="TransactionRemarks", EmitDefaultValue:=False)> _
         Protected m_TransactionRemarks As String

        ''' <summary>
        ''' ClaimNumber, ClaimLossType and ClaimControlStatus are normalized around serialization.
        ''' The claim dates below are plain Date values without that handling.
        ''' </summary>
        <DataField("claim_number", True)> _
           <DataMember(Name:="ClaimNumber", EmitDefaultValue:=False)> _
           Protected m_ClaimNumber As String

        <DataField("loss_date")> _
              <DataMember(Name:="LossDate", EmitDefaultValue:=False)> _
              Protected m_LossDate As Date
        <DataField("reported_date")> _
           <DataMember(Name:="ReportedDate", EmitDefaultValue:=False)> _
           Protected m_ReportedDate As Date

        <DataField("claim_loss_type", True)> _
          <DataMember(Name:="ClaimLossType", EmitDefaultValue:=False)> _
          Protected m_ClaimLossType As String

        <DataField("claim_control_status", True)> _
           <DataMember(Name:="ClaimControlStatus", EmitDefaultValue:=False)> _
           Protected m_ClaimControlStatus As String

        ''' <summary>
        ''' Not in the serialization callbacks, so a blank phone number is written as it stands.
        ''' </summary>
        <DataField("policyholder_phone_num", True)> _
      <DataMember(Name:="PolicyHolderPhoneNumber", EmitDefaultValue:=False)> _
           Protected m_PolicyHolderPhoneNumber As String

        <DataField("remarks")> _
      <DataMember(Name:="Remarks", EmitDefaultValue:=False)> _
       Protected m_Remarks As String

        ''' <summary>
        ''' A zero id is the Integer default, so it is omitted from the serialized output.
        ''' </summary>
        <DataField("from_users_id")> _
     <DataMember(Name:="FromUsersId", EmitDefaultValue:=False)> _
     Protected m_FromUsersId As Integer


        <DataField("due_date")> _
        <DataMember(Name:="DueDate", EmitDefaultValue:=False)> _
        Protected m_DueDate As Date


        <DataField("workflow_id")> _
        <DataMember(Name:="WorkflowId", EmitDefaultValue:=False)> _
        Protected m_WorkflowId As Integer


        ''' <summary>
        ''' False is the Boolean default and is omitted, which a reader sees as False again.
        ''' </summary>
        <DataField("urgent")> _
        <DataMember(Name:="Urgent", EmitDefaultValue:=False)> _
        Protected m_Urgent As Boolean

        ''' <summary>
        ''' Like the other InsDateTime fields, RollDate stays Nothing until loaded or set.
        ''' </summary>
        <DataField("roll_date")> _
     <DataMember(Name:="RollDate", EmitDefaultValue:=False)> _
     Protected m_RollDate As InsDateTime


#End Region

#Region "Constructor"

        ''' <summary>
        ''' Only these two strings are seeded. The DataContract serializer does not run constructors
        ''' when deserializing, so the OnDeserialized callback restores PolicyNumber instead.
        ''' </summary>
        Public Sub New()
            MyBase.New()
            m_PolicyNumber = String.Empty
            m_QuoteNumber = String.Empty
        End Sub

#End Region

#Region " Properties "

        Public Property LOBName() As String
            Get
                Return m_LOBName
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_LOBName, value, "LOBName")
            End Set
        End Property

        Public Property PolicyNumber() As String
            Get
                Return m_PolicyNumber
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_PolicyNumber, value, "PolicyNumber")
            End Set
        End Property

        Public Property QuoteNumber() As String
            Get
                Return m_QuoteNumber
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_QuoteNumber, value, "QuoteNumber")
            End Set
        End Property

        Public Property EffectiveDate() As InsDateTime
            Get
                Return m_EffectiveDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(Of InsDateTime)(m_EffectiveDate, value, "EffectiveDate")
            End Set
        End Property

        Public Property TransactionEffectiveDate() As InsDateTime
            Get
                Return m_TransactionEffectiveDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(Of InsDateTime)(m_TransactionEffectiveDate, value, "TransactionEffectiveDate")
            End Set
        End Property

        Public Property ExpirationDate() As InsDateTime
            Get
                Return m_ExpirationDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(Of InsDateTime)(m_ExpirationDate, value, "ExpirationDate")
            End Set
        End Property

        Public Property LegalCancelDate() As InsDateTime
            Get
                Return m_LegalCancelDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(Of InsDateTime)(m_LegalCancelDate, value, "LegalCancelDate")
            End Set
        End Property

        Public Property CancelDate() As InsDateTime
            Get
                Return m_CancelDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(Of InsDateTime)(m_CancelDate, value, "CancelDate")
            End Set
        End Property

        Public Property PolicyCurrentStatus() As String
            Get
                Return m_PolicyCurrentStatus
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_PolicyCurrentStatus, value, "PolicyCurrentStatus")
            End Set
        End Property

        Public Property PolicyHolderName() As String
            Get
                Return m_PolicyHolderName
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_PolicyHolderName, value, "PolicyHolderName")
            End Set
        End Property

        Public Property PolicyHolderAddress() As String
            Get
                Return m_PolicyHolderAddress
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_PolicyHolderAddress, value, "PolicyHolderAddress")
            End Set
        End Property

        ''' <summary>
        ''' FullTermPremium, WrittenPremium and ChangeInWrittenPremium have no setter, so callers
        ''' cannot mark them changed through SetFieldValue.
        ''' </summary>
        Public ReadOnly Property FullTermPremium() As Decimal
            Get
                Return m_FullTermPremium
            End Get
        End Property

        Public ReadOnly Property WrittenPremium() As Decimal
            Get
                Return m_WrittenPremium
            End Get

        End Property

        Public ReadOnly Property ChangeInWrittenPremium() As Decimal
            Get
                Return m_ChangeInWrittenPremium
            End Get
        End Property

        Public Property AgencyName() As String
            Get
                Return m_AgencyName
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_AgencyName, value, "AgencyName")
            End Set
        End Property

        Public Property AgencyProducerName() As String
            Get
                Return m_AgencyProducerName
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_AgencyProducerName, value, "AgencyProducerName")
            End Set
        End Property

        Public Property RespondByDate() As Date
            Get
                Return m_RespondByDate
            End Get
            Set(value As Date)
                SetFieldValue(Of Date)(m_RespondByDate, value, "RespondByDate")
            End Set
        End Property

        Public Property CurrentOutstandingAmount() As Decimal
            Get
                Return m_CurrentOutstandingAmount
            End Get
            Set(value As Decimal)
                SetFieldValue(Of Decimal)(m_CurrentOutstandingAmount, value, "CurrentOutstandingAmount")
            End Set
        End Property

        Public Property TransactionDate() As Date
            Get
                Return m_TransactionDate
            End Get
            Set(value As Date)
                SetFieldValue(Of Date)(m_TransactionDate, value, "TransactionDate")
            End Set
        End Property

        Public Property UserName() As String
            Get
                Return m_UserName
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_UserName, value, "UserName")
            End Set
        End Property

        Public Property TransactionRemarks() As String
            Get
                Return m_TransactionRemarks
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_TransactionRemarks, value, "TransactionRemarks")
            End Set
        End Property

        Public Property ClaimNumber() As String
            Get
                Return m_ClaimNumber
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_ClaimNumber, value, "ClaimNumber")
            End Set
        End Property

        Public Property LossDate() As Date
            Get
                Return m_LossDate
            End Get
            Set(value As Date)
                SetFieldValue(Of Date)(m_LossDate, value, "LossDate")
            End Set
        End Property

        Public Property ReportedDate() As Date
            Get
                Return m_ReportedDate
            End Get
            Set(value As Date)
                SetFieldValue(Of Date)(m_ReportedDate, value, "ReportedDate")
            End Set
        End Property

        Public Property ClaimLossType() As String
            Get
                Return m_ClaimLossType
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_ClaimLossType, value, "ClaimLossType")
            End Set
        End Property

        Public Property ClaimControlStatus() As String
            Get
                Return m_ClaimControlStatus
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_ClaimControlStatus, value, "ClaimControlStatus")
            End Set
        End Property

        Public Property PolicyHolderPhoneNumber() As String
            Get
                Return m_PolicyHolderPhoneNumber
            End Get
            Set(value As String)
                ' The only setter in this class that calls SetFieldValue2, passing an extra True,
                ' instead of SetFieldValue.
                SetFieldValue2(Of String)(m_PolicyHolderPhoneNumber, value, "PolicyHolderPhoneNumber", True)
            End Set
        End Property


        Public Property Remarks() As String
            Get
                Return m_Remarks
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_Remarks, value, "Remarks")
            End Set
        End Property

        Public Property FromUsersId() As Integer
            Get
                Return m_FromUsersId
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_FromUsersId, value, "FromUsersId")
            End Set
        End Property

        Public Property DueDate() As Date
            Get
                Return m_DueDate
            End Get
            Set(value As Date)
                SetFieldValue(Of Date)(m_DueDate, value, "DueDate")
            End Set
        End Property

        Public Property WorkflowId() As Integer
            Get
                Return m_WorkflowId
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_WorkflowId, value, "WorkflowId")
            End Set
        End Property

        Public Property Urgent() As Boolean
            Get
                Return m_Urgent
            End Get
            Set(value As Boolean)
                SetFieldValue(Of Boolean)(m_Urgent, value, "Urgent")
            End Set
        End Property

        Public Property RollDate() As InsDateTime
            Get
                Return m_RollDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(Of InsDateTime)(m_RollDate, value, "RollDate")
            End Set
        End Property

#End Region

#Region " Serialization "

        ''' <summary>
        ''' Prior to serialization, we force an empty string to a null
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' Runs just before the fields are written. Whitespace counts as blank too: a name of "
            ' " becomes Nothing, is omitted because of EmitDefaultValue False, and afterwards
            ' becomes String.Empty, so the spaces are lost on the sending object. The same nine
            ' fields must stay listed in all three callbacks.
            If String.IsNullOrWhiteSpace(m_PolicyNumber) Then m_PolicyNumber = Nothing
            If String.IsNullOrWhiteSpace(m_PolicyCurrentStatus) Then m_PolicyCurrentStatus = Nothing
            If String.IsNullOrWhiteSpace(m_PolicyHolderName) Then m_PolicyHolderName = Nothing
            If String.IsNullOrWhiteSpace(m_PolicyHolderAddress) Then m_PolicyHolderAddress = Nothing
            If String.IsNullOrWhiteSpace(m_UserName) Then m_UserName = Nothing
            If String.IsNullOrWhiteSpace(m_TransactionRemarks) Then m_TransactionRemarks = Nothing
            If String.IsNullOrWhiteSpace(m_ClaimNumber) Then m_ClaimNumber = Nothing
            If String.IsNullOrWhiteSpace(m_ClaimLossType) Then m_ClaimLossType = Nothing
            If String.IsNullOrWhiteSpace(m_ClaimControlStatus) Then m_ClaimControlStatus = Nothing

        End Sub

        ''' <summary>
        ''' After serialization (which may have turned our empty string into a null),
        ''' we turn the null back into a empty string
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' Restores String.Empty on the live object after writing, so code that keeps using it
            ' after serialization does not meet Nothing. A PolicyNumber of "  " goes to Nothing
            ' before writing and then to "" here.
            If m_PolicyNumber Is Nothing Then m_PolicyNumber = String.Empty
            If m_PolicyCurrentStatus Is Nothing Then m_PolicyCurrentStatus = String.Empty
            If m_PolicyHolderName Is Nothing Then m_PolicyHolderName = String.Empty
            If m_PolicyHolderAddress Is Nothing Then m_PolicyHolderAddress = String.Empty
            If m_UserName Is Nothing Then m_UserName = String.Empty
            If m_TransactionRemarks Is Nothing Then m_TransactionRemarks = String.Empty
            If m_ClaimNumber Is Nothing Then m_ClaimNumber = String.Empty
            If m_ClaimLossType Is Nothing Then m_ClaimLossType = String.Empty
            If m_ClaimControlStatus Is Nothing Then m_ClaimControlStatus = String.Empty
        End Sub

        ''' <summary>
        ''' After deserialization, we replace a null (which would have been an empty string) with an empty string.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' An omitted element leaves the field Nothing on the new object, because no
            ' constructor ran. This step turns each of the nine fields into String.Empty, matching
            ' what the sender held after OnSerialized.
            If m_PolicyNumber Is Nothing Then m_PolicyNumber = String.Empty
            If m_PolicyCurrentStatus Is Nothing Then m_PolicyCurrentStatus = String.Empty
            If m_PolicyHolderName Is Nothing Then m_PolicyHolderName = String.Empty
            If m_PolicyHolderAddress Is Nothing Then m_PolicyHolderAddress = String.Empty
            If m_UserName Is Nothing Then m_UserName = String.Empty
            If m_TransactionRemarks Is Nothing Then m_TransactionRemarks = String.Empty
            If m_ClaimNumber Is Nothing Then m_ClaimNumber = String.Empty
            If m_ClaimLossType Is Nothing Then m_ClaimLossType = String.Empty
            If m_ClaimControlStatus Is Nothing Then m_ClaimControlStatus = String.Empty
        End Sub

#End Region

    End Class

End Namespace
