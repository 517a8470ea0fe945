' Defines the messages for GetAllPolicyIds. The request holds nothing beyond what its base type
' carries, and the response returns a list of integer ids.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Services.Messages.AppService

Namespace TransactionService.GetAllPolicyIds

    'For generating documentation
    <DataContractAttribute()> _
    Public Class RequestData
        Inherits RequestDataBase

    End Class

    'For generating documentation
    <DataContractAttribute()> _
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' The wire name is "PolicyId" while the property is PolicyIds, so renaming either side
        ''' changes or breaks the contract. A Nothing list is omitted, and the getter does not
        ''' create one.
        ''' </summary>
        <DataMemberAttribute(Name:="PolicyId", EmitDefaultValue:=False)> Private m_PolicyIds As List(Of Integer)
        Public Property PolicyIds() As List(Of Integer)
            Get
                Return Me.m_PolicyIds
            End Get
            Set(value As List(Of Integer))
                Me.m_PolicyIds = value
            End Set
        End Property

    End Class

    <MessageContract(WrapperName:="GetAllPolicyIds.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)


    End Class

    <MessageContract(WrapperName:="GetAllPolicyIds.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
