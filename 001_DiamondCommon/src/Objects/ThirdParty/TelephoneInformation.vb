' Holds a telephone record: classification, usage indicator, exchange, number, extension and a
' contact-hour window. Its properties route writes through SetFieldValue. The serialization hooks
' treat the three string fields the same way PolicyInformation treats its strings: blanks become
' Nothing for writing, and Nothing becomes String.Empty after a write or a read.
Imports System.Runtime.Serialization
Imports Ralrolor.RuleEngine

Namespace Objects.ThirdParty
    <Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class TelephoneInformation
        Inherits InsObject
        ''' <summary>
        ''' The string fields have no initializer, so on a newly constructed instance they are
        ''' Nothing. They become String.Empty only after a serialization pass or a deserialization.
        ''' </summary>
        <DataMember(Name:="Classification", EmitDefaultValue:=False)> _
        Private m_Classification As String
        <DataMember(Name:="GroupUsageIndicator", EmitDefaultValue:=False)> _
        Private m_GroupUsageIndicator As String
        ''' <summary>
        ''' For the Integer members, EmitDefaultValue:=False omits a value of 0, and a missing
        ''' element deserializes as 0. Example: Exchange = 0 and Extension = 0 produce no elements,
        ''' so a zero and a value that was never set cannot be told apart. The hooks below do not
        ''' touch these members.
        ''' </summary>
        <DataMember(Name:="Exchange", EmitDefaultValue:=False)> _
        Private m_Exchange As Integer
        <DataMember(Name:="Number", EmitDefaultValue:=False)> _
        Private m_Number As String
        <DataMember(Name:="Extension", EmitDefaultValue:=False)> _
        Private m_Extension As Integer
        <DataMember(Name:="HourToContactFrom", EmitDefaultValue:=False)> _
        Private m_HourToContactFrom As Integer
        <DataMember(Name:="HourToContactTo", EmitDefaultValue:=False)> _
        Private m_HourToContactTo As Integer


        Public Property Classification As String
            Get
                Return m_Classification
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_Classification, Value, "Classification", True)
            End Set
        End Property
        Public Property GroupUsageIndicator As String
            Get
                Return m_GroupUsageIndicator
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_GroupUsageIndicator, Value, "GroupUsageIndicator", True)
            End Set
        End Property
        Public Property Exchange As Integer
            Get
                Return m_Exchange
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_Exchange, Value, "Exchange", True)
            End Set
        End Property
        Public Property Number As String
            Get
                Return m_Number
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_Number, Value, "Number", True)
            End Set
        End Property
        Public Property Extension As Integer
            Get
                Return m_Extension
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_Extension, Value, "Extension", True)
            End Set
        End Property
        Public Property HourToContactFrom As Integer
            Get
                Return m_HourToContactFrom
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_HourToContactFrom, Value, "HourToContactFrom", True)
            End Set
        End Property
        Public Property HourToContactTo As Integer
            Get
                Return m_HourToContactTo
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_HourToContactTo, Value, "HourToContactTo", True)
            End Set
        End Property

        ''' <summary>
        ''' Blank or whitespace-only strings become Nothing so that their elements are omitted.
        ''' Example: m_Number = "  " is not written, and OnSerialized then leaves it as
        ''' String.Empty.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If String.IsNullOrWhiteSpace(m_Classification) Then
                m_Classification = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_GroupUsageIndicator) Then
                m_GroupUsageIndicator = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_Number) Then
                m_Number = Nothing
            End If
        End Sub


        ''' <summary>
        ''' Puts String.Empty back into any string left as Nothing, including ones that were Nothing
        ''' before serialization. After a write, therefore, none of the three getters returns
        ''' Nothing.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If m_Classification Is Nothing Then
                m_Classification = String.Empty
            End If
            If m_GroupUsageIndicator Is Nothing Then
                m_GroupUsageIndicator = String.Empty
            End If
            If m_Number Is Nothing Then
                m_Number = String.Empty
            End If
        End Sub


        ''' <summary>
        ''' Omitted strings arrive as Nothing because no initializer runs during deserialization.
        ''' Here they are set to String.Empty, matching the state after OnSerialized.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If m_Classification Is Nothing Then
                m_Classification = String.Empty
            End If
            If m_GroupUsageIndicator Is Nothing Then
                m_GroupUsageIndicator = String.Empty
            End If
            If m_Number Is Nothing Then
                m_Number = String.Empty
            End If
        End Sub


    End Class

End Namespace
