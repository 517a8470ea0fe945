' Returns the adjusted expiration dates and a success flag as a data contract, and all three
' members are omitted from the message while they hold their defaults.
Imports System.Runtime.Serialization

Namespace TransactionService.AdjustExpDateToMatchOriginalInceptionDate

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region "Properties"

#Region " ExpDate "

        ''' <summary>
        ''' A MinValue date is omitted and reads back as MinValue, as with the request dates.
        ''' </summary>
        <DataMember(Name:="ExpDate", EmitDefaultValue:=False)>
        Private m_ExpDate As DateTime

        Public Property ExpDate() As DateTime
            Get
                Return m_ExpDate
            End Get
            Set(value As DateTime)
                m_ExpDate = value
            End Set
        End Property

#End Region

#Region " GuaranteedExpDate "

        <DataMember(Name:="GuaranteedExpDate", EmitDefaultValue:=False)>
        Private m_GuaranteedExpDate As DateTime

        Public Property GuaranteedExpDate() As DateTime
            Get
                Return m_GuaranteedExpDate
            End Get
            Set(value As DateTime)
                m_GuaranteedExpDate = value
            End Set
        End Property

#End Region

#Region " Success "

        ''' <summary>
        ''' A False Success is never written because False is the Boolean default, and a receiver
        ''' reads a missing member as False, so a failure and an unset flag look the same.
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

#End Region ' Properties

    End Class

End Namespace
