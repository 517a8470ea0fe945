Namespace ClaimsService.SaveSalvageAuction

    <Runtime.Serialization.DataContractAttribute()>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region "Members"

        ''' <summary>
        ''' A False Success is omitted from the message and arrives as False, so absence and failure
        ''' read the same.
        ''' </summary>
        <runtime.serialization.datamember(name:="Success", emitdefaultvalue:=false)> Private m_Success As Boolean
        Public Property Success As Boolean
            Get
                Return m_Success
            End Get
            Set(value As Boolean)
                m_Success = value
            End Set
        End Property

        ''' <summary>
        ''' A SalvageAuctionNum of 0 is not emitted and reads back as 0. Zero is the one value that
        ''' cannot be told from absence.
        ''' </summary>
        <runtime.serialization.datamember(name:="SalvageAuctionNum", emitdefaultvalue:=false)> Private m_SalvageAuctionNum As Integer
        Public Property SalvageAuctionNum As Integer
            Get
                Return m_SalvageAuctionNum
            End Get
            Set(ByVal value As Integer)
                m_SalvageAuctionNum = value
            End Set
        End Property

#End Region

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
