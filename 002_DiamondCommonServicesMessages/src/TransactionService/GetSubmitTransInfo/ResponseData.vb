' Returns one SubmitTransInfoStatic object under the wire name STIS.
Imports System.Runtime.Serialization

Namespace TransactionService.GetSubmitTransInfo

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region "Properties"

#Region "STIS"

        ''' <summary>
        ''' The object is left out of the message when Nothing, and the receiver then reads Nothing.
        ''' </summary>
        <DataMember(Name:="STIS", EmitDefaultValue:=False)> _
        Private m_STIS As Objects.Transactions.SubmitTransInfoStatic
        Public Property STIS As Objects.Transactions.SubmitTransInfoStatic
            Get
                Return m_STIS
            End Get
            Set(value As Objects.Transactions.SubmitTransInfoStatic)
                m_STIS = value
            End Set
        End Property

#End Region

#End Region

    End Class

End Namespace
