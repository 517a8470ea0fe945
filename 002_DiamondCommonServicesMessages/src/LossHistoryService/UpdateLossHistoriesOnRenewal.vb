Imports System.Runtime.Serialization
Imports System.Collections.Generic
Imports Diamond.Common.Objects.Policy

Namespace LossHistoryService

    ''' <summary>
    ''' Unlike the lookup message classes, this outer class inherits ServiceBase.
    ''' </summary>
    <DataContract()>
    Public Class UpdateLossHistoriesOnRenewal
        Inherits ServiceBase

        <DataContract()>
        Public Class Request
            Inherits RequestBase

            ''' <summary>
            ''' RiskId, JobId, Version and ErrorHistoryId are Integers with no IsRequired, so any
            ''' omitted one arrives as 0.
            ''' </summary>
            <DataMember()>
            Public Property RiskId() As Integer
            ''' <summary>
            ''' Both effective dates are non-nullable, so an omitted one arrives as Date.MinValue
            ''' rather than Nothing.
            ''' </summary>
            <DataMember()>
            Public Property OldEffectiveDate() As Date
            ''' <summary>
            ''' NewEffectiveDate is independent of OldEffectiveDate, and nothing here checks that
            ''' one follows the other.
            ''' </summary>
            <DataMember()>
            Public Property NewEffectiveDate() As Date
            <DataMember()>
            Public Property JobId() As Integer
            <DataMember()>
            Public Property Version() As Integer
            <DataMember()>
            Public Property ErrorHistoryId() As Integer
            ''' <summary>
            ''' IsApplication defaults to False when omitted.
            ''' </summary>
            <DataMember()>
            Public Property IsApplication() As Boolean
        End Class

        <DataContract()>
        Public Class Response
            Inherits ResponseBase

            ''' <summary>
            ''' Type is a free string, and this contract does not limit its values.
            ''' </summary>
            <DataMember()>
            Public Property Type() As String
            ''' <summary>
            ''' DataHistoryItem resolves through the Diamond.Common.Objects.Policy import.
            ''' </summary>
            <DataMember()>
            Public Property DataHistoryItemList() As List(Of DataHistoryItem)

        End Class

    End Class

End Namespace
