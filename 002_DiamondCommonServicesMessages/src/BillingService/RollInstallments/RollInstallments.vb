' Defines the RollInstallments messages. The request names a single policy by id and the response
' reports success, and message contracts wrap both under wrapper elements named for the operation.
Imports System.ServiceModel
Imports System.Runtime.Serialization

Namespace BillingService.RollInstallments

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' A PolicyId of 0 is left out of the message because EmitDefaultValue is False, and the
        ''' receiver reads 0.
        ''' </summary>
        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
        Private m_PolicyId As Integer

        Public Property PolicyId As Integer
            Get
                Return m_PolicyId
            End Get
            Set(value As Integer)
                m_PolicyId = value
            End Set
        End Property
    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' A False Success is likewise omitted and defaults back to False.
        ''' </summary>
        <DataMember(Name:="Success", EmitDefaultValue:=False)>
        Private m_Success As Boolean

        Public Property Success As Boolean
            Get
                Return m_Success
            End Get
            Set(value As Boolean)
                m_Success = value
            End Set
        End Property
    End Class

    <MessageContract(WrapperName:="RollInstallments.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="RollInstallments.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
