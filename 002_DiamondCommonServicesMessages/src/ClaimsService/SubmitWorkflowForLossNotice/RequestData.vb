' Carries the loss notice data and the user for a request to create a workflow from a loss notice.
' Both members are plain references with no defaults, so either can arrive as Nothing if the
' caller leaves it unset.
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Claims.LossNotice
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ClaimsService.SubmitWorkflowForLossNotice
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase


#Region " Data Members "

        <DataMember(Name:="LossNoticeData", EmitDefaultValue:=False)>
        Private m_LossNoticeData As LossNoticeData
        ''' <summary>
        ''' The Loss Notice Data that needs to be used to create the workflow
        ''' </summary>
        Public Property LossNoticeData() As LossNoticeData
            Get
                Return m_LossNoticeData
            End Get
            Set(ByVal Value As LossNoticeData)
                m_LossNoticeData = Value
            End Set
        End Property

        ''' <summary>
        ''' User is declared with its full Diamond.Common.Objects.User name. A Nothing user, like a
        ''' Nothing LossNoticeData, is omitted from the message rather than sent as nil.
        ''' </summary>
        <DataMember(Name:="User", EmitDefaultValue:=False)>
        Private m_User As Diamond.Common.Objects.User
        ''' <summary>
        ''' User
        ''' </summary>
        Public Property User() As Diamond.Common.Objects.User
            Get
                Return m_User
            End Get
            Set(ByVal Value As Diamond.Common.Objects.User)
                m_User = Value
            End Set
        End Property
#End Region
    End Class
End Namespace
