Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace AdministrationService.LoadHurricaneBlackoutDates
    ''' <summary>
    ''' LoadActive is the only filter this request carries.
    ''' </summary>
    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' False is never written. Omitting the flag and sending False behave the same.
        ''' </summary>
        <DataMember(Name:="LoadActive", EmitDefaultValue:=False)> _
        Private m_LoadActive As Boolean

        Public Property LoadActive() As Boolean
            Get
                Return Me.m_LoadActive
            End Get
            Set(ByVal value As Boolean)
                Me.m_LoadActive = value
            End Set
        End Property

    End Class
    <MessageContract(WrapperName:="LoadHurricaneBlackoutDates.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

End Namespace
