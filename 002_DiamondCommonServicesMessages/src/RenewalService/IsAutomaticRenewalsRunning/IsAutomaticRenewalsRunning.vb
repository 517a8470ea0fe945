' Carries a query with no arguments and a Boolean reply telling whether automatic renewals are
' running, each in a message contract named for IsAutomaticRenewalsRunning.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace RenewalService.IsAutomaticRenewalsRunning
#Region " Request "

#Region " Data Class "

    ''' <summary>
    ''' Empty; the request carries no input beyond its base class.
    ''' </summary>
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

    End Class


#End Region

#End Region

#Region " Response "

#Region " Data Class "

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase


        ''' <summary>
        ''' A False result is not written, so an empty reply body reads as not running.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="Result")>
        Private m_Result As Boolean

        Public Property Result As Boolean
            Get
                Return m_Result
            End Get
            Set(value As Boolean)
                m_Result = value
            End Set
        End Property

    End Class

#Region " Message Class "

    <MessageContract(WrapperName:="IsAutomaticRenewalsRunning.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="IsAutomaticRenewalsRunning.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

#End Region

#End Region

#End Region

End Namespace
