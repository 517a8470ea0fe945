' Message contracts for loading detail by client id. RequestData sends ClientId and ResponseData
' returns a ClientDetail object; Request and Response wrap both under the LoadDetail element
' names.
#Region " Option Statements "

Option Explicit On
Option Strict On
Option Infer On

#End Region

Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects

#Region " LoadDetail "

Namespace PolicyService.LoadDetail

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' A zero ClientId is omitted from the message, so the service reads zero either way.
        ''' </summary>
        <DataMember(Name:="ClientId", EmitDefaultValue:=False)>
        Private m_ClientId As Integer
        Public Property ClientId() As Integer
            Get
                Return Me.m_ClientId
            End Get
            Set(value As Integer)
                Me.m_ClientId = value
            End Set
        End Property

    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' This is omitted when Nothing, so a response without detail deserializes with
        ''' ClientDetail as Nothing.
        ''' </summary>
        <DataMember(Name:="ClientDetail", EmitDefaultValue:=False)>
        Private m_ClientDetail As ClientDetail
        Public Property ClientDetail() As ClientDetail
            Get
                Return Me.m_ClientDetail
            End Get
            Set(value As ClientDetail)
                Me.m_ClientDetail = value
            End Set
        End Property

    End Class

    <MessageContract(IsWrapped:=True, WrapperName:="LoadDetail.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(IsWrapped:=True, WrapperName:="LoadDetail.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
#End Region
