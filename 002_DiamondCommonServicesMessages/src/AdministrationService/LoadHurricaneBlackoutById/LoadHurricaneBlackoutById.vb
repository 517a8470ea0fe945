' Defines the LoadHurricaneBlackoutById message pair: the request carries the id of one hurricane
' blackout, and the response returns that HurricaneBlackout, which is registered as a known type.
' Both data classes keep a private DataMember field with an explicit wire name behind a plain
' property.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Administration
Imports System.ServiceModel

Namespace AdministrationService.LoadHurricaneBlackoutById

    ''' <summary>
    ''' Represents the request data to be processed for the AdministrationService.
    ''' </summary>
    ''' <remarks></remarks>
    <DataContract()>
    Public Class RequestData

        Inherits RequestDataBase

#Region "Member Variables"

        ''' <summary>
        ''' An id of 0 is not serialized, so the service receives 0 whether the caller set it or
        ''' not.
        ''' </summary>
        <DataMember(Name:="HurricaneBlackoutId", EmitDefaultValue:=False)>
        Private m_HurricaneBlackoutId As Integer

#End Region

#Region "Props"

        Public Property HurricaneBlackoutId() As Integer
            Get
                Return m_HurricaneBlackoutId
            End Get
            Set(ByVal value As Integer)
                m_HurricaneBlackoutId = value
            End Set
        End Property

#End Region

#Region "Methods"

#End Region


#Region "Constructor"

        ''' <summary>
        ''' Runs only when code creates the request; deserialization does not call it, so nothing
        ''' placed here would run on the receiving side.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub

#End Region

    End Class


    ''' <summary>
    ''' Represents the response data processed for the AdministrationService.
    ''' </summary>
    ''' <remarks></remarks>
    <DataContract()>
    <KnownType(GetType(HurricaneBlackout))>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region "Member Variables"

        ''' <summary>
        ''' Left out of the message when Nothing, so the caller sees Nothing when no blackout was
        ''' set on the response.
        ''' </summary>
        <DataMember(Name:="HurricaneBlackout", EmitDefaultValue:=False)>
        Private m_HurricaneBlackout As HurricaneBlackout

#End Region

#Region "Props"

        Public Property HurricaneBlackout() As HurricaneBlackout
            Get
                Return m_HurricaneBlackout
            End Get
            Set(ByVal value As HurricaneBlackout)
                m_HurricaneBlackout = value
            End Set
        End Property

#End Region

#Region "Methods"

#End Region


#Region "Constructor"

        ''' <summary>
        ''' As with the request constructor, only the base constructor runs here, and only for
        ''' instances created in code.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub

#End Region

    End Class

    ''' <summary>
    ''' Represents the request message for the AdministrationService.
    ''' </summary>
    ''' <remarks></remarks>
    <MessageContract(WrapperName:="LoadHurricaneBlackoutById.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)


    End Class

    ''' <summary>
    ''' Represents the response message for the AdministrationService.
    ''' </summary>
    ''' <remarks></remarks>
    <MessageContract(WrapperName:="LoadHurricaneBlackoutById.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
