' Request data carrying a single SubmitTransInfo object under the wire name STI.
Imports System.Runtime.Serialization

Namespace TransactionService.ProcessCompanySpecificWarningsAtSubmission

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

#Region "Properties"

#Region "STI"

        ''' <summary>
        ''' A Nothing STI is omitted from the message, and the receiver's property then stays
        ''' Nothing.
        ''' </summary>
        <DataMember(Name:="STI", EmitDefaultValue:=False)> _
        Private m_STI As Objects.Transactions.SubmitTransInfo
        Public Property STI As Objects.Transactions.SubmitTransInfo
            Get
                Return m_STI
            End Get
            Set(value As Objects.Transactions.SubmitTransInfo)
                m_STI = value
            End Set
        End Property

#End Region

#End Region

    End Class

End Namespace
