' Request and response bodies for creating a billing notice on a policy image. The request adds a
' notice type, an optional print event, a transaction reason, an invoice data number and flags.
' Two of those flags start at True and are written whatever their value, so a False set by the
' sender still arrives. The response returns success, whether printing happened and a print
' identifier string. Its hooks drop a blank identifier from the message while keeping the field
' non-Nothing on both ends.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Enums
Imports Diamond.Common.Enums.Billing
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Printing

Namespace BillingService.CreateBillingNotice

	''' <summary>
	''' Registers PrintEvent as a known type with the serializer for this contract, so the
	''' PrintEvent member can be read and written.
	''' </summary>
	<DataContract>
    <KnownType(GetType(PrintEvent))>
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

        <DataMember(Name:="BillingNoticeTypeId", EmitDefaultValue:=False)>
        Private m_BillingNoticeTypeId As BillingNoticeType
        Public Property BillingNoticeTypeId As BillingNoticeType
            Get
                Return m_BillingNoticeTypeId
            End Get
            Set
                m_BillingNoticeTypeId = Value
            End Set
        End Property

        ''' <summary>
        ''' A Nothing print event is left out of the message and stays Nothing on the receiver.
        ''' </summary>
        <DataMember(Name:="PrintEvent", EmitDefaultValue:=False)>
        Private m_PrintEvent As PrintEvent
        Public Property PrintEvent As PrintEvent
            Get
                Return m_PrintEvent
            End Get
            Set(value As PrintEvent)
                m_PrintEvent = value
            End Set
        End Property

        ''' <summary>
        ''' The True initializer applies only to objects built with New, because the serializer runs
        ''' no initializers or constructors when reading. EmitDefaultValue True writes False
        ''' explicitly instead of omitting it, so the sender's False reaches the receiver. A message
        ''' that lacks the element leaves the field False, not True.
        ''' </summary>
        <DataMember(Name:="CreateNotice", EmitDefaultValue:=True)>
        Private m_CreateNotice As Boolean = True
        Public Property CreateNotice As Boolean
            Get
                Return m_CreateNotice
            End Get
            Set(value As Boolean)
                m_CreateNotice = value
            End Set
        End Property

        ''' <summary>
        ''' Follows the same pattern as CreateNotice: a new instance starts at True, and both values
        ''' are always written.
        ''' </summary>
        <DataMember(Name:="DeleteFutureNotice", EmitDefaultValue:=True)>
        Private m_DeleteFutureNotice As Boolean = True
        Public Property DeleteFutureNotice As Boolean
            Get
                Return m_DeleteFutureNotice
            End Get
            Set(value As Boolean)
                m_DeleteFutureNotice = value
            End Set
        End Property

		<DataMember(Name:="TransactionReasonId", EmitDefaultValue:=False)>
		Private m_TransactionReasonId As BaseTransReason
		Public Property TransactionReasonId As BaseTransReason
			Get
				Return m_TransactionReasonId
			End Get
			Set(value As BaseTransReason)
				m_TransactionReasonId = value
			End Set
		End Property

		''' <summary>
		''' Unlike the two flags above, this one starts at False and appears in the message only
		''' when True.
		''' </summary>
		<DataMember(Name:="ByPassProcessPrint", EmitDefaultValue:=False)>
		Private m_ByPassProcessPrint As Boolean
		Public Property ByPassProcessPrint As Boolean
			Get
				Return m_ByPassProcessPrint
			End Get
			Set(value As Boolean)
				m_ByPassProcessPrint = value
			End Set
		End Property

        <DataMember(Name:="BillingInvoiceDataNum", EmitDefaultValue:=False)>
        Private m_BillingInvoiceDataNum As Integer
        Public Property BillingInvoiceDataNum As Integer
            Get
                Return m_BillingInvoiceDataNum
            End Get
            Set(value As Integer)
                m_BillingInvoiceDataNum = value
            End Set
        End Property

        Public Sub New()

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

		<DataMember(Name:="printGUID", EmitDefaultValue:=False)>
		Private m_printGUID As String
		Public Property printGUID As String
			Get
				Return m_printGUID
			End Get
			Set
				m_printGUID = Value
			End Set
		End Property

        ''' <summary>
        ''' False is omitted and read back as False, so an absent element means the notice was not
        ''' reported as printed.
        ''' </summary>
        <DataMember(Name:="HasPrinted", EmitDefaultValue:=False)>
        Private m_HasPrinted As Boolean
        Public Property HasPrinted As Boolean
            Get
                Return m_HasPrinted
            End Get
            Set(value As Boolean)
                m_HasPrinted = value
            End Set
        End Property

        ''' <summary>
        ''' Just before writing, an empty or whitespace identifier becomes Nothing, so the element
        ''' is dropped from the message.
        ''' </summary>
        <OnSerializing>
		Friend Sub OnSerializingMethod(context As StreamingContext)

			If String.IsNullOrWhiteSpace(m_printGUID) Then m_printGUID = Nothing
		End Sub

		''' <summary>
		''' After writing, String.Empty goes back in place of Nothing; a value of " " therefore ends
		''' as "" on the sender.
		''' </summary>
		<OnSerialized>
		Friend Sub OnSerializedMethod(context As StreamingContext)

			If m_printGUID Is Nothing Then m_printGUID = String.Empty
		End Sub

		''' <summary>
		''' A missing element leaves the field Nothing after reading, and this replaces it with
		''' String.Empty.
		''' </summary>
		<OnDeserialized>
		Friend Sub OnDeserializedMethod(context As StreamingContext)

			If m_printGUID Is Nothing Then m_printGUID = String.Empty
		End Sub
	End Class

    <MessageContract(WrapperName:="CreateBillingNotice.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="CreateBillingNotice.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
