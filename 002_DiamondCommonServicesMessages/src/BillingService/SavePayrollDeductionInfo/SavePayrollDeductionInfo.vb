' Messages for saving a payroll deduction account. The request carries the account along with a
' SavePolicyAndImageLinkTables flag and a PolicyImageNum value, and the response reports success.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.PayrollDeduction

Namespace BillingService.SavePayrollDeductionInfo

    <DataContract()>
    <KnownType(GetType(PayrollDeductionAccount))>
    Public Class RequestData
        Inherits RequestDataBase

#Region "Declarations"

        ''' <summary>
        ''' Serialized under the name PayrollDeductionAccount, while the property is named
        ''' PayrollDeduction.
        ''' </summary>
        <DataMember(Name:="PayrollDeductionAccount", EmitDefaultValue:=False)>
        Private m_PayrollDeductionAccount As PayrollDeductionAccount

#End Region

#Region "Properties"

        Public Property PayrollDeduction() As PayrollDeductionAccount

            Get

                ' Lazy creation means reading the property never returns Nothing. A request whose
                ' getter was read sends an empty account rather than none.
                If m_PayrollDeductionAccount Is Nothing Then

                    m_PayrollDeductionAccount = New PayrollDeductionAccount

                End If

                Return Me.m_PayrollDeductionAccount

            End Get
            Set
                Me.m_PayrollDeductionAccount = value
            End Set
        End Property

        ''' <summary>
        ''' These auto-properties carry DataMember directly, so the serializer uses their property
        ''' names as element names. False and 0 are omitted and read back as those same defaults.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False)>
        Public Property SavePolicyAndImageLinkTables As Boolean

        <DataMember(EmitDefaultValue:=False)>
        Public Property PolicyImageNum As Integer


#End Region

    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region "Declarations"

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

    <MessageContract(WrapperName:="SavePayrollDeductionInfo.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="SavePayrollDeductionInfo.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
