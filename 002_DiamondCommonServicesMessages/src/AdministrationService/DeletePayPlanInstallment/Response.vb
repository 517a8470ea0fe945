' Defines the reply to an installment delete: a single Boolean named Output, which Response wraps
' as DeletePayPlanInstallment.Response.
Imports System.Runtime.Serialization

Namespace AdministrationService.DeletePayPlanInstallment

    <DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' False is not emitted, and an absent element reads back as False.
        ''' </summary>
        <DataMember(Name:="Output", EmitDefaultValue:=False)> _
        Private m_output As Boolean

        Public Property Output() As Boolean
            Get
                Return Me.m_output
            End Get
            Set(ByVal value As Boolean)
                Me.m_output = value
            End Set
        End Property

    End Class

    <System.ServiceModel.MessageContract(WrapperName:="DeletePayPlanInstallment.Response")> Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
