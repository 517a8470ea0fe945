Imports Diamond.Common.Objects.Claims.Appraisal
Imports Diamond.Common.Objects

Namespace ClaimsService.SelectAppraiser

    <Runtime.Serialization.DataContractAttribute()>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' Success and AppraiserId at their defaults (False and 0) are left out of the message and
        ''' read back the same. An AppraiserId of 0 cannot be told from absence.
        ''' </summary>
        <runtime.serialization.datamember(name:="Success", emitdefaultvalue:=false)> Private m_Success As Boolean
        Public Property Success As Boolean
            Get
                Return m_Success
            End Get
            Set(ByVal value As Boolean)
                m_Success = value
            End Set
        End Property

        <runtime.serialization.datamember(name:="AppraiserId", emitdefaultvalue:=false)> Private m_AppraiserId As Integer
        Public Property AppraiserId As Integer
            Get
                Return m_AppraiserId
            End Get
            Set(ByVal value As Integer)
                m_AppraiserId = value
            End Set
        End Property

        ''' <summary>
        ''' Events has no lazy getter and may be Nothing. A Nothing collection is omitted from the
        ''' message instead of being sent empty.
        ''' </summary>
        <runtime.serialization.datamember(name:="Events", emitdefaultvalue:=false)> Private m_Events As InsCollection(Of CCCEvent)
        Public Property Events As InsCollection(Of CCCEvent)
            Get
                Return m_Events
            End Get
            Set(ByVal value As InsCollection(Of CCCEvent))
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
