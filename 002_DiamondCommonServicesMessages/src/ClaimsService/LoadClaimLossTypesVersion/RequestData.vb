' Carries one integer, VersionId, for a claim loss types version load. A VersionId of zero is
' omitted from the serialized message and arrives as zero.
Namespace ClaimsService.LoadClaimLossTypesVersion

    <Runtime.Serialization.DataContractAttribute()>
    Public Class RequestData
        Inherits RequestDataBase

        <runtime.serialization.datamember(name:="VersionId", emitdefaultvalue:=false)> Private m_VersionId As integer
        Public Property VersionId As integer
            Get
                Return m_VersionId
            End Get
            Set(ByVal value As integer)
                m_VersionId = Value
            End Set
        End Property
        
    End Class

End Namespace
