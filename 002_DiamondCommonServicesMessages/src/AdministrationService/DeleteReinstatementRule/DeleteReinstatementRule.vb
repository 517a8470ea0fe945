' Defines the request and response for deleting a reinstatement rule: the request carries a whole
' rule object rather than just a key, and the response returns a Boolean outcome. The rule type is
' listed as a known type on both data classes so the serializer can resolve it when it appears in
' the message. The request getter creates an empty rule on first read, so code filling in the
' request can set members on it without building one first.
Option Strict On
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects


Namespace AdministrationService.DeleteReinstatementRule

#Region " Request Data "


    ''' <summary>
    ''' Defines the data required for a DeleteReinstatementRule object
    ''' </summary>
    ''' <remarks></remarks>
    <DataContract()>
    <KnownType(GetType(Diamond.Common.Objects.Configuration.ReinstatementRules))>
    Public Class RequestData
        Inherits Diamond.Common.Services.Messages.RequestDataBase
        <DataMember(EmitDefaultValue:=False, Name:="ReinstatementRule")>
        Private m_ReinstatementRule As Diamond.Common.Objects.Configuration.ReinstatementRules

        Public Property ReinstatementRule() As Diamond.Common.Objects.Configuration.ReinstatementRules
            Get
                ' The serializer fills fields without running constructors, so after a message
                ' with no rule element the field is Nothing; this check hands callers a new empty
                ' rule instead, and from then on that rule is written out because it is no longer
                ' the default.
                If m_ReinstatementRule Is Nothing Then
                    m_ReinstatementRule = New Diamond.Common.Objects.Configuration.ReinstatementRules
                End If

                Return Me.m_ReinstatementRule
            End Get
            Set(ByVal value As Diamond.Common.Objects.Configuration.ReinstatementRules)
                Me.m_ReinstatementRule = value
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
    <KnownType(GetType(Diamond.Common.Objects.Configuration.ReinstatementRules))>
    Public Class ResponseData
        Inherits Diamond.Common.Services.Messages.ResponseDataBase
        ''' <summary>
        ''' False is omitted from the message and read back as False.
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
    <MessageContract(WrapperName:="DeleteReinstatementRule.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="DeleteReinstatementRule.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

#End Region

End Namespace
