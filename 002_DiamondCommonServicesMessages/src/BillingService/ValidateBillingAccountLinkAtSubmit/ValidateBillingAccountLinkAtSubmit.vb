' Messages for validating a billing account link at submit. The request carries TransactionData,
' and the response returns a success flag.
Imports System.Runtime.Serialization
Imports System.ServiceModel


Namespace BillingService.ValidateBillingAccountLinkAtSubmit

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

#Region "Declarations"

        <DataMember(Name:="TransactionData", EmitDefaultValue:=False)>
        Private m_TransactionData As Common.Objects.Billing.TransactionData

#End Region

#Region "Properties"

        Public Property TransactionData() As Objects.Billing.TransactionData

            Get

                ' Creates TransactionData on first read so callers can set its fields directly.
                ' The field stays Nothing, and is omitted from the message, only when it is never
                ' read or assigned.
                If m_TransactionData Is Nothing Then

                    m_TransactionData = New Common.Objects.Billing.TransactionData

                End If

                Return m_TransactionData

            End Get
            Set
                m_TransactionData = Value
            End Set


        End Property

#End Region

    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region "Declarations"

        ''' <summary>
        ''' A False result is not written and is read back as False, the same as a missing flag.
        ''' </summary>
        <DataMember(Name:="Success", EmitDefaultValue:=False)>
        Private m_Success As Boolean

#End Region

#Region "Properties"

        Public Property Success() As Boolean
            Get
                Return Me.m_Success
            End Get
            Set
                Me.m_Success = value
            End Set
        End Property

#End Region

    End Class

    <MessageContract(WrapperName:="ValidateBillingAccountLinkAtSubmit.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="ValidateBillingAccountLinkAtSubmit.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class


End Namespace
