' Carries two counts, Bytes and Records, and a DataString. Its callbacks keep DataString empty
' rather than Nothing except while it is being written. Its DataContract sets no namespace, so
' unlike the other ThirdParty objects its contract falls back to the serializer's default
' namespace, which is built from the CLR namespace.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.ThirdParty

    ' <summary>
    ' Represents statistics
    ' </summary>

    <Serializable()>
    <DataContract()>
    Public Class Statistics
        Inherits InsObject

#Region "Public Properties"

        ''' <summary>
        ''' Both counts are omitted from the payload when zero and read back as 0 when absent.
        ''' </summary>
        <DataMember(Name:="Bytes", EmitDefaultValue:=False)>
        Protected m_Bytes As Integer
        Public Property Bytes() As Integer
            Get
                Return m_Bytes
            End Get
            Set(ByVal value As Integer)
                SetFieldValue2(m_Bytes, value)
            End Set
        End Property

        ''' <summary>
        ''' The String.Empty initialiser runs only when the object is constructed. Deserialization
        ''' skips it, which is why OnDeserializedMethod sets the same default again.
        ''' </summary>
        <DataMember(Name:="DataString", EmitDefaultValue:=False)>
        Protected m_DataString As String = String.Empty
        Public Property DataString() As String
            Get
                Return m_DataString
            End Get
            Set(ByVal Value As String)
                SetFieldValue2(m_DataString, Value)
            End Set
        End Property

        <DataMember(Name:="Records", EmitDefaultValue:=False)>
        Protected m_Records As Integer
        Public Property Records() As Integer
            Get
                Return m_Records
            End Get
            Set(ByVal value As Integer)
                SetFieldValue2(m_Records, value)
            End Set
        End Property

#End Region

#Region "Serialization"

        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' A blank DataString is cleared to Nothing so it is not written, and
            ' OnSerializedMethod then puts String.Empty back.
            If String.IsNullOrWhiteSpace(m_DataString) Then
                m_DataString = Nothing
            End If
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_DataString Is Nothing Then
                m_DataString = String.Empty
            End If
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_DataString Is Nothing Then
                m_DataString = String.Empty
            End If
        End Sub

#End Region

    End Class

End Namespace
