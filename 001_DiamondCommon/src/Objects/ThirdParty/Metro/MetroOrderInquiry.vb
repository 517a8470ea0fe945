' Request type that carries a list of OrderInquiry entries alongside the fields inherited from
' MetroRequestBase. The list is built on the first read of OrderInquirys, so callers can add to it
' straight away.
Imports System.Runtime.Serialization

Namespace Objects.ThirdParty.Metro
    <Serializable()>
    <DataContract([Namespace]:="http://www.metroreporting.com", Name:="MetroOrderInquiry")>
    Public Class MetroOrderInquiry
        Inherits MetroRequestBase
        ''' <summary>
        ''' The DataMember attribute names the wire element OrderInquirys, so renaming the field or
        ''' the property leaves the serialized name unchanged.
        ''' </summary>
        <DataMember(Name:="OrderInquirys", EmitDefaultValue:=False)>
        Private m_OrderInquirys As List(Of OrderInquiry)
        Public Property OrderInquirys As List(Of OrderInquiry)
            Get
                If m_OrderInquirys Is Nothing Then m_OrderInquirys = New List(Of OrderInquiry)
                Return m_OrderInquirys
            End Get
            Set(value As List(Of OrderInquiry))
                m_OrderInquirys = value
            End Set
        End Property

#Region " OnSerializing "
        ''' <summary>
        ''' Only the base class has strings to blank and restore, and the serializer runs its
        ''' callbacks for this type too.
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
