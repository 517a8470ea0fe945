' Message types for the conversion billing balance call. RequestData carries a policy id, a
' current balance, a current due date and a renewal version, and ResponseData returns only a
' success flag. Request and Response bind these data classes to WCF message contracts using the
' wrapper names in their attributes. All members omit default values on the wire, so a receiver
' can't tell an unset field from one holding its default.
Imports System.Runtime.Serialization
Imports System.Security.Permissions
Imports System.ServiceModel
Imports Diamond.Common.Enums.Printing
Imports Diamond.Common.Services

Namespace BillingService.ConversionBillingBalance

	<DataContract()>
	Public Class RequestData
		Inherits RequestDataBase

        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)> Private m_PolicyId As Int32
        Public Property [PolicyId] As Int32
            Get
                Return Me.m_PolicyId
            End Get
            Set(ByVal value As Int32)
                Me.m_PolicyId = value
            End Set
        End Property

        ''' <summary>
        ''' A balance of exactly 0 counts as the default and is not written, so the receiver reads 0
        ''' from the missing member as well.
        ''' </summary>
        <DataMember(Name:="CurrentBalance", EmitDefaultValue:=False)> Private m_CurrentBalance As Decimal
		Public Property [CurrentBalance] As Decimal
			Get
				Return Me.m_CurrentBalance
			End Get
			Set(ByVal value As Decimal)
				Me.m_CurrentBalance = value
			End Set
		End Property

        <DataMember(Name:="CurrentDueDate", EmitDefaultValue:=False)> Private m_CurrentDueDate As Common.Objects.InsDateTime
        Public Property [CurrentDueDate] As Common.Objects.InsDateTime
            Get
                Return Me.m_CurrentDueDate
            End Get
            Set(ByVal value As Common.Objects.InsDateTime)
                Me.m_CurrentDueDate = value
            End Set
        End Property

        <DataMember(Name:="RenewalVer", EmitDefaultValue:=False)> Private m_RenewalVer As Int32
        Public Property [RenewalVer] As Int32
            Get
                Return Me.m_RenewalVer
            End Get
            Set(ByVal value As Int32)
                Me.m_RenewalVer = value
            End Set
        End Property

    End Class
End Namespace

Namespace BillingService.ConversionBillingBalance

	<DataContract()>
	Public Class ResponseData
		Inherits ResponseDataBase

		''' <summary>
		''' Success False is likewise never written, so a failed result and an absent flag both read
		''' as False.
		''' </summary>
		<DataMember(Name:="Success", EmitDefaultValue:=False)> Private m_Success As Boolean
		Public Property [Success] As Boolean
			Get
				Return Me.m_Success
			End Get
			Set(ByVal value As Boolean)
				Me.m_Success = value
			End Set
		End Property


    End Class
End Namespace

Namespace BillingService.ConversionBillingBalance

	<MessageContract(WrapperName:="ConversionBillingBalance.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)


	End Class
End Namespace

Namespace BillingService.ConversionBillingBalance

	<MessageContract(WrapperName:="ConversionBillingBalance.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class
End Namespace
