' Returns only a success flag for the policy purge.
Imports System.Runtime.Serialization

Namespace TransactionService.ProcessPolicyPurge

    <DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase

#Region "Properties"

#Region "Success"

        ''' <summary>
        ''' False is the default and is omitted, so a failed result arrives as a missing member that
        ''' reads as False.
        ''' </summary>
        <DataMember(Name:="Success", EmitDefaultValue:=False)> _
        Private m_Success As Boolean

        Public Property Success() As Boolean
            Get
                Return m_Success
            End Get
            Set(value As Boolean)
                m_Success = value
            End Set
        End Property

#End Region

#End Region

    End Class

End Namespace
