' Request type that adds a single StatusInquiry member to the account and request fields inherited
' from MetroRequestBase. The getter creates an empty StatusInquiry on first read, so callers can
' fill it in without a null check.
Imports System.Runtime.Serialization

Namespace Objects.ThirdParty.Metro
    <Serializable()>
    <DataContract([Namespace]:="http://www.metroreporting.com", Name:="MetroBatchOrderInquiry")>
    Public Class MetroBatchOrderInquiry
        Inherits MetroRequestBase

        <DataMember(Name:="StatusInquiry", EmitDefaultValue:=False)>
        Private m_StatusInquiry As StatusInquiry
        ''' <summary>
        ''' Reading this property before serializing stores a new instance, so an empty
        ''' StatusInquiry element is then written instead of being omitted.
        ''' </summary>
        Public Property StatusInquiry As StatusInquiry
            Get
                If m_StatusInquiry Is Nothing Then m_StatusInquiry = New StatusInquiry
                Return m_StatusInquiry
            End Get
            Set(value As StatusInquiry)
                m_StatusInquiry = value
            End Set
        End Property

#Region " OnSerializing "
        ''' <summary>
        ''' This class declares no strings; the base class callbacks, which the serializer runs for
        ''' this type as well, normalize Account, BillingAccount and RequestID.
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
