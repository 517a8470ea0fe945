' Carries the policy and transaction details that an out-of-sequence check works from, as a data
' contract. Every member is omitted from the message while it holds its default (0, MinValue,
' False or Nothing), so the receiver sees those defaults for anything left unset. The response
' carries its own IsOutOfSeq, STI and IsAutomaticTrans members under the same wire names.
Imports System.Runtime.Serialization

Namespace TransactionService.GetOutOfSeqInfo

    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

#Region "PolicyId"

        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
        Private m_PolicyId As Integer

        Public Property PolicyId() As Integer
            Get
                Return m_PolicyId
            End Get
            Set(value As Integer)
                m_PolicyId = value
            End Set
        End Property

#End Region

#Region "TEffDate"

        ''' <summary>
        ''' TEffDate is declared as Date and TEffTime as DateTime. These are the same type, so the
        ''' date and the time travel as two separate full date-time values.
        ''' </summary>
        <DataMember(Name:="TEffDate", EmitDefaultValue:=False)>
        Private m_TEffDate As Date

        Public Property TEffDate() As Date
            Get
                Return m_TEffDate
            End Get
            Set(value As Date)
                m_TEffDate = value
            End Set
        End Property

#End Region

#Region "TransTypeId"

        <DataMember(Name:="TransTypeId", EmitDefaultValue:=False)>
        Private m_TransTypeId As Integer

        Public Property TransTypeId() As Integer
            Get
                Return m_TransTypeId
            End Get
            Set(value As Integer)
                m_TransTypeId = value
            End Set
        End Property

#End Region

#Region "IsOutOfSeq"

        ''' <summary>
        ''' False is not written, so a receiver cannot tell a sent False from a missing flag.
        ''' </summary>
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
        ''' STI is both the wire name and the property name, and a Nothing value is left out of the
        ''' message entirely.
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

#Region "TEffTime"

        <DataMember(Name:="TEffTime", EmitDefaultValue:=False)>
        Private m_TEffTime As DateTime

        Public Property TEffTime() As DateTime
            Get
                Return m_TEffTime
            End Get
            Set(value As DateTime)
                m_TEffTime = value
            End Set
        End Property
#End Region
    End Class

End Namespace
