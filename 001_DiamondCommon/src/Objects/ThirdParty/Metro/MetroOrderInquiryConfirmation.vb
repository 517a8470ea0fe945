' Request type that adds a single InquiryConfirmation member to the fields inherited from
' MetroRequestBase. The getter creates an empty InquiryConfirmation on first read, so the property
' never returns Nothing.
Imports System.Runtime.Serialization

Namespace Objects.ThirdParty.Metro
    <Serializable()>
    <DataContract([Namespace]:="http://www.metroreporting.com", Name:="MetroOrderInquiryConfirmation")>
    Public Class MetroOrderInquiryConfirmation
        Inherits MetroRequestBase

        <DataMember(Name:="InquiryConfirmation", EmitDefaultValue:=False)>
        Private m_InquiryConfirmation As InquiryConfirmation
        ''' <summary>
        ''' An instance whose property has never been read or set sends no InquiryConfirmation
        ''' element at all, because EmitDefaultValue:=False drops a field that is Nothing.
        ''' </summary>
        Public Property InquiryConfirmation As InquiryConfirmation
            Get
                If m_InquiryConfirmation Is Nothing Then m_InquiryConfirmation = New InquiryConfirmation
                Return m_InquiryConfirmation
            End Get
            Set(value As InquiryConfirmation)
                m_InquiryConfirmation = value
            End Set
        End Property

#Region " OnSerializing "
        ''' <summary>
        ''' Nothing needs normalizing at this level; MetroRequestBase's own callbacks handle the
        ''' inherited string fields.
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
