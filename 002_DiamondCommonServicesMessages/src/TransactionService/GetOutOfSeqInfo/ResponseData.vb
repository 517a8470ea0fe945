' Returns a success flag, the out-of-sequence result, a SubmitTransInfo object and an
' automatic-transaction flag. Three of these mirror request members under the same wire names.
' Each member is omitted while at its default, so False flags and a Nothing STI are not written.
Imports System.Runtime.Serialization

Namespace TransactionService.GetOutOfSeqInfo

    <DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase

#Region "Success"

        ''' <summary>
        ''' A missing Success reads as False on the receiver.
        ''' </summary>
        <DataMember(Name:="Success", EmitDefaultValue:=False)>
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

#Region "IsOutOfSeq"

        <DataMember(Name:="IsOutOfSeq", EmitDefaultValue:=False)>
        Private m_IsOutOfSeq As Boolean

        Public Property IsOutOfSeq() As Boolean
            Get
                Return m_IsOutOfSeq
            End Get
            Set(value As Boolean)
                m_IsOutOfSeq = value
            End Set
        End Property

#End Region

#Region "SubmitTransInfo"

        ''' <summary>
        ''' Shares the wire name STI and the type SubmitTransInfo with the request member of the
        ''' same name, so the same object shape can be sent back.
        ''' </summary>
        <DataMember(Name:="STI", EmitDefaultValue:=False)>
        Private m_STI As Objects.Transactions.SubmitTransInfo

        Public Property STI() As Objects.Transactions.SubmitTransInfo
            Get
                Return m_STI
            End Get
            Set(value As Objects.Transactions.SubmitTransInfo)
                m_STI = value
            End Set
        End Property

#End Region

#Region "IsAutomaticTrans"
        <DataMember(Name:="IsAutomaticTrans", EmitDefaultValue:=False)>
        Private m_IsAutomaticTrans As Boolean

        Public Property IsAutomaticTrans As Boolean
            Get
                Return m_IsAutomaticTrans
            End Get
            Set(value As Boolean)
                m_IsAutomaticTrans = value
            End Set
        End Property
#End Region

    End Class

End Namespace
