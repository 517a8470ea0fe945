' Returns the first effective date and a success flag, and both are omitted from the message while
' at their defaults.
Imports System.Runtime.Serialization

Namespace TransactionService.GetFirstNonProRataEffDate

    <DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase

#Region "Properties"

#Region "FirstEffDate"

        ''' <summary>
        ''' In Visual Basic, Date is the same type as DateTime, so a MinValue result is omitted and
        ''' arrives as MinValue.
        ''' </summary>
        <DataMember(Name:="FirstEffDate", EmitDefaultValue:=False)>
        Private m_FirstEffDate As Date

        Public Property FirstEffDate() As Date
            Get
                Return m_FirstEffDate
            End Get
            Set(value As Date)
                m_FirstEffDate = value
            End Set
        End Property

#End Region

#Region "Success"

        <DataMember(Name:="Success", EmitDefaultValue:=False)>
        Private m_Success As Boolean

        Public Property Success As Boolean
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
