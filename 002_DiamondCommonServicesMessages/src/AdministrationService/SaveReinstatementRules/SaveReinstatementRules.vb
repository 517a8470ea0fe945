' Defines the save call for one ReinstatementRules object and its Boolean outcome. Unlike the
' delete request for the same type, this request's getter does not create an object, so reading
' ReinstatementRules before assigning it returns Nothing. Only the request declares the rule as a
' known type, since the response carries only Success.
Option Strict On
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects


Namespace AdministrationService.SaveReinstatementRules

#Region " Request Data "


    ''' <summary>
    ''' Defines the data required for a SaveReinstatementRules object
    ''' </summary>
    ''' <remarks></remarks>
    <DataContract()>
    <KnownType(GetType(Diamond.Common.Objects.Configuration.ReinstatementRules))>
    Public Class RequestData
        Inherits Diamond.Common.Services.Messages.RequestDataBase
        ''' <summary>
        ''' Despite the plural name, this field holds a single ReinstatementRules object, not a
        ''' collection; a Nothing value is left out of the message.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="ReinstatementRules")>
        Private m_ReinstatementRules As Diamond.Common.Objects.Configuration.ReinstatementRules

        Public Property ReinstatementRules() As Diamond.Common.Objects.Configuration.ReinstatementRules
            Get
                Return Me.m_ReinstatementRules
            End Get
            Set(ByVal value As Diamond.Common.Objects.Configuration.ReinstatementRules)
                Me.m_ReinstatementRules = value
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
        ''' False is omitted from the wire and read back as False.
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
    <MessageContract(WrapperName:="SaveReinstatementRules.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="SaveReinstatementRules.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

#End Region


End Namespace
