' Identifies the policy and policy image whose installments are requested. Both are integers
' omitted from the message when zero, so an unset value arrives as 0.
Imports System.Runtime.Serialization

Namespace BillingService.GetAllInstallments

    <DataContract()> _
    Public Class RequestData
        Inherits Diamond.Common.Services.Messages.RequestDataBase

#Region " Data Members "

        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)> Private m_PolicyId As Int32
        <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)> Private m_PolicyImageNum As Int32

#End Region

#Region " Properties "

        Public Property PolicyId As Int32
            Get
                ' m_policyId and m_policyImageNum are the fields declared as m_PolicyId and
                ' m_PolicyImageNum, since VB matches names without regard to case.
                Return Me.m_policyId
            End Get
            Set(ByVal value As Int32)
                Me.m_policyId = value
            End Set
        End Property

        Public Property PolicyImageNum As Int32
            Get
                Return Me.m_policyImageNum
            End Get
            Set(ByVal value As Int32)
                Me.m_policyImageNum = value
            End Set
        End Property

#End Region

    End Class
End Namespace
