' Defines the request for updating the policies under one hurricane blackout, keyed by
' HurricaneBlackoutId and wrapped as UpdateHurricaneBlackoutPolicies.Request.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace AdministrationService.UpdateHurricaneBlackoutPolicies
    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' An id of 0 is not written, and the receiver reads 0.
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

    <MessageContract(WrapperName:="UpdateHurricaneBlackoutPolicies.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

End Namespace
