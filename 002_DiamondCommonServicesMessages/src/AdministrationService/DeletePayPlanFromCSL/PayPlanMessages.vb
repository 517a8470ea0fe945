' Defines the WCF data and message contracts for the DeletePayPlanFromCSL and
' LoadBillingPayPlansForCompany operations. Each operation has DataContract payload classes, and
' MessageContract Request and Response classes that carry them through the generic RequestBase and
' ResponseBase. Every member has EmitDefaultValue False, so zero IDs and False flags are left out
' of the XML and read back as those same defaults.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace AdministrationService.DeletePayPlanFromCSL

    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' DataMember is on the private field, so the serializer reads and writes
        ''' m_BillingPayPlanId directly and does not run the property setter when deserializing; a
        ''' value of 0 is not emitted.
        ''' </summary>
        <DataMember(Name:="BillingPayPlanId", EmitDefaultValue:=False)>
        Private m_BillingPayPlanId As Integer
        Public Property BillingPayPlanId As Integer
            Get
                Return m_BillingPayPlanId
            End Get
            Set(value As Integer)
                m_BillingPayPlanId = value
            End Set
        End Property


        <DataMember(Name:="CompanyStateLobId", EmitDefaultValue:=False)>
        Private m_CompanyStateLobId As Integer
        Public Property CompanyStateLobId As Integer
            Get
                Return m_CompanyStateLobId
            End Get
            Set(value As Integer)
                m_CompanyStateLobId = value
            End Set
        End Property

    End Class

    <DataContract()> _
    Public Class ResponseData
		Inherits ResponseDataBase

        ''' <summary>
        ''' False is the default and is not emitted, so a response that says False and a response
        ''' with no flag at all both read back as False.
        ''' </summary>
        <DataMember(Name:="OperationSuccessful", EmitDefaultValue:=False)>
        Private m_OperationSuccessful As Boolean
        Public Property OperationSuccessful As Boolean
            Get
                Return m_OperationSuccessful
            End Get
            Set(value As Boolean)
                m_OperationSuccessful = value
            End Set
        End Property

        ''' <summary>
        ''' The DataContract serializer calls these three hooks before this object is serialized,
        ''' after it is serialized and after it is deserialized.
        ''' </summary>
        <OnSerializing>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        End Sub
        <OnSerialized>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        End Sub
        <OnDeserialized>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        End Sub

    End Class

	''' <summary>
	''' WrapperName sets the element that wraps the message body, so each operation's messages are
	''' told apart on the wire by these names.
	''' </summary>
	<MessageContract(WrapperName:="DeletePayPlanFromCSL.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)

	End Class

	<MessageContract(WrapperName:="DeletePayPlanFromCSL.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class

End Namespace

Namespace AdministrationService.LoadBillingPayPlansForCompany
    ''' <summary>
    ''' The three IDs travel together in one request; any that is left at 0 is omitted from the
    ''' message, so the receiver can only see it as 0.
    ''' </summary>
    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        <DataMember(Name:="CompanyStateLobId", EmitDefaultValue:=False)>
        Private m_CompanyStateLobId As Integer
        Public Property CompanyStateLobId As Integer
            Get
                Return m_CompanyStateLobId
            End Get
            Set(value As Integer)
                m_CompanyStateLobId = value
            End Set
        End Property

        <DataMember(Name:="PolicyTermId", EmitDefaultValue:=False)>
        Private m_PolicyTermId As Integer
        Public Property PolicyTermId As Integer
            Get
                Return m_PolicyTermId
            End Get
            Set(value As Integer)
                m_PolicyTermId = value
            End Set
        End Property

        <DataMember(Name:="BillMethodId", EmitDefaultValue:=False)>
        Private m_BillMethodId As Integer
        Public Property BillMethodId As Integer
            Get
                Return m_BillMethodId
            End Get
            Set(value As Integer)
                m_BillMethodId = value
            End Set
        End Property
    End Class
End Namespace
