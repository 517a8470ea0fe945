' Acknowledgement type that adds a list of InquiryResponse entries to what
' MetroAcknowledgementBase carries. The list is created lazily, so code can call
' InquiryResponse.Add on a new instance. It is left out of the output only while the field is
' still Nothing; an empty list is written.
Imports System.Runtime.Serialization

Namespace Objects.ThirdParty.Metro
    <Serializable()>
    <DataContract([Namespace]:="http://www.metroreporting.com", Name:="MetroInquiryAcknowledgement")>
    Public Class MetroInquiryAcknowledgement
        Inherits MetroAcknowledgementBase

        <DataMember(Name:="InquiryResponse", EmitDefaultValue:=False)>
        Private m_InquiryResponse As List(Of InquiryResponse)
        ''' <summary>
        ''' Assigning Nothing through the setter is allowed; the next read replaces it with a new
        ''' empty list.
        ''' </summary>
        Public Property InquiryResponse As List(Of InquiryResponse)
            Get
                If m_InquiryResponse Is Nothing Then m_InquiryResponse = New List(Of InquiryResponse)
                Return m_InquiryResponse
            End Get
            Set(value As List(Of InquiryResponse))
                m_InquiryResponse = value
            End Set
        End Property

#Region " OnSerializing "
        ''' <summary>
        ''' This class holds no strings of its own, so there is nothing to blank or restore at this
        ''' level.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
        End Sub
#End Region

#Region " OnSerialized "
        <System.Runtime.Serialization.OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
        End Sub
#End Region

#Region " OnDeserialized "
        <System.Runtime.Serialization.OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
        End Sub
#End Region

    End Class
End Namespace
