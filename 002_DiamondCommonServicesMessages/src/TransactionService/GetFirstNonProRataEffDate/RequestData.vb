' Request data that holds only the policy id.
Imports System.Runtime.Serialization

Namespace TransactionService.GetFirstNonProRataEffDate

    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

#Region "Properties"

#Region "PolicyId"

        ''' <summary>
        ''' A PolicyId of 0 is omitted from the message and read back as 0 by the receiver.
        ''' </summary>
        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
        Private m_PolicyId As Integer
        Public Property PolicyId As Integer
            Get
                Return m_PolicyId
            End Get
            Set(value As Integer)
                m_PolicyId = value
            End Set
        End Property

#End Region

#End Region

    End Class

End Namespace
