' Defines the request and response pair for loading the deployment log, which is returned as one
' DataTable. The request has no members of its own.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace DiamondUpdateService.LoadDeploymentLog
    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

    End Class

    <DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' A Nothing log is left out of the reply.
        ''' </summary>
        <DataMember(Name:="Log", EmitDefaultValue:=False)> _
        Private m_Log As DataTable 'DiamondUpdate_Log

        Public Property Log As DataTable
            Get
                Return m_Log
            End Get
            Set(value As DataTable)
                m_Log = value
            End Set
        End Property
    End Class

    <MessageContract(WrapperName:="LoadDeploymentLog.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="LoadDeploymentLog.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

        ''' <summary>
        ''' Exposes the payload's Log directly on the message, so reading or writing Response.Log
        ''' goes through to ResponseData.Log.
        ''' </summary>
        Public Property Log As DataTable
            Get
                Return Me.ResponseData.Log
            End Get
            Set(value As DataTable)
                Me.ResponseData.Log = value
            End Set
        End Property

    End Class

End Namespace
