' Holds an id and a text value as a serializable pair. Its callbacks omit blank text from data
' contract output and give it back as an empty string after writing or reading.
Imports System.Runtime.Serialization

Namespace Objects.Policy.Agency

#Region " RatingDisk Class "

<Serializable()> <DataContract()> Public Class RatingDisk
    Inherits InsObject
#Region " Class Member Declarations "

    <DataMember(Name:="Id", EmitDefaultValue:=False)> Private m_rId As Int32

    <DataMember(Name:="Value", EmitDefaultValue:=False)> Private m_Value As String

#End Region

#Region " Properties "

    Public Property Id As Integer
        Get
            Return m_rId
        End Get
        Set(value As Integer)
            ' This assigns the field directly, unlike Value, which goes through SetFieldValue.
            m_rId = value
        End Set
    End Property

    Public Property Value As String
        Get
            Return m_Value
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_Value, value, "Value", True)
        End Set
    End Property

#End Region

#Region " De/Serialization Events "

    <OnSerializing()>
    Friend Sub OnSerializingMethod(context As StreamingContext)

        ' Whitespace-only text becomes Nothing for the write and returns as String.Empty
        ' afterward, so a value of two spaces ends up empty.
        If String.IsNullOrWhiteSpace(m_Value) Then
            m_Value = Nothing
        End If

    End Sub

    <OnSerialized()>
    Friend Sub OnSerializedMethod(context As StreamingContext)

        If m_Value Is Nothing Then
            m_Value = String.Empty
        End If

    End Sub

    <OnDeserialized()>
    Friend Sub OnDeserializedMethod(context As StreamingContext)

        If m_Value Is Nothing Then
            m_Value = String.Empty
        End If

    End Sub

#End Region

End Class

#End Region

End Namespace
