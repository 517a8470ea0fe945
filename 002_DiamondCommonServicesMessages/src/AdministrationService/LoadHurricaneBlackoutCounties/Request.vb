' Defines the request for loading the counties tied to one hurricane blackout, keyed by
' HurricaneBlackoutId and wrapped as LoadHurricaneBlackoutCounties.Request.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace AdministrationService.LoadHurricaneBlackoutCounties
    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' A blackout id of 0 is omitted from the message and reads back as 0.
        ''' </summary>
        <DataMember(Name:="HurricaneBlackoutId", EmitDefaultValue:=False)> _
        Private m_HurricaneBlackoutId As Integer

        Public Property HurricaneBlackoutId() As Integer
            Get
                Return Me.m_HurricaneBlackoutId
            End Get
            Set(ByVal value As Integer)
                Me.m_HurricaneBlackoutId = value
            End Set
        End Property

    End Class
    <MessageContract(WrapperName:="LoadHurricaneBlackoutCounties.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

End Namespace
