' Models a bank account used for EFT: account and routing numbers, bank and branch numbers, holder
' name, account type, transaction type, deduction day, usage type, prenote flag and claim payee
' id. Each field sits beside its public property, and most carry a DataField column. AccountId is
' an IdValue created on first read, and every setter delegates to the inherited SetFieldValue with
' True as the last argument. The three serialization callbacks cover the six string fields and
' must stay in step: blanks are set to Nothing before writing, then become String.Empty again
' after writing and after reading.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.EFT
	<DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
	<Serializable()> _
 <DataTable("Connection_Company", "EftAccount", "eftaccount_id", "eftaccount_id")> _
 Public Class EftAccount
		Inherits InsTableObject

#Region "Private Methods"

		''' <summary>
		''' Six string fields are handled here. A new string field needs adding to all three
		''' callbacks; otherwise a blank value is written instead of omitted, and after reading it
		''' may stay Nothing.
		''' </summary>
		<OnSerializing()> _
		Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
			If String.IsNullOrWhiteSpace(Me.m_AccountNumber) Then Me.m_AccountNumber = Nothing
			If String.IsNullOrWhiteSpace(Me.m_RoutingNumber) Then Me.m_RoutingNumber = Nothing
			If String.IsNullOrWhiteSpace(Me.m_TempAccountNumber) Then Me.m_TempAccountNumber = Nothing
			If String.IsNullOrWhiteSpace(Me.m_BranchNumber) Then Me.m_BranchNumber = Nothing
			If String.IsNullOrWhiteSpace(Me.m_BankNumber) Then Me.m_BankNumber = Nothing
			If String.IsNullOrWhiteSpace(Me.m_BankAccountHolderName) Then Me.m_BankAccountHolderName = Nothing
		End Sub

		''' <summary>
		''' Puts String.Empty back after serialization so the object keeps non-Nothing strings. An
		''' AccountNumber of "   " comes out as String.Empty.
		''' </summary>
		<OnSerialized()> _
		Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
			If Me.m_AccountNumber Is Nothing Then Me.m_AccountNumber = String.Empty
			If Me.m_RoutingNumber Is Nothing Then Me.m_RoutingNumber = String.Empty
			If Me.m_TempAccountNumber Is Nothing Then Me.m_TempAccountNumber = String.Empty
			If Me.m_BranchNumber Is Nothing Then Me.m_BranchNumber = String.Empty
			If Me.m_BankNumber Is Nothing Then Me.m_BankNumber = String.Empty
			If Me.m_BankAccountHolderName Is Nothing Then Me.m_BankAccountHolderName = String.Empty
		End Sub

		''' <summary>
		''' Any of the six strings omitted from the input is Nothing at this point and is set to
		''' String.Empty.
		''' </summary>
		<OnDeserialized()> _
		Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
			If Me.m_AccountNumber Is Nothing Then Me.m_AccountNumber = String.Empty
			If Me.m_RoutingNumber Is Nothing Then Me.m_RoutingNumber = String.Empty
			If Me.m_TempAccountNumber Is Nothing Then Me.m_TempAccountNumber = String.Empty
			If Me.m_BranchNumber Is Nothing Then Me.m_BranchNumber = String.Empty
			If Me.m_BankNumber Is Nothing Then Me.m_BankNumber = String.Empty
			If Me.m_BankAccountHolderName Is Nothing Then Me.m_BankAccountHolderName = String.Empty
		End Sub
#End Region

#Region "Properties"

		<DataMember(Name:="AccountId", EmitDefaultValue:=False), DataField("eftaccount_id")> _
		Private m_AccountId As IdValue
		''' <summary>
		''' The getter creates an empty IdValue when the field is Nothing, so callers never receive
		''' Nothing. That creation assigns the field directly and does not go through SetFieldValue.
		''' </summary>
		Public Property AccountId As IdValue
			Get
				If Me.m_AccountId Is Nothing Then Me.m_AccountId = New IdValue()
				Return Me.m_AccountId
			End Get
			Set(ByVal value As IdValue)
				MyBase.SetFieldValue(Me.m_AccountId, value, NameOf(Me.AccountId), True)
			End Set
		End Property

		''' <summary>
		''' The field has no initializer, so it stays Nothing until it is set or goes through a
		''' serialization round trip. The callbacks are what turn it into String.Empty.
		''' </summary>
		<DataMember(Name:="AccountNumber", EmitDefaultValue:=False), DataField("account_number")> _
		Private m_AccountNumber As String
		Public Property AccountNumber() As String
			Set(ByVal Value As String)
				MyBase.SetFieldValue(Me.m_AccountNumber, Value, "AccountNumber", True)
			End Set
			Get
				Return Me.m_AccountNumber
			End Get
		End Property

		<DataMember(Name:="RoutingNumber", EmitDefaultValue:=False), DataField("routing_number")> _
		Private m_RoutingNumber As String
		Public Property RoutingNumber() As String
			Set(ByVal value As String)
				MyBase.SetFieldValue(Me.m_RoutingNumber, value, "RoutingNumber", True)
			End Set
			Get
				Return Me.m_RoutingNumber
			End Get
		End Property

		<DataMember(Name:="BankAccountType", EmitDefaultValue:=False), DataField("bankaccounttype_id")> _
		Private m_BankAccountType As Integer
		Public Property BankAccountType() As Integer
			Set(ByVal value As Integer)
				MyBase.SetFieldValue(Me.m_BankAccountType, value, "BankAccountType", True)
			End Set
			Get
				Return Me.m_BankAccountType
			End Get
		End Property

		<DataMember(Name:="EftTransactionType", EmitDefaultValue:=False), DataField("efttransactiontype_id")> _
		Private m_EftTransactionType As Integer
		Public Property EftTransactionType() As Integer
			Set(ByVal value As Integer)
				MyBase.SetFieldValue(Me.m_EftTransactionType, value, "EftTransactionType", True)
			End Set
			Get
				Return Me.m_EftTransactionType
			End Get
		End Property

		''' <summary>
		''' A plain Integer with no range check in this class. A zero is omitted from serialized
		''' output.
		''' </summary>
		<DataMember(Name:="DeductionDay", EmitDefaultValue:=False), DataField("deduction_day")> _
		Private m_DeductionDay As Integer
		Public Property DeductionDay() As Integer
			Set(ByVal Value As Integer)
				MyBase.SetFieldValue(Me.m_DeductionDay, Value, "DeductionDay", True)
			End Set
			Get
				Return Me.m_DeductionDay
			End Get
		End Property

		''' <summary>
		''' Mapped to the tempacctnum column. The callbacks handle it like the other strings.
		''' </summary>
		<DataMember(Name:="TempAccountNumber", EmitDefaultValue:=False), DataField("tempacctnum")> _
		Private m_TempAccountNumber As String
		Public Property TempAccountNumber() As String
			Set(ByVal Value As String)
				MyBase.SetFieldValue(Me.m_TempAccountNumber, Value, "TempAccountNumber", True)
			End Set
			Get
				Return Me.m_TempAccountNumber
			End Get
		End Property

		''' <summary>
		''' Unlike the neighbouring fields, this one has no DataField attribute. It is a contract
		''' member with no column mapping declared here.
		''' </summary>
		<DataMember(Name:="PolicyImageNumber", EmitDefaultValue:=False)> _
		Private m_PolicyImageNumber As Integer
		Public Property PolicyImageNumber() As Integer
			Set(ByVal Value As Integer)
				MyBase.SetFieldValue(Me.m_PolicyImageNumber, Value, "PolicyImageNumber", True)
			End Set
			Get
				Return Me.m_PolicyImageNumber
			End Get
		End Property

		<DataMember(Name:="IsECheck", EmitDefaultValue:=False), DataField("is_echeck")> _
		Protected m_IsECheck As Boolean
		''' <summary>
		''' Marked Obsolete in favour of EFTAccountUsageType. It still reads and writes its own
		''' is_echeck field, and nothing in this class keeps the two values in step.
		''' </summary>
		<Obsolete("Use the EFTAccountUsageType property instead.  EFTAccountUsageType = DCE.EFT.AccountUsageType.ECheck.  This property will be removed from the system in the 528 release.")>
		Public Property IsECheck() As Boolean
			Set(ByVal Value As Boolean)
				MyBase.SetFieldValue(Me.m_IsECheck, Value, "IsECheck", True)
			End Set
			Get
				Return Me.m_IsECheck
			End Get
		End Property

		''' <summary>
		''' Stored as a Byte mapped to eftaccountusagetype_id. The class holds the raw number and
		''' does not check it against any enum.
		''' </summary>
		<DataMember(Name:="EFTAccountUsageType", EmitDefaultValue:=False), DataField("eftaccountusagetype_id")> _
		Private m_EFTAccountUsageType As Byte
		Public Property EFTAccountUsageType() As Byte
			Set(ByVal Value As Byte)
				MyBase.SetFieldValue(Me.m_EFTAccountUsageType, Value, "EFTAccountUsageType", True)
			End Set
			Get
				Return Me.m_EFTAccountUsageType
			End Get
		End Property

		<DataMember(Name:="BankNumber", EmitDefaultValue:=False), DataField("bank_number")> _
		Protected m_BankNumber As String
		Public Property BankNumber() As String
			Set(ByVal Value As String)
				MyBase.SetFieldValue(Me.m_BankNumber, Value, "BankNumber", True)
			End Set
			Get
				Return Me.m_BankNumber
			End Get
		End Property

		<DataMember(Name:="BranchNumber", EmitDefaultValue:=False), DataField("branch_number")> _
		Protected m_BranchNumber As String
		Public Property BranchNumber() As String
			Set(ByVal Value As String)
				MyBase.SetFieldValue(Me.m_BranchNumber, Value, "BranchNumber", True)
			End Set
			Get
				Return Me.m_BranchNumber
			End Get
		End Property

		''' <summary>
		''' With EmitDefaultValue:=False, a False value is omitted from output and reads back as
		''' False.
		''' </summary>
		<DataMember(Name:="GeneratePrenote", EmitDefaultValue:=False), DataField("generate_prenote")> _
		Protected m_GeneratePrenote As Boolean
		Public Property GeneratePrenote() As Boolean
			Set(ByVal Value As Boolean)
				MyBase.SetFieldValue(Me.m_GeneratePrenote, Value, "GeneratePrenote", True)
			End Set
			Get
				Return Me.m_GeneratePrenote
			End Get
		End Property

		<DataMember(Name:="BankAccountHolderName", EmitDefaultValue:=False), DataField("bank_account_holder_name")> _
		Private m_BankAccountHolderName As String
		Public Property BankAccountHolderName() As String
			Set(ByVal value As String)
				MyBase.SetFieldValue(Me.m_BankAccountHolderName, value, "BankAccountHolderName", True)
			End Set
			Get
				Return Me.m_BankAccountHolderName
			End Get
		End Property

		''' <summary>
		''' The DataField here passes an extra True argument that the other fields do not pass.
		''' </summary>
		<DataMember(Name:="ClaimPayeeId", EmitDefaultValue:=False), DataField("claimpayee_id", True)> _
		Private m_ClaimPayeeId As Integer
		Public Property ClaimPayeeId As Integer
			Get
				Return Me.m_ClaimPayeeId
			End Get
			Set(value As Integer)
				MyBase.SetFieldValue(Me.m_ClaimPayeeId, value, "ClaimPayeeId", True)
			End Set
		End Property

#End Region

	End Class
End Namespace
