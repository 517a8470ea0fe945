' Carries the wire contract for one delete call: a request holding a single integer identifier and
' a response holding a Boolean outcome, each wrapped in a message class whose wrapper name labels
' the body element. The serializer reads and writes the private fields marked DataMember, not the
' properties, so the DataMember names form the contract.
Option Strict On
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects


Namespace AdministrationService.DeleteCompanyStateLob


#Region " Request Data "

    ''' <summary>
    ''' Defines the data required for a DeleteCompanyStateLob object
    ''' </summary>
    ''' <remarks></remarks>
    <DataContract()>
    Public Class RequestData
        Inherits Diamond.Common.Services.Messages.RequestDataBase

        ''' <summary>
        ''' With EmitDefaultValue off, an identifier of 0 is left out of the message and the
        ''' receiver also reads 0, so 0 and an unset value look the same.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="CompanyStateLobID")> Private m_CompanyStateLobID As Integer

        Public Property CompanyStateLobID() As Int32
            Get
                Return Me.m_CompanyStateLobID
            End Get
            Set(ByVal value As Int32)
                Me.m_CompanyStateLobID = value
            End Set
        End Property


    End Class

#End Region


#Region " Response Data "
    ''' <summary>
    ''' Defines the data returned by the service
    ''' </summary>
    ''' <remarks></remarks>
    <DataContract()>
    Public Class ResponseData
        Inherits Diamond.Common.Services.Messages.ResponseDataBase

        ''' <summary>
        ''' A False result is never written; a reader that finds no Success element still sees
        ''' False.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="Success")>
        Private m_Success As Boolean

        Public Property Success() As Boolean
            Get
                Return Me.m_Success
            End Get
            Set(ByVal value As Boolean)
                Me.m_Success = value
            End Set
        End Property

    End Class


#End Region


#Region " Messages "

    ''' <summary>
    ''' Define the normal request
    ''' </summary>
    <MessageContract(WrapperName:="DeleteCompanyStateLob.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="DeleteCompanyStateLob.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)


    End Class

#End Region


End Namespace
