' Defines the RunDeveloperTests messages. The request data adds no members of its own, and the
' response carries one flag named OperationSuccessful rather than Success.
Imports System.ServiceModel
Imports System.Runtime.Serialization

Namespace BillingService.RunDeveloperTests

    ''' <summary>
    ''' Declares no data members, so only what RequestDataBase contributes is serialized.
    ''' </summary>
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' False is not emitted, so the receiver sees False both for a failed run and for a missing
        ''' element.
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
    End Class

    <MessageContract(WrapperName:="RunDeveloperTests.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class


    <MessageContract(WrapperName:="RunDeveloperTests.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
