' Holds a serializable link record of three identifiers, an ordering integer and four bureau code
' strings, and writes each one through the base SetFieldValue with its property name. Identifier
' getters create an empty IdValue on first read, so callers never get Nothing from them. The three
' serialization callbacks form a cycle around each write. Blank codes become Nothing so they are
' left out, then become empty strings again afterwards, and a read fills any absent code with an
' empty string.
Imports System.Runtime.Serialization

Namespace Objects.Modifiers
    <Serializable()>
    <DataContract()>
    Public Class LimitLink
        Inherits InsObject

#Region "Constructors"
        Sub New()
        End Sub
#End Region


#Region "Properties"

        ''' <summary>
        ''' The wire name comes from the Name argument, not from the field or property name, so it
        ''' must stay exactly as written for existing data to keep binding to this field.
        ''' </summary>
        <DataMember(Name:="CoverageCodeCersionLimit_id", EmitDefaultValue:=False)>
        Protected m_CoverageCodeVersionLimit_id As IdValue
        Public Property CoverageCodeCersionLimit_id As IdValue
            Get
                ' Reading an unset id both returns and stores a new IdValue, so the field is no
                ' longer Nothing afterwards and will be written on the next serialization.
                If m_CoverageCodeVersionLimit_id Is Nothing Then m_CoverageCodeVersionLimit_id = New IdValue()
                Return m_CoverageCodeVersionLimit_id
            End Get
            Set(value As IdValue)
                SetFieldValue(m_CoverageCodeVersionLimit_id, value, "CoverageCodeCersionLimit_id", True)
            End Set
        End Property

        <DataMember(Name:="CoverageCodeVersion_id", EmitDefaultValue:=False)>
        Protected m_CoverageCodeVersion_id As IdValue
        Public Property CoverageCodeVersion_id As IdValue
            Get
                If m_CoverageCodeVersion_id Is Nothing Then m_CoverageCodeVersion_id = New IdValue()
                Return m_CoverageCodeVersion_id
            End Get
            Set(value As IdValue)
                SetFieldValue(m_CoverageCodeVersion_id, value, "CoverageCodeVersion_id", True)
            End Set
        End Property

        <DataMember(Name:="CoverageLimit_id", EmitDefaultValue:=False)>
        Protected m_CoverageLimit_id As IdValue
        Public Property CoverageLimit_id As IdValue
            Get
                If m_CoverageLimit_id Is Nothing Then m_CoverageLimit_id = New IdValue()
                Return m_CoverageLimit_id
            End Get
            Set(value As IdValue)
                SetFieldValue(m_CoverageLimit_id, value, "CoverageLimit_id", True)
            End Set
        End Property

        ''' <summary>
        ''' With EmitDefaultValue False an order of 0 is not written, and reading it back still
        ''' yields 0 because that is the Integer default.
        ''' </summary>
        <DataMember(Name:="LimitOrder", EmitDefaultValue:=False)>
        Protected m_LimitOrder As Integer
        Public Property LimitOrder As Integer
            Get
                Return m_LimitOrder
            End Get
            Set(value As Integer)
                SetFieldValue(m_LimitOrder, value, "LimitOrder", True)
            End Set
        End Property

        ''' <summary>
        ''' Each bureau code getter returns the raw field, which is Nothing on a new instance until
        ''' set and only becomes empty after a serialization or deserialization callback runs.
        ''' </summary>
        <DataMember(Name:="ISO_BureauCode", EmitDefaultValue:=False)>
        Protected m_ISO_BureauCode As String
        Public Property ISO_BureauCode As String
            Get
                Return m_ISO_BureauCode
            End Get
            Set(value As String)
                SetFieldValue(m_ISO_BureauCode, value, "ISO_BureauCode", True)
            End Set
        End Property

        <DataMember(Name:="AAIS_BureauCode", EmitDefaultValue:=False)>
        Protected m_AAIS_BureauCode As String
        Public Property AAIS_BureauCode As String
            Get
                Return m_AAIS_BureauCode
            End Get
            Set(value As String)
                SetFieldValue(m_AAIS_BureauCode, value, "AAIS_BureauCode", True)
            End Set
        End Property

        <DataMember(Name:="NAII_BureauCode", EmitDefaultValue:=False)>
        Protected m_NAII_BureauCode As String
        Public Property NAII_BureauCode As String
            Get
                Return m_NAII_BureauCode
            End Get
            Set(value As String)
                SetFieldValue(m_NAII_BureauCode, value, "NAII_BureauCode", True)
            End Set
        End Property

        <DataMember(Name:="NISS_BureauCode", EmitDefaultValue:=False)>
        Protected m_NISS_BureauCode As String
        Public Property NISS_BureauCode As String
            Get
                Return m_NISS_BureauCode
            End Get
            Set(value As String)
                SetFieldValue(m_NISS_BureauCode, value, "NISS_BureauCode", True)
            End Set
        End Property

#End Region

#Region "Serialization"
        ''' <summary>
        ''' Serialization Entry Point
        ''' </summary>
        ''' <param name="context"></param>
        ''' <remarks></remarks>
        <OnSerializing()>
        Friend Overloads Sub OnSerializingMethod(context As System.Runtime.Serialization.StreamingContext)
            ' Whitespace-only codes are cleared before writing so that EmitDefaultValue False
            ' drops them; for example, a code of three spaces becomes Nothing and is not emitted.
            If String.IsNullOrWhiteSpace(m_ISO_BureauCode) Then m_ISO_BureauCode = Nothing
            If String.IsNullOrWhiteSpace(m_AAIS_BureauCode) Then m_AAIS_BureauCode = Nothing
            If String.IsNullOrWhiteSpace(m_NAII_BureauCode) Then m_NAII_BureauCode = Nothing
            If String.IsNullOrWhiteSpace(m_NISS_BureauCode) Then m_NISS_BureauCode = Nothing
        End Sub

        ''' <summary>
        ''' Serialization Exit Point
        ''' </summary>
        ''' <param name="context"></param>
        ''' <remarks></remarks>
        <OnSerialized()>
        Friend Overloads Sub OnSerializedMethod(context As System.Runtime.Serialization.StreamingContext)
            ' Runs after writing and turns every Nothing code into an empty string, so a code that
            ' held three spaces before serialization is left as an empty string, not its old
            ' value.
            If m_ISO_BureauCode Is Nothing Then m_ISO_BureauCode = String.Empty
            If m_AAIS_BureauCode Is Nothing Then m_AAIS_BureauCode = String.Empty
            If m_NAII_BureauCode Is Nothing Then m_NAII_BureauCode = String.Empty
            If m_NISS_BureauCode Is Nothing Then m_NISS_BureauCode = String.Empty
        End Sub

        ''' <summary>
        ''' Serialization Entry Point
        ''' </summary>
        ''' <param name="context"></param>
        ''' <remarks>Any code here will not be run as deserializaiton does not invoke the constructor</remarks>
        <OnDeserialized()>
        Friend Overloads Sub OnDeserializedMethod(context As System.Runtime.Serialization.StreamingContext)
            ' Deserialization skips the constructor and any member missing from the stream, so a
            ' code dropped on write arrives as Nothing; this maps it to an empty string to match
            ' the state after OnSerialized.
            If m_ISO_BureauCode Is Nothing Then m_ISO_BureauCode = String.Empty
            If m_AAIS_BureauCode Is Nothing Then m_AAIS_BureauCode = String.Empty
            If m_NAII_BureauCode Is Nothing Then m_NAII_BureauCode = String.Empty
            If m_NISS_BureauCode Is Nothing Then m_NISS_BureauCode = String.Empty
        End Sub


#End Region

    End Class
End Namespace
