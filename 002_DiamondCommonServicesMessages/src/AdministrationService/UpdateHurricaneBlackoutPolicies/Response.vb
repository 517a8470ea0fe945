' Defines the reply to a blackout policy update: a single OperationSuccessful flag wrapped as
' UpdateHurricaneBlackoutPolicies.Response.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace AdministrationService.UpdateHurricaneBlackoutPolicies
    <DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' False is never emitted, so a missing flag and a failed operation read the same.
        ''' </summary>
        <DataMember(Name:="OperationSuccessful", EmitDefaultValue:=False)> _
        Private m_OperationSuccessful As Boolean

        Public Property OperationSuccessful() As Boolean
            Get
                Return Me.m_OperationSuccessful
            End Get
            Set(ByVal value As Boolean)
                Me.m_OperationSuccessful = value
            End Set
        End Property

    End Class

    <MessageContract(WrapperName:="UpdateHurricaneBlackoutPolicies.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
