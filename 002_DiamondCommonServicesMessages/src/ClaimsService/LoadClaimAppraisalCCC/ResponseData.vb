Imports Diamond.Common.Objects.Claims.Appraisal
Imports Diamond.Common.Objects

Namespace ClaimsService.LoadClaimAppraisalCCC

    ''' <summary>
    ''' KnownType registers CCCEvent with the serializer for the Events collection.
    ''' </summary>
    <Runtime.Serialization.KnownType(GetType(CCCEvent)),
    Runtime.Serialization.DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' CCCAppraisal and Events have no lazy getter, so either can be Nothing. A Nothing member
        ''' is left out of the message, so callers must check both before use.
        ''' </summary>
        <Runtime.Serialization.DataMember(name:="CCCAppraisal", emitdefaultvalue:=False)> Private m_CCCAppraisal As CCC
        Public Property CCCAppraisal As CCC
            Get
                Return m_CCCAppraisal
            End Get
            Set(value As CCC)
                m_CCCAppraisal = value
            End Set
        End Property

        <Runtime.Serialization.DataMember(name:="Events", emitdefaultvalue:=False)> Private m_Events As InsCollection(Of CCCEvent)
        Public Property Events As InsCollection(Of CCCEvent)
            Get
                Return m_Events
            End Get
            Set(value As InsCollection(Of CCCEvent))
                m_Events = value
            End Set
        End Property

#Region " serialization methods "
        ''' <summary>
        ''' The serializer finds these callbacks by attribute. Friend access is enough as long as
        ''' the StreamingContext signature stays.
        ''' </summary>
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
