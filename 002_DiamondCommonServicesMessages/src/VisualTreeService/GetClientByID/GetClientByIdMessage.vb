' Message pair for GetClientByID: the request carries a ClientId and the response a ClientView,
' each in a data contract on the shared data bases, wrapped by Request and Response through
' RequestBase(Of T) and ResponseBase(Of T).
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects

Namespace VisualTreeService.GetClientByID

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

#Region "Public Properties"

        ''' <summary>
        ''' A ClientId of 0 is omitted from the XML and arrives as 0, the same as an unset id.
        ''' </summary>
        <DataMember(Name:="ClientId", EmitDefaultValue:=False)>
        Private m_ClientId As Integer
        Public Property ClientId As Integer
            Get
                Return m_ClientId
            End Get
            Set(ByVal value As Integer)
                m_ClientId = value
            End Set
        End Property

#End Region 'Public Properties

    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region "Public Properties"

        ''' <summary>
        ''' Client is not created lazily, so it stays Nothing until assigned, and a Nothing value is
        ''' left out.
        ''' </summary>
        <DataMember(Name:="Client", EmitDefaultValue:=False)>
        Private m_Client As ClientView
        Public Property Client As ClientView
            Get
                Return m_Client
            End Get
            Set(ByVal value As ClientView)
                m_Client = value
            End Set
        End Property

#End Region 'Public Properties

    End Class

    ''' <summary>
    ''' Retrieves Client based on ClientId
    ''' </summary>
    <MessageContract(WrapperName:="GetClientByID.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)


    End Class

    ''' <summary>
    ''' Retrieves Client based on ClientId
    ''' </summary>
    <MessageContract(WrapperName:="GetClientByID.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)


    End Class

End Namespace
