' Defines the request and response for saving an agency user's Name. RequestData sends a Name
' object, and ResponseData returns a success flag and a Name, all inside the Request and Response
' message contracts.
Imports Diamond.Common.Objects
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace AdministrationService.SaveAgencyUserName

    <DataContract()>
    <System.Runtime.Serialization.KnownType(
		GetType(Diamond.Common.Objects.Name))>
    Public Class RequestData
        Inherits RequestDataBase


        ''' <summary>
        ''' The field initializer gives a fresh Name to objects built with New.
        ''' DataContractSerializer does not run initializers when deserializing, so a message
        ''' without a Name element yields Nothing here.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="Name")>
        Protected m_Name As Name = New Name
        Public Property Name As Name
            Get
                Return m_Name
            End Get
            Set(Value As Name)
                m_Name = Value
            End Set
        End Property

    End Class

    <DataContract()>
    <System.Runtime.Serialization.KnownType(
		GetType(Diamond.Common.Objects.Name))>
    Public Class ResponseData
        Inherits ResponseDataBase


        <DataMember(EmitDefaultValue:=False, Name:="Success")>
        Protected m_Success As Boolean
        Public Property Success As Boolean
            Get
                Return m_Success
            End Get
            Set(Value As Boolean)
                m_Success = Value
            End Set
        End Property

        ''' <summary>
        ''' Protected rather than Private, so a derived class can reach the field. On the receiving
        ''' side, the same initializer caveat applies as for the request's Name.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="Name")>
        Protected m_Name As Name = New Name
        Public Property Name As Name
            Get
                Return m_Name
            End Get
            Set(Value As Name)
                m_Name = Value
            End Set
        End Property

    End Class

    <MessageContract(WrapperName:="SaveAgencyUserName.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="SaveAgencyUserName.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
