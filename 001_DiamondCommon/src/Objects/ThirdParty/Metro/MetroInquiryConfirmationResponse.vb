' Acknowledgement type that adds one ConfirmationResponse member to what MetroAcknowledgementBase
' carries. The getter builds an empty ConfirmationResponse on first read, so the property never
' returns Nothing, whether the instance was built in code or deserialized.
Imports System.Runtime.Serialization

Namespace Objects.ThirdParty.Metro
    <Serializable()>
    <DataContract([Namespace]:="http://www.metroreporting.com", Name:="MetroInquiryConfirmationResponse")>
    Public Class MetroInquiryConfirmationResponse
        Inherits MetroAcknowledgementBase

        <DataMember(Name:="ConfirmationResponse", EmitDefaultValue:=False)>
        Private m_ConfirmationResponse As ConfirmationResponse
        ''' <summary>
        ''' Because reading the property fills the field, the element is left out of the output only
        ''' when the field is still Nothing at serialization time, meaning nothing has read it and
        ''' no other value was assigned.
        ''' </summary>
        Public Property ConfirmationResponse As ConfirmationResponse
            Get
                If m_ConfirmationResponse Is Nothing Then m_ConfirmationResponse = New ConfirmationResponse
                Return m_ConfirmationResponse
            End Get
            Set(value As ConfirmationResponse)
                m_ConfirmationResponse = value
            End Set
        End Property

#Region " OnSerializing "
        ''' <summary>
        ''' No string members are declared here, so these callbacks have nothing to normalize.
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
