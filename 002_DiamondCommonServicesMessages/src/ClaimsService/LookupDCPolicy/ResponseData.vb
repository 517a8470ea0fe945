Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Claims.DC

Namespace ClaimsService.LookupDCPolicy

    ''' <summary>
    ''' KnownType registers DCLookupResult with the serializer for the Results collection.
    ''' </summary>
    <Runtime.Serialization.DataContract(), Runtime.Serialization.KnownType(GetType(DCLookupResult))>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' The wire name is Received while the property is Results. Renaming the property leaves
        ''' the contract unchanged, but changing the Name value breaks clients.
        ''' </summary>
        <runtime.serialization.datamember(name:="Received", emitdefaultvalue:=false)> Private m_Results As InsCollection(Of DCLookupResult)
        Public Property Results As InsCollection(Of DCLookupResult)
            Get
                ' Reads never return Nothing. A field that was never read stays Nothing and is
                ' left out of the message.
                If m_Results Is Nothing Then m_Results = New InsCollection(Of DCLookupResult)
                Return m_Results
            End Get
            Set(value As InsCollection(Of DCLookupResult))
                m_Results = value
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
