' Identifies the policy, policy image and pay plan for a single short preview invoice; all three
' are integers left out of the message when zero.
Imports System.Runtime.Serialization

Namespace BillingService.CreateSingleShortPreviewInvoice
    <DataContract()> _
    Public Class RequestData
        Inherits Diamond.Common.Services.Messages.RequestDataBase

#Region " Data Members "

        ''' <summary>
        ''' With EmitDefaultValue:=False a zero id is not written, and the receiver reads 0.
        ''' </summary>
        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)> Private m_PolicyId As Int32
        <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)> Private m_PolicyImageNum As Int32
        <DataMember(Name:="PayPlanId", EmitDefaultValue:=False)> Private m_PayPlanId As Int32

#End Region

#Region " Properties "

        Public Property PolicyId As Int32
            Get
                ' m_policyId and m_PolicyId are one field, since VB names ignore case.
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

        Public Property PayPlanId As Int32
            Get
                Return Me.m_PayPlanId
            End Get
            Set(ByVal value As Int32)
                Me.m_PayPlanId = value
            End Set
        End Property

#End Region

    End Class
End Namespace
