' Carries the data for one print request as a data contract: ids for the policy, billing, check
' and print process, payment details, and flags such as Print and Save. Every property setter
' routes through the inherited SetFieldValue instead of assigning its backing field. Three
' serialization callbacks work together. Before writing, blank strings and empty dates become
' Nothing, so members with EmitDefaultValue False are left out. After writing, and again after
' reading, those fields are put back to String.Empty, the empty ProcessDate state and the 1/1/1800
' AddedDate placeholder, so code holding the object sees non-null values.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Printing
    ''' <summary>
    ''' Serializable and DataContract let the class travel through both the runtime serializer and
    ''' DataContractSerializer. DebuggerStepThrough makes the debugger step over these accessors
    ''' instead of into them.
    ''' </summary>
    <Global.System.Serializable, IdField(), Global.System.Diagnostics.DebuggerStepThrough(),
     DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class PrintEvent

        Inherits InsObject

        ''Constructor for PrintEvent Class
        Public Sub New()
            ' Seeds AddedDate with 1/1/1800 instead of leaving it Nothing, and the callbacks below
            ' treat exactly that value as "no date". DataContractSerializer creates objects
            ' without running constructors, so OnDeserializedMethod has to restore this
            ' placeholder itself.
            m_AddedDate = CType(#1/1/1800#, DateTime?)
        End Sub

        ''Using a name PrintEvent would have bound in a non-desirable way (Exception).
        <DataMember(Name:="PrintEvent", EmitDefaultValue:=False)>
        Protected m_PrintEvent As Integer

        ''' <summary>
        ''' The public name is how, but the backing field, the data member and the name string
        ''' handed to SetFieldValue are all PrintEvent. The serialized form and that name string
        ''' therefore do not match the property name.
        ''' </summary>
        Public Property how() As Integer
            Get
                Return Me.m_PrintEvent
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(Of Integer)(Me.m_PrintEvent, Value, "PrintEvent", True)
            End Set

        End Property

        '  not mapped in the database!
        <DataMember(Name:="BillingAccountId", EmitDefaultValue:=False)>
        Protected m_BillingAccountId As Integer

        ''This property is used to store the Billing Account Id specified via the UI
        Public Property BillingAccountId() As Integer
            Get
                Return Me.m_BillingAccountId
            End Get
            Set(ByVal Value As Integer)
                ' Like every setter here, passes the backing field, the new value, a name string
                ' and True to the inherited SetFieldValue. Here the name string matches the data
                ' member name.
                Me.SetFieldValue(Of Integer)(Me.m_BillingAccountId, Value, "BillingAccountId", True)
            End Set
        End Property

        '''' not mapped in the database!
        <DataMember(Name:="BillingActivityTypeId", EmitDefaultValue:=False)> _
        Protected m_BillingActivityTypeID As Integer
        ''' This property is used to store the Billing Activity type Id specified via the UI
        Public Property BillingActivityTypeID() As Integer
            Get
                Return Me.m_BillingActivityTypeID
            End Get
            Set(ByVal Value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_BillingActivityTypeID, Value, "BillingActivityTypeID", True)
            End Set
        End Property

        ''' <summary>
        ''' Integer members with EmitDefaultValue False are not written when they are 0. A reader
        ''' therefore cannot tell 0 from absent, and both come back as 0.
        ''' </summary>
        <DataMember(Name:="CheckId", EmitDefaultValue:=False)> _
        Protected m_CheckId As Integer

        ''This property is used to store the Check Id specified
        Public Property CheckId() As Integer
            Get
                Return Me.m_CheckId
            End Get
            Set(ByVal Value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_CheckId, Value, "CheckId", True)
            End Set
        End Property


        <DataMember(Name:="CompanyStateLOBId", EmitDefaultValue:=False)> _
        Protected m_CompanyStateLOBId As Integer

        ''This property is used to store the company state line of business id specified
        Public Property CompanyStateLOBId() As Integer
            Get
                Return Me.m_CompanyStateLOBId
            End Get
            Set(ByVal Value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_CompanyStateLOBId, Value, "CompanyStateLOBId", True)
            End Set
        End Property

        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)> _
        Protected m_PolicyId As Integer

        ''This property is used to store the Policy Id
        Public Property PolicyId() As Integer
            Get
                Return Me.m_PolicyId
            End Get
            Set(ByVal Value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_PolicyId, Value, "PolicyId", True)
            End Set
        End Property

        <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)>
        Protected m_PolicyImageNum As Integer

        ''This property is used to store the Policy Image Num
        Public Property PolicyImageNum() As Integer
            Get
                Return Me.m_PolicyImageNum
            End Get
            Set(ByVal Value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_PolicyImageNum, Value, "PolicyImageNum", True)
            End Set
        End Property

        <DataMember(Name:="PrintProcessId", EmitDefaultValue:=False)>
        Protected m_PrintProcessId As Integer

        ''This property is used to store the Print Process Id specified via the UI
        Public Property PrintProcessId() As Integer
            Get
                Return Me.m_PrintProcessId
            End Get
            Set(ByVal Value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_PrintProcessId, Value, "PrintProcessId", True)
            End Set
        End Property

        <DataMember(Name:="PrintReasonId", EmitDefaultValue:=False)>
        Protected m_PrintReasonId As Integer

        ''This property is used to store the Print Reason Id specified via the UI
        Public Property PrintReasonId() As Integer
            Get
                Return Me.m_PrintReasonId
            End Get
            Set(ByVal Value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_PrintReasonId, Value, "PrintReasonId", True)
            End Set
        End Property

        ''' <summary>
        ''' ProcessDate and AddedDate mark "no date" differently. ProcessDate uses the InsDateTime
        ''' empty and nothing states, while AddedDate uses the 1/1/1800 placeholder on a Nullable(Of
        ''' DateTime).
        ''' </summary>
        <DataMember(Name:="ProcessDate", EmitDefaultValue:=False)>
        Protected m_ProcessDate As InsDateTime
        Public Property ProcessDate() As InsDateTime
            Get
                Return Me.m_ProcessDate
            End Get
            Set(ByVal Value As InsDateTime)
                Me.SetFieldValue(Of InsDateTime)(Me.m_ProcessDate, Value, "ProcessDate", True)
            End Set
        End Property

        <DataMember(Name:="AddedDate", EmitDefaultValue:=False)> _
        Protected m_AddedDate As Nullable(Of System.DateTime)
        Public Property AddedDate() As Nullable(Of System.DateTime)
            Get
                Return Me.m_AddedDate
            End Get
            Set(ByVal Value As Nullable(Of System.DateTime))
                Me.SetFieldValue(Of Nullable(Of System.DateTime))(Me.m_AddedDate, Value, "AddedDate", True)
            End Set
        End Property


        '''' not mapped in the database!
        <DataMember(Name:="CheckNum", EmitDefaultValue:=False)>
        Protected m_CheckNum As String
        Public Property CheckNum() As String
            Get
                Return Me.m_CheckNum
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue(Of String)(Me.m_CheckNum, Value, "CheckNum", True)
            End Set
        End Property

        <DataMember(Name:="ApplyToAccount", EmitDefaultValue:=False)> _
        Protected m_ApplyToAccount As Boolean
        Public Property ApplyToAccount() As Boolean
            Get
                Return Me.m_ApplyToAccount
            End Get
            Set(ByVal Value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_ApplyToAccount, Value, "ApplyToAccount", True)
            End Set
        End Property

        ''''not mapped in the database!
        <DataMember(Name:="Amount", EmitDefaultValue:=False)> _
        Protected m_Amount As Double
        ''' <summary>
        ''' Amount is a Double while AmountDue below is a Decimal, so the two money values have
        ''' different precision and need conversion before they are compared or combined.
        ''' </summary>
        Public Property Amount() As Double
            Get
                Return Me.m_Amount
            End Get
            Set(ByVal Value As Double)
                Me.SetFieldValue(Of Double)(Me.m_Amount, Value, "Amount", True)
            End Set
        End Property


        ''''not mapped in the database!
        <DataMember(Name:="Print", EmitDefaultValue:=False)>
        Protected m_bPrint As Boolean = False

        ''This property is used to interact with the Model from the UI
        Public Property Print() As Boolean
            Get
                Return Me.m_bPrint
            End Get
            Set(ByVal Value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_bPrint, Value, "Print", True)
            End Set
        End Property

        ''''not mapped in the database!
        <DataMember(Name:="Save", EmitDefaultValue:=True)>
        Protected m_Save As Boolean = True
        ''This property is used to interact between the UI and the Model
        Public Property Save() As Boolean
            Get
                ' Save starts True, and its data member has EmitDefaultValue True, so a False
                ' value is still written. This matters because a deserialized object skips the
                ' True initializer and would read an omitted Save as False.
                Return Me.m_Save
            End Get
            Set(ByVal Value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_Save, Value, "Save", True)
            End Set
        End Property

        ''''not mapped in the database!
        <DataMember(Name:="printGUID", EmitDefaultValue:=False)>
        Protected m_printGUID As String
        Public Property printGUID() As String
            Get
                Return Me.m_printGUID
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue(Of String)(Me.m_printGUID, Value, "printGUID", True)
            End Set
        End Property

        ''' <summary>
        ''' The payment fields from here on carry DataField column mappings, unlike the members
        ''' marked as not mapped above. They are Private rather than Protected, except IsECheck.
        ''' </summary>
        <DataField("account_number")>
        <DataMember(Name:="AccountNumber", EmitDefaultValue:=False)>
        Private m_AccountNumber As String
        Public Property AccountNumber() As String
            Get
                Return Me.m_AccountNumber
            End Get
            Set(value As String)
                SetFieldValue(Of String)(Me.m_AccountNumber, value, "AccountNumber", True)
            End Set
        End Property

        <DataField("routing_number")>
        <DataMember(Name:="RoutingNumber", EmitDefaultValue:=False)>
        Private m_RoutingNumber As String
        Public Property RoutingNumber() As String
            Get
                Return Me.m_RoutingNumber
            End Get
            Set(value As String)
                SetFieldValue(Of String)(Me.m_RoutingNumber, value, "RoutingNumber", True)
            End Set
        End Property

        <DataField("bankaccounttype_id")>
        <DataMember(Name:="BankAccountType", EmitDefaultValue:=False)>
        Private m_BankAccountType As Integer
        Public Property BankAccountType() As Integer
            Get
                Return Me.m_BankAccountType
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(Me.m_BankAccountType, value, "BankAccountType", True)
            End Set
        End Property

        <DataField("is_echeck")>
        <DataMember(Name:="IsECheck", EmitDefaultValue:=False)>
        Protected m_IsECheck As Boolean
        Public Property IsECheck As Boolean
            Get
                Return Me.m_IsECheck
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(Of Boolean)(Me.m_IsECheck, value, "IsECheck", True)
            End Set
        End Property

        <DataField("credit_card_confirmation_number")>
        <DataMember(Name:="ConfirmationNumber", EmitDefaultValue:=False)>
        Private m_ConfirmationNumber As String
        Public Property ConfirmationNumber() As String
            Get
                Return Me.m_ConfirmationNumber
            End Get
            Set(value As String)
                SetFieldValue(Of String)(Me.m_ConfirmationNumber, value, "ConfirmationNumber", True)

            End Set
        End Property

        <DataField("amount_due")>
        <DataMember(Name:="AmountDue", EmitDefaultValue:=False)>
        Private m_AmountDue As Decimal
        Public Property AmountDue() As Decimal
            Get
                Return Me.m_AmountDue
            End Get
            Set(value As Decimal)
                SetFieldValue(Of Decimal)(Me.m_AmountDue, value, "AmountDue", True)
            End Set
        End Property
        <DataField("billingcash_num")>
        <DataMember(Name:="BillingCashNum", EmitDefaultValue:=False)>
        Private m_BillingCashNum As Integer
        Public Property BillingCashNum() As Integer
            Get
                Return Me.m_BillingCashNum
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(Me.m_BillingCashNum, value, "BillingCashNum", True)
            End Set
        End Property

        'set in the UI and sent from the UI to the Proxy - then the Proxy should re-save it to the DB
        <DataField("agency_id", True)>
        <DataMember(Name:="AgencyId", EmitDefaultValue:=False)>
        Private m_AgencyId As Integer
        Public Property AgencyId() As Integer
            Get
                Return Me.m_AgencyId
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(Me.m_AgencyId, value, "AgencyId", True)
            End Set
        End Property

        ''' <summary>
        ''' Nested EFT account-policy object, serialized as part of this contract and omitted when
        ''' it holds its default value.
        ''' </summary>
        <DataMember(Name:="EFTAccountPolicy", EmitDefaultValue:=False)>
        Protected m_EFTAccountPolicy As Objects.EFT.EftAccountPolicy
        Public Property EFTAccountPolicy() As Objects.EFT.EftAccountPolicy
            Get
                Return Me.m_EFTAccountPolicy
            End Get
            Set(value As Objects.EFT.EftAccountPolicy)
                SetFieldValue(Of Objects.EFT.EftAccountPolicy)(Me.m_EFTAccountPolicy, value, "EFTAccountPolicy", True)
            End Set
        End Property




        ''' <summary>
        ''' Runs just before the serializer reads the fields. Strings that are Nothing, empty or
        ''' whitespace become Nothing, and an empty ProcessDate is switched to its nothing state, so
        ''' with EmitDefaultValue False none of them are written. For example, a CheckNum of three
        ''' spaces is not emitted at all.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

            If String.IsNullOrWhiteSpace(m_CheckNum) Then
                m_CheckNum = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_printGUID) Then
                m_printGUID = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_AccountNumber) Then
                m_AccountNumber = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_ConfirmationNumber) Then
                m_ConfirmationNumber = Nothing
            End If

            If m_ProcessDate.IsEmpty Then
                m_ProcessDate.SetToNothing()
            End If
            ' Comparing a Nullable date with = yields Nothing when AddedDate is already Nothing,
            ' and If treats that as False. So this branch fires only for the exact 1/1/1800
            ' placeholder, and any other date is written unchanged.
            If m_AddedDate = #1/1/1800# Then
                m_AddedDate = Nothing
            End If
        End Sub

        ''' <summary>
        ''' Runs after writing and undoes OnSerializingMethod, so the live object keeps non-null
        ''' strings, a non-nothing ProcessDate and the AddedDate placeholder. The round trip is not
        ''' exact: a CheckNum of three spaces went to Nothing and now comes back as String.Empty.
        ''' </summary>
        <System.Runtime.Serialization.OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_CheckNum Is Nothing Then
                m_CheckNum = String.Empty
            End If

            If m_printGUID Is Nothing Then
                m_printGUID = String.Empty
            End If

            If m_AccountNumber Is Nothing Then
                m_AccountNumber = String.Empty
            End If


            If m_ConfirmationNumber Is Nothing Then
                m_ConfirmationNumber = String.Empty
            End If


            If m_ProcessDate.IsNothing Then
                m_ProcessDate.SetToEmpty()
            End If

            If m_AddedDate Is Nothing Then
                m_AddedDate = #1/1/1800#
            End If

        End Sub

        ''' <summary>
        ''' Runs after reading. Members absent from the payload, including every member the writer
        ''' omitted, leave their fields Nothing because construction is skipped, so the same
        ''' defaults as OnSerializedMethod are applied here. Without this step, a received AddedDate
        ''' would be Nothing instead of 1/1/1800, and the string properties could return Nothing.
        ''' </summary>
        <System.Runtime.Serialization.OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_CheckNum Is Nothing Then
                m_CheckNum = String.Empty
            End If

            If m_printGUID Is Nothing Then
                m_printGUID = String.Empty
            End If

            If m_AccountNumber Is Nothing Then
                m_AccountNumber = String.Empty
            End If


            If m_ConfirmationNumber Is Nothing Then
                m_ConfirmationNumber = String.Empty
            End If


            If m_ProcessDate.IsNothing Then
                m_ProcessDate.SetToEmpty()
            End If

            If m_AddedDate Is Nothing Then
                m_AddedDate = #1/1/1800#
            End If

        End Sub

    End Class


End Namespace
