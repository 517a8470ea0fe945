' Defines the request for a non-renew blackout update on one policy, keyed by PolicyId and wrapped
' as UpdateNonRenewBlackoutPolicy.Request.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace AdministrationService.UpdateNonRenewBlackoutPolicy
    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' A PolicyId of 0 is left out of the message and reads back as 0.
        ''' </summary>
        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)> _
        Private m_PolicyId As Integer

        Public Property PolicyId() As Integer
            Get
                Return Me.m_PolicyId
            End Get
            Set(ByVal value As Integer)
                Me.m_PolicyId = value
            End Set
        End Property
    End Class

    <MessageContract(WrapperName:="UpdateNonRenewBlackoutPolicy.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class
End Namespace
