' Carries the accounting date for a request that creates municipal checks, as a data contract
' built on the shared request base.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects

Namespace CheckService.CreateMunicipalChecks

    <DataContract> Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' With EmitDefaultValue off, this field is left out of the message when it holds its
        ''' type's default value, and the receiver then sees that default.
        ''' </summary>
        <DataMember(Name:="AccountingDate", EmitDefaultValue:=False)> Private m_AccountingDate As InsDateTime

        Public Sub New()

            MyBase.New()

        End Sub

        Public Property AccountingDate() As InsDateTime
            Get
                Return m_AccountingDate
            End Get
            Set(ByVal Value As InsDateTime)
                m_AccountingDate = Value
            End Set
        End Property

#Region "      Declarations "


#End Region

#Region "      Methods "

#End Region

    End Class

End Namespace
