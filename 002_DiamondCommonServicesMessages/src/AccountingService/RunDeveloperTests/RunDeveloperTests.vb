' Defines the RunDeveloperTests messages: the request adds no members beyond RequestDataBase, and
' the response returns one OperationSuccessful flag; both are wrapped in message contracts with
' fixed wrapper names.
Imports System.ServiceModel
Imports System.Runtime.Serialization

Namespace AccountingService.RunDeveloperTests
    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase
    End Class

    <DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' False is not written, so a missing element and an explicit False read back the same.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="OperationSuccessful")> Private m_OperationSuccessful As Boolean
        Public Property OperationSuccessful() As Boolean
            Get
                Return m_OperationSuccessful
            End Get
            Set(ByVal value As Boolean)
                m_OperationSuccessful = value
            End Set
        End Property
    End Class

    <MessageContract(WrapperName:="RunDeveloperTests.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="RunDeveloperTests.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
