Imports Diamond.Common.Objects

Namespace ClaimsService.LoadPolicySystemCombo

    ''' <summary>
    ''' KnownType registers ComboData2 with the serializer for this contract. Keep it while
    ''' ComboData2 items travel in ComboValues.
    ''' </summary>
    <Runtime.Serialization.KnownType(GetType(ComboData2)),
    Runtime.Serialization.DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' The serializer reads this private field directly and skips the getter. A collection that
        ''' was never read is still Nothing, so EmitDefaultValue leaves it out of the message.
        ''' </summary>
        <runtime.serialization.datamember(name:="ComboValues", emitdefaultvalue:=false)> Private m_ComboValues As InsCollection(Of ComboData2)
        Public Property ComboValues As InsCollection(Of ComboData2)
            Get
                ' Callers never get Nothing. A response that arrives without ComboValues reads as
                ' an empty collection.
                If m_ComboValues Is Nothing Then m_ComboValues = New InsCollection(Of ComboData2)
                Return m_ComboValues
            End Get
            Set(value As InsCollection(Of ComboData2))
                m_ComboValues = value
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
