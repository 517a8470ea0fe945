' Asks for an account's next activity, identified by policy id and billing account id, with a flag
' to also load billing account activity. All three members are omitted when zero or False. The
' receiver therefore cannot tell an unset id from 0, or an unset flag from False.
Imports System.Runtime.Serialization

Namespace BillingService.GetAccountNextActivity

    <DataContract()> _
     Public Class RequestData
        Inherits Diamond.Common.Services.Messages.RequestDataBase

#Region " Data Members "

        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)> Private m_PolicyId As Int32
        <DataMember(Name:="BillingAccountId", EmitDefaultValue:=False)> Private m_BillingAccountId As Int32
        <DataMember(Name:="LoadBillingAccountActivity", EmitDefaultValue:=False)> Private m_LoadBillingAccountActivity As Boolean

#End Region

#Region " Properties "

        Public Property PolicyId As Int32
            Get
                ' m_policyId resolves to m_PolicyId because VB names are case-insensitive.
                Return Me.m_policyId
            End Get
            Set(ByVal value As Int32)
                Me.m_policyId = value
            End Set
        End Property

        Public Property BillingAccountId As Int32
            Get
                Return Me.m_BillingAccountId
            End Get
            Set(ByVal value As Int32)
                Me.m_BillingAccountId = value
            End Set
        End Property

        Public Property LoadBillingAccountActivity As Boolean
            Get
                Return Me.m_LoadBillingAccountActivity
            End Get
            Set(ByVal value As Boolean)
                Me.m_LoadBillingAccountActivity = value
            End Set
        End Property

#End Region

	End Class
End Namespace
