' Carries one SalvageAuction to save.
Imports Diamond.Common.Objects.Claims.Salvage

Namespace ClaimsService.SaveSalvageAuction

    <runtime.serialization.datacontract()>
    Public Class RequestData : Inherits RequestDataBase

#Region "Members"

        <runtime.serialization.datamember(name:="SalvageAuction", emitdefaultvalue:=false)> Private m_SalvageAuction As SalvageAuction
        Public Property SalvageAuction As SalvageAuction
            Get
                ' Reading the property creates an empty SalvageAuction when none is set, so
                ' callers never see Nothing. The serializer reads the field, so an untouched
                ' auction stays Nothing and is omitted.
                If m_SalvageAuction Is Nothing Then m_SalvageAuction = New SalvageAuction
                Return m_SalvageAuction
            End Get
            Set(value As SalvageAuction)
                m_SalvageAuction = value
            End Set
        End Property

#End Region

    End Class

End Namespace
