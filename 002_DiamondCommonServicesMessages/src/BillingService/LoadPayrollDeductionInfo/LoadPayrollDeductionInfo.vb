' Messages for loading the payroll deduction account of a policy. The request sends a PolicyId,
' and the response returns a success flag and a PayrollDeductionAccount.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.PayrollDeduction

Namespace BillingService.LoadPayrollDeductionInfo

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

#Region "Declarations"

        ''' <summary>
        ''' A PolicyId of 0 is left out of the message and read back as 0.
        ''' </summary>
        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
        Private m_PolicyId As Integer

#End Region

#Region "Properties"

        Public Property PolicyId() As Integer
            Get
                Return m_PolicyId
            End Get
            Set
                m_PolicyId = Value
            End Set
        End Property

#End Region

    End Class
    
    <DataContract()>
    <KnownType(GetType(PayrollDeductionAccount))>
    Public Class ResponseData
        Inherits ResponseDataBase


#Region "Declarations"

        <DataMember(Name:="Success", EmitDefaultValue:=False)>
        Private m_Success As Boolean

        <DataMember(Name:="PayrollDeductionAccount", EmitDefaultValue:=False)>
        Private m_PayrollDeductionAccount As PayrollDeductionAccount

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

        Public Property PayrollDeductionAccount() As PayrollDeductionAccount

            Get

                ' Creates an empty account on first read, so the getter never returns Nothing. A
                ' received response that lacks the element therefore still yields a new, empty
                ' account here instead of Nothing, and Success is the only flag this response
                ' carries.
                If m_PayrollDeductionAccount Is Nothing Then

                    m_PayrollDeductionAccount = New PayrollDeductionAccount

                End If

                Return Me.m_PayrollDeductionAccount

            End Get
            Set
                Me.m_PayrollDeductionAccount = value
            End Set
        End Property

#End Region

    End Class

    <MessageContract(WrapperName:="LoadPayrollDeductionInfo.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class


    <MessageContract(WrapperName:="LoadPayrollDeductionInfo.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class


End Namespace
