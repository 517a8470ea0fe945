' Defines the reply to a non-renew blackout policy update: one OperationSuccessful flag wrapped as
' UpdateNonRenewBlackoutPolicy.Response.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace AdministrationService.UpdateNonRenewBlackoutPolicy
    <DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' With EmitDefaultValue off, False is dropped on writing, and the receiver falls back to
        ''' False.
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

    <MessageContract(WrapperName:="UpdateNonRenewBlackoutPolicy.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
