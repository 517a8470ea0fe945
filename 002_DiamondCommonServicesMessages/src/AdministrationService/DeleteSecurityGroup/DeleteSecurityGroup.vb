' Holds the messages for deleting a security group by id, with Request and Response wrapping a
' RequestData that carries only the id and a ResponseData that carries only a success flag.
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Administration
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace AdministrationService.DeleteSecurityGroup
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase


        ''' <summary>
        ''' Skipped on the wire when 0 because of EmitDefaultValue False, and the service side then
        ''' reads 0.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="SecurityGroupId")>
        Private m_SecurityGroupId As Integer
        Public Property SecurityGroupId As Integer
            Get
                Return m_SecurityGroupId
            End Get
            Set(Value As Integer)
                m_SecurityGroupId = Value
            End Set
        End Property

    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase


        ''' <summary>
        ''' Sent only when True; a False outcome travels as a missing element.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="Success")>
        Private m_Success As Boolean
        Public Property Success As Boolean
            Get
                Return m_Success
            End Get
            Set(Value As Boolean)
                m_Success = Value
            End Set
        End Property

    End Class

    <MessageContract(WrapperName:="DeleteSecurityGroup.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="DeleteSecurityGroup.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
