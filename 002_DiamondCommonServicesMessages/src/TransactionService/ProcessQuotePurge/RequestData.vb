' Carries the quote purge date and the automatic-process flag, with the same wire names as the
' policy purge.
Imports System.Runtime.Serialization

Namespace TransactionService.ProcessQuotePurge

    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

#Region "Properties"

#Region "PurgeDate"

        ''' <summary>
        ''' A MinValue purge date is left out of the message and reads back as MinValue.
        ''' </summary>
        <DataMember(Name:="PurgeDate", EmitDefaultValue:=False)>
        Private m_PurgeDate As DateTime

        Public Property PurgeDate() As DateTime
            Get
                Return m_PurgeDate
            End Get
            Set(value As DateTime)
                m_PurgeDate = value
            End Set
        End Property

#End Region

#Region "IsAutomaticProcess"

        ''' <summary>
        ''' Only True is written, and an absent flag deserializes as False.
        ''' </summary>
        <DataMember(Name:="IsAutomaticProcess", EmitDefaultValue:=False)>
        Private m_IsAutomaticProcess As Boolean

        Public Property IsAutomaticProcess() As Boolean
            Get
                Return m_IsAutomaticProcess
            End Get
            Set(value As Boolean)
                m_IsAutomaticProcess = value
            End Set
        End Property

#End Region

#End Region

    End Class

End Namespace
