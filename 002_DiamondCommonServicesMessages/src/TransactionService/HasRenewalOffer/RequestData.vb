' Request payload identifying the policy for a HasRenewalOffer call by its integer PolicyId.
Imports System.ServiceModel
Imports System.Runtime.Serialization

Namespace TransactionService.HasRenewalOffer

    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

#Region " Private Members "

        ''' <summary>
        ''' A PolicyId of 0 is the default, so it is not written and arrives as 0.
        ''' </summary>
        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)> _
        Private m_PolicyId As Integer

#End Region

#Region " Properties "

        Public Property PolicyId() As Integer
            Get
                Return m_PolicyId
            End Get
            Set(ByVal inValue As Integer)
                m_PolicyId = inValue
            End Set
        End Property

#End Region

    End Class


End Namespace
