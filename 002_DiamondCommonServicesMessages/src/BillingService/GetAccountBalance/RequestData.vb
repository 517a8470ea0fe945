' Carries the policy id whose account balance is requested; a zero id is not written to the
' message.
Imports System.Runtime.Serialization

Namespace BillingService.GetAccountBalance

    <DataContract()> _
    Public Class RequestData
        Inherits Diamond.Common.Services.Messages.RequestDataBase

#Region " Data Members "

        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)> Private m_PolicyId As Int32
#End Region

#Region " Properties "

        Public Property PolicyId As Int32
            Get
                ' m_policyId is the m_PolicyId field, because VB ignores case in names.
                Return Me.m_policyId
            End Get
            Set(ByVal value As Int32)
                Me.m_policyId = value
            End Set
        End Property

#End Region

    End Class
End Namespace
