Imports System.Runtime.Serialization

Namespace Objects.ThirdParty

    ''' <summary>
    ''' Blank state text is cleared before writing and restored afterwards, so outside serialization
    ''' ADState reads as String.Empty rather than Nothing.
    ''' </summary>
    <Serializable>
    Public Class ChoicePointAddress
        Inherits Entity

        <DataMember(Name:="ADState", EmitDefaultValue:=False)> _
        Private m_ADState As String
        Public Property ADState() As String
            Get
                Return m_ADState
            End Get
            Set
                SetFieldValue(m_ADState, value, NameOf(ADState))
            End Set
        End Property

        ''' <summary>
        ''' With EmitDefaultValue off, a Nothing state is left out of the output, so blank or
        ''' whitespace-only text is cleared first.
        ''' </summary>
        <OnSerializing>
        Friend Sub OnSerializingMethod(context As StreamingContext)

            ' need to set the value to nothing for serialiation
            If String.IsNullOrWhiteSpace(m_ADState) Then
                m_ADState = Nothing
            End If

        End Sub

        ''' <summary>
        ''' Whitespace-only text comes back as String.Empty, not as its original value.
        ''' </summary>
        <OnSerialized>
        Friend Sub OnSerializedMethod(context As StreamingContext)

            ' the value has been serialized, set it back
            If m_ADState Is Nothing Then
                m_ADState = String.Empty
            End If

        End Sub

        ''' <summary>
        ''' An omitted member arrives as Nothing; this keeps readers seeing String.Empty.
        ''' </summary>
        <OnDeserialized>
        Friend Sub OnDeserializedMethod(context As StreamingContext)

            ' after deserializing, set the values to their defaults (Empty or String.Empty)
            If m_ADState Is Nothing Then
                m_ADState = String.Empty
            End If

        End Sub

    End Class

End Namespace
