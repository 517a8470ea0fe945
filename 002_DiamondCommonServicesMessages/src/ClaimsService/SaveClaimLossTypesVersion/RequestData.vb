Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Claims

Namespace ClaimsService.SaveClaimLossTypesVersion

    ''' <summary>
    ''' KnownType registers ClaimLossTypeVersion with the serializer for the collection below.
    ''' </summary>
    <Runtime.Serialization.DataContract()>
    <Runtime.Serialization.KnownType(GetType(ClaimLossTypeVersion))>
    Public Class RequestData
        Inherits RequestDataBase

        <runtime.serialization.datamember(name:="ClaimLossTypesVersion", emitdefaultvalue:=false)> Protected m_ClaimLossTypesVersion As InsCollection(Of ClaimLossTypeVersion)
        Public Property ClaimLossTypesVersion As InsCollection(Of ClaimLossTypeVersion)
            Get
                ' A read never yields Nothing. A collection that was never read stays Nothing and
                ' is omitted. Once it has been read, even an empty collection is sent as an empty
                ' element, because only Nothing counts as the default.
                If m_ClaimLossTypesVersion Is Nothing Then m_ClaimLossTypesVersion = New InsCollection(Of ClaimLossTypeVersion)
                Return m_ClaimLossTypesVersion
            End Get
            Set(value As InsCollection(Of ClaimLossTypeVersion))
                m_ClaimLossTypesVersion = value
            End Set
        End Property

#Region " serialization methods "
        <Runtime.Serialization.OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As Runtime.Serialization.StreamingContext)
            'add logic here if you need to set values not serialized before serialization
        End Sub
        <Runtime.Serialization.OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As Runtime.Serialization.StreamingContext)
            'add logic here if you needed to set values before serialization and now need to unset them
        End Sub
        <Runtime.Serialization.OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As Runtime.Serialization.StreamingContext)
            'add logic here that need to run once the object has been completely deserialized
        End Sub
#End Region
    End Class

End Namespace
