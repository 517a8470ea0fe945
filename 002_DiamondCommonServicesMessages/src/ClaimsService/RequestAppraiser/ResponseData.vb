Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Claims.Appraisal

Namespace ClaimsService.RequestAppraiser

    ''' <summary>
    ''' KnownType registers Appraiser with the serializer for the Appraisers collection.
    ''' </summary>
    <Runtime.Serialization.KnownType(GetType(Appraiser)),
    Runtime.Serialization.DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' Neither collection is created on read, so each may be Nothing. A Nothing collection is
        ''' left out of the message instead of being sent empty, so callers must check both.
        ''' </summary>
        <Runtime.Serialization.DataMember(name:="Events", emitdefaultvalue:=False)> Private m_Events As InsCollection(Of CCCEvent)
        Public Property Events As InsCollection(Of CCCEvent)
            Get
                Return m_Events
            End Get
            Set(value As InsCollection(Of CCCEvent))
                m_Events = value
            End Set
        End Property

        <Runtime.Serialization.DataMember(name:="Appraisers", emitdefaultvalue:=False)> Private m_Appraisers As InsCollection(Of Appraiser)
        Public Property Appraisers As InsCollection(Of Appraiser)
            Get
                Return m_Appraisers
            End Get
            Set(value As InsCollection(Of Appraiser))
                m_Appraisers = value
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
