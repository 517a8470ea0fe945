' Carries four dates for the expiration-date adjustment as a data contract. Each date is a
' DateTime field exposed by a plain property. A date is left out of the serialized message while
' it still holds DateTime.MinValue, so an unset date reaches the receiver as MinValue.
Imports System.Runtime.Serialization

Namespace TransactionService.AdjustExpDateToMatchOriginalInceptionDate

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

#Region "Properties"

#Region " EffDate "

        ''' <summary>
        ''' With EmitDefaultValue False, an EffDate of DateTime.MinValue is not written, and the
        ''' receiver's field keeps MinValue, so a sent MinValue and an unset date cannot be told
        ''' apart.
        ''' </summary>
        <DataMember(Name:="EffDate", EmitDefaultValue:=False)>
        Private m_EffDate As DateTime

        Public Property EffDate() As DateTime
            Get
                Return m_EffDate
            End Get
            Set(value As DateTime)
                m_EffDate = value
            End Set
        End Property

#End Region

#Region " FirstEffDate "

        ''' <summary>
        ''' Follows the same omission rule as EffDate, and the wire name matches the property name.
        ''' </summary>
        <DataMember(Name:="FirstEffDate", EmitDefaultValue:=False)>
        Private m_FirstEffDate As DateTime

        Public Property FirstEffDate() As DateTime
            Get
                Return m_FirstEffDate
            End Get
            Set(value As DateTime)
                m_FirstEffDate = value
            End Set
        End Property

#End Region

#Region " ExpDate "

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

#End Region ' Properties

    End Class

End Namespace
