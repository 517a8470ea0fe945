' Request and response bodies for creating an invoice on a policy image. The request carries the
' policy and image, a transaction type and reason, a reason category, flags for pay plan change,
' automatic transaction and cash transfer, a billing transaction type number, the old pay plan id
' and a collection of miscellaneous charges. The response returns success and an array of print
' identifiers. Its hooks leave an empty array out of the message and make sure the array is never
' Nothing once writing or reading ends.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Enums
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy

Namespace BillingService.CreateInvoice

	''' <summary>
	''' Registers MiscCharge as a known type so the serializer accepts the items of the MiscCharges
	''' collection.
	''' </summary>
	<DataContract>
    <KnownType(GetType(MiscCharge))>
	Public Class RequestData
		Inherits RequestDataBase

		<DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
		Private m_PolicyId As Integer
		Public Property PolicyId As Integer
			Get
				Return m_PolicyId
			End Get
			Set
				m_PolicyId = Value
			End Set
		End Property

		<DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)>
		Private m_PolicyImageNum As Integer
		Public Property PolicyImageNum As Integer
			Get
				Return m_PolicyImageNum
			End Get
			Set
				m_PolicyImageNum = Value
			End Set
		End Property

		<DataMember(Name:="PayPlanChange", EmitDefaultValue:=False)>
		Private m_PayPlanChange As Boolean
		Public Property PayPlanChange As Boolean
			Get
				Return m_PayPlanChange
			End Get
			Set
				m_PayPlanChange = Value
			End Set
		End Property

		''' <summary>
		''' The zero value of the enum is omitted and read back as zero, just like the integer
		''' members.
		''' </summary>
		<DataMember(Name:="TransTypeId", EmitDefaultValue:=False)>
		Private m_TransTypeId As TransType
		Public Property TransTypeId As TransType
			Get
				Return m_TransTypeId
			End Get
			Set
				m_TransTypeId = Value
			End Set
		End Property

		<DataMember(Name:="TransReasonId", EmitDefaultValue:=False)>
		Private m_TransReasonId As BaseTransReason
		Public Property TransReasonId As BaseTransReason
			Get
				Return m_TransReasonId
			End Get
			Set
				m_TransReasonId = Value
			End Set
		End Property

		<DataMember(Name:="TransReasonCategoryId", EmitDefaultValue:=False)>
		Private m_TransReasonCategoryId As Integer
		Public Property TransReasonCategoryId As Integer
			Get
				Return m_TransReasonCategoryId
			End Get
			Set
				m_TransReasonCategoryId = Value
			End Set
		End Property

		''' <summary>
		''' Only Nothing is omitted; an empty collection is not Nothing and is written as an empty
		''' element.
		''' </summary>
		<DataMember(Name:="MiscCharges", EmitDefaultValue:=False)>
		Private m_MiscCharges As InsCollection(Of MiscCharge)
		''' <summary>
		''' The getter creates an empty collection on first read, so callers can add charges without
		''' checking for Nothing. Because the serializer writes the field, reading this property
		''' before sending turns an omitted member into an empty one. On the receiver, an omitted
		''' member is also replaced with an empty collection on first read.
		''' </summary>
		Public Property MiscCharges As InsCollection(Of MiscCharge)
			Get
				If m_MiscCharges Is Nothing Then
					m_MiscCharges = New InsCollection(Of MiscCharge)()
				End If
				Return m_MiscCharges
			End Get
			Set
				m_MiscCharges = Value
			End Set
		End Property

		<DataMember(Name:="IsAutomaticTransaction", EmitDefaultValue:=False)>
		Private m_IsAutomaticTransaction As Boolean
		Public Property IsAutomaticTransaction As Boolean
			Get
				Return m_IsAutomaticTransaction
			End Get
			Set
				m_IsAutomaticTransaction = Value
			End Set
		End Property

        <DataMember(Name:="TransferCash", EmitDefaultValue:=False)>
        Private m_TransferCash As Boolean
        Public Property TransferCash As Boolean
            Get
                Return m_TransferCash
            End Get
            Set
                m_TransferCash = Value
            End Set
        End Property

        ''' <summary>
        ''' Typed here as a plain Integer, while the member of the same name in
        ''' CreateAccountBillInvoice uses the BillingTransactionType enum, so this one accepts any
        ''' number.
        ''' </summary>
        <DataMember(Name:="BillingTransactionTypeId", EmitDefaultValue:=False)>
        Private m_BillingTransactionTypeId As Integer
        Public Property BillingTransactionTypeId As Integer
            Get
                Return m_BillingTransactionTypeId
            End Get
            Set
                m_BillingTransactionTypeId = Value
            End Set
        End Property

        ''' <summary>
        ''' A zero old pay plan id is not written and is read back as zero.
        ''' </summary>
        <DataMember(Name:="OldPayplanId", EmitDefaultValue:=False)>
        Private m_OldPayplanID As Integer
        Public Property OldPayplanId As Integer
            Get
                Return m_OldPayplanID
            End Get
            Set
                m_OldPayplanID = Value
            End Set
        End Property

        Public Sub New()
		End Sub

        <OnSerializing>
        Friend Sub OnSerializingMethod(context As StreamingContext)

        End Sub

        <OnSerialized>
        Friend Sub OnSerializedMethod(context As StreamingContext)

        End Sub

        <OnDeserialized>
        Friend Sub OnDeserializedMethod(context As StreamingContext)

        End Sub

    End Class

	<DataContract>
	Public Class ResponseData
		Inherits ResponseDataBase

		<DataMember(Name:="Success", EmitDefaultValue:=False)>
		Private m_Success As Boolean
		Public Property Success As Boolean
			Get
				Return m_Success
			End Get
			Set
				m_Success = Value
			End Set
		End Property

		<DataMember(Name:="printGUIDs", EmitDefaultValue:=False)>
		Private m_printGUIDs As String()
		Public Property printGUIDs As String()
			Get
				Return m_printGUIDs
			End Get
			Set(ByVal value As String())
				m_printGUIDs = value
			End Set
		End Property


        ''' <summary>
        ''' Before writing, an empty array becomes Nothing so the element is omitted; an array that
        ''' is already Nothing stays Nothing.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)

            If m_printGUIDs IsNot Nothing AndAlso m_printGUIDs.Count = 0 Then m_printGUIDs = Nothing
        End Sub

        ''' <summary>
        ''' After writing, Nothing becomes an empty array, so a sender whose array was Nothing also
        ''' ends with an empty array.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)

            If m_printGUIDs Is Nothing Then m_printGUIDs = New String() {}
        End Sub

        ''' <summary>
        ''' An omitted element leaves the field Nothing on the receiver, and this replaces it with
        ''' an empty array so callers can loop over it without a check.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)

            If m_printGUIDs Is Nothing Then m_printGUIDs = New String() {}
        End Sub

    End Class

	<MessageContract(WrapperName:="CreateInvoice.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)
	End Class

	<MessageContract(WrapperName:="CreateInvoice.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)
	End Class

End Namespace
