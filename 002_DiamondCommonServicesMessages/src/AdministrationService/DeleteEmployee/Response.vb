' Defines the reply to an employee delete: ResponseData reports a single success flag, and
' Response wraps it through ResponseBase as DeleteEmployee.Response.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Administration

Namespace AdministrationService.DeleteEmployee

    <DataContract()>
    <KnownType(GetType(Employee))>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' With EmitDefaultValue off, False is left out of the message, so a receiver reads False
        ''' both on failure and when the flag was never sent.
        ''' </summary>
        <DataMember(Name:="Success", EmitDefaultValue:=False)>
        Private m_Success As Boolean = False
        Public Property Success() As Boolean
            Get
                Return m_Success
            End Get
            Set(ByVal value As Boolean)
                m_Success = value
            End Set
        End Property

    End Class

    <MessageContract(WrapperName:="DeleteEmployee.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
