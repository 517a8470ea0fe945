' Defines the SaveRollFutureCashInfo messages: the request carries a policy id and a system date
' of type InsDateTime, and the response carries a success flag.
Imports System.ServiceModel
Imports System.Runtime.Serialization

Namespace BillingService.SaveRollFutureCashInfo

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' A PolicyId of 0 is omitted and is read back as 0.
        ''' </summary>
        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
        Private m_PolicyId As Integer

        ''' <summary>
        ''' No default instance is created: SystemDate returns whatever was set or deserialized.
        ''' With EmitDefaultValue False, the member is skipped when it holds its type's default
        ''' value.
        ''' </summary>
        <DataMember(Name:="SystemDate", EmitDefaultValue:=False)>
        Private m_SystemDate As Objects.InsDateTime

        ''' <summary>
        ''' Gets or sets the Policy Id.
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property PolicyId As Integer
            Get
                Return m_PolicyId
            End Get
            Set(value As Integer)
                m_PolicyId = value
            End Set
        End Property
        ''' <summary>
        ''' Gets or sets the System Date.
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property SystemDate As Objects.InsDateTime
            Get
                Return m_SystemDate
            End Get
            Set(value As Objects.InsDateTime)
                m_SystemDate = value
            End Set
        End Property

    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' Success is written only when True.
        ''' </summary>
        <DataMember(Name:="Success", EmitDefaultValue:=False)>
        Private m_Success As Boolean

        Public Property Success As Boolean
            Get
                Return m_Success
            End Get
            Set(value As Boolean)
                m_Success = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' Request and Response attach the data classes to the generic bases and name the wire wrappers
    ''' after the operation.
    ''' </summary>
    <MessageContract(WrapperName:="SaveRollFutureCashInfo.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="SaveRollFutureCashInfo.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
