' Acknowledgement type that adds a FileError text and a list of OrderAck results to what
' MetroAcknowledgementBase carries. FileError follows the blank-to-Nothing-and-back pattern in the
' three callbacks. It is therefore left out of the output when blank and reads as String.Empty
' after any serialization or deserialization. Ord_Ack is created on first read and is written
' whenever the field is not Nothing, even when the list is empty.
Imports System.Runtime.Serialization

Namespace Objects.ThirdParty.Metro
    <Serializable()>
    <DataContract([Namespace]:="http://www.metroreporting.com", Name:="MetroRequestAcknowledgement")>
    Public Class MetroRequestAcknowledgement
        Inherits MetroAcknowledgementBase

        <DataMember(Name:="FileError", EmitDefaultValue:=False)>
        Private m_FileError As String = String.Empty
        Public Property FileError As String
            Get
                Return m_FileError
            End Get
            Set(value As String)
                m_FileError = value
            End Set
        End Property

        <DataMember(Name:="Ord_Ack", EmitDefaultValue:=False)>
        Private m_Ord_Ack As List(Of OrderAck)
        ''' <summary>
        ''' The wire name Ord_Ack comes from the DataMember attribute. Each OrderAck in the list
        ''' runs its own callbacks for its string fields when it is written or read.
        ''' </summary>
        Public Property Ord_Ack As List(Of OrderAck)
            Get
                If m_Ord_Ack Is Nothing Then m_Ord_Ack = New List(Of OrderAck)
                Return m_Ord_Ack
            End Get
            Set(value As List(Of OrderAck))
                m_Ord_Ack = value
            End Set
        End Property

#Region " OnSerializing - OnSerialized - OnDeserialized "

#Region " OnSerializing "
        <System.Runtime.Serialization.OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' Set Strings properties to Nothing so they won't be emitted
            If String.IsNullOrWhiteSpace(m_FileError) Then m_FileError = Nothing
        End Sub
#End Region

#Region " OnSerialized "
        <System.Runtime.Serialization.OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' Convert strings properties to String.Empty (after serialization)
            If m_FileError Is Nothing Then m_FileError = String.Empty
        End Sub
#End Region

#Region " OnDeserialized "
        <System.Runtime.Serialization.OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' Convert strings properties to String.Empty (after DEserialization)
            If m_FileError Is Nothing Then m_FileError = String.Empty
        End Sub
#End Region

#End Region

    End Class
End Namespace
