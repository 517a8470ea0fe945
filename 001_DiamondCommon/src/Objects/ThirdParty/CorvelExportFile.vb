Imports System.Diagnostics.CodeAnalysis
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.ThirdParty

    ''' <summary>
    ''' Carries one string, Buffer, that stays non-null in memory but is left out of the serialized
    ''' form when empty; the serializing hook swaps empty for Nothing, and the serialized and
    ''' deserialized hooks turn Nothing back into String.Empty.
    ''' </summary>
    Public Class CorvelExportFile
        Inherits InsObject

#Region "Public Properties"

        ''' <summary>
        ''' The DataMember is on the private field, so the serializer reads and writes it directly
        ''' and never runs the property setter.
        ''' </summary>
        <DataMember(Name:="Buffer", EmitDefaultValue:=False)>
        Private m_Buffer As String = String.Empty
        Public Property Buffer() As String
            Get
                Return m_Buffer
            End Get
            Set(ByVal value As String)
                SetFieldValue2(m_Buffer, value)
            End Set
        End Property

#End Region

#Region "Serialization"

        ''' <summary>
        ''' Empty Buffer is set to Nothing so that EmitDefaultValue:=False leaves
        ''' it out of the payload.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrEmpty(m_Buffer) Then
                m_Buffer = Nothing
            End If
        End Sub

        ''' <summary>
        ''' Restores String.Empty on the sender's copy after writing.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_Buffer Is Nothing Then
                m_Buffer = String.Empty
            End If
        End Sub

        ''' <summary>
        ''' A payload without Buffer leaves the field Nothing here, so the property still returns
        ''' String.Empty after receipt.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_Buffer Is Nothing Then
                m_Buffer = String.Empty
            End If
        End Sub

#End Region

    End Class

End Namespace
