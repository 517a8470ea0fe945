' Request type that carries a list of Order entries together with the account and request fields
' inherited from MetroRequestBase. Orders is created on first read, so callers can add orders to a
' new instance directly.
Imports System.Runtime.Serialization

Namespace Objects.ThirdParty.Metro
    <Serializable()>
    <DataContract([Namespace]:="http://www.metroreporting.com", Name:="MetroRequestMain")>
    Public Class MetroRequestMain
        Inherits MetroRequestBase

        <DataMember(Name:="Orders", EmitDefaultValue:=False)>
        Private m_Orders As List(Of Order)
        ''' <summary>
        ''' A list that has been read is written even when empty, as an empty Orders element; only a
        ''' field that is still Nothing is omitted.
        ''' </summary>
        Public Property Orders As List(Of Order)
            Get
                If m_Orders Is Nothing Then m_Orders = New List(Of Order)
                Return m_Orders
            End Get
            Set(value As List(Of Order))
                m_Orders = value
            End Set
        End Property

#Region " OnSerializing "
        ''' <summary>
        ''' No strings are declared here; MetroRequestBase's callbacks cover the shared ones.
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
