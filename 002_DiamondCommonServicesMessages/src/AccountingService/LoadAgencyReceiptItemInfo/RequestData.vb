' Holds the request data for loading agency receipt item info: a single
' AccountingAgencyReceiptsId, which is omitted from the message when 0. The class is declared
' Partial, so it can be split over several source files.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Accounting

Namespace AccountingService.LoadAgencyReceiptItemInfo

    <DataContract()>
    Partial Public Class RequestData
        Inherits RequestDataBase

        <DataMember(EmitDefaultValue:=False, Name:="AccountingAgencyReceiptsId")>
        Private m_AccountingAgencyReceiptsId As Integer

        Public Sub New()
        End Sub

        Public Property AccountingAgencyReceiptsId() As Integer
            Get
                Return m_AccountingAgencyReceiptsId
            End Get
            Set(value As Integer)
                m_AccountingAgencyReceiptsId = value
            End Set
        End Property

    End Class

End Namespace
