' Represents one risk grade row: an id, a description, a GL class code, separate grade strings for
' property, GL, auto and WC, and a state id, exchanged as a data contract. Setters call the
' inherited SetFieldValue with explicit type arguments and the property name. Around each write,
' the callbacks null the six text fields when blank, so EmitDefaultValue:=False leaves them out,
' and set Nothing back to String.Empty afterwards. Reading applies the same reset.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Lookup
    <Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class RiskGradeLookup
        Inherits InsObject

        ''' <summary>
        ''' The class declares no constructor, so it relies on the implicit parameterless one. A new
        ''' row starts with zero ids and Nothing strings until a setter or a serialization callback
        ''' changes them.
        ''' </summary>
        <DataMember(Name:="RiskGradeLookupId", EmitDefaultValue:=False)> Protected m_RiskGradeLookupId As Int32
        <DataMember(Name:="Description", EmitDefaultValue:=False)> Protected m_Description As String
        <DataMember(Name:="GLClassCode", EmitDefaultValue:=False)> Protected m_GLClassCode As String
        <DataMember(Name:="PropertyGrade", EmitDefaultValue:=False)> Protected m_PropertyGrade As String
        <DataMember(Name:="GLGrade", EmitDefaultValue:=False)> Protected m_GLGrade As String
        <DataMember(Name:="AutoGrade", EmitDefaultValue:=False)> Protected m_AutoGrade As String
        <DataMember(Name:="WCGrade", EmitDefaultValue:=False)> Protected m_WCGrade As String
        ''' <summary>
        ''' The only field here with a DataField attribute, naming "state_id". Assigning Nothing to
        ''' an Int32 gives 0, the same as having no initializer, and 0 is omitted on write because
        ''' of EmitDefaultValue:=False.
        ''' </summary>
        <DataField("state_id"), DataMember(Name:="StateId", EmitDefaultValue:=False)> Protected m_StateId As Int32 = Nothing

        Public Property RiskGradeLookupId() As Int32
            Get
                Return m_RiskGradeLookupId
            End Get
            Set(ByVal Value As Int32)
                ' Each setter names the field's own type as the type argument, so changing a
                ' field's type means changing the matching (Of ...) argument too.
                SetFieldValue(Of Int32)(m_RiskGradeLookupId, Value, "RiskGradeLookupId", True)
            End Set
        End Property

        Public Property Description() As String
            Get
                Return m_Description
            End Get
            Set(ByVal Value As String)
                SetFieldValue(Of String)(m_Description, Value, "Description", True)
            End Set
        End Property

        Public Property GLClassCode() As String
            Get
                Return m_GLClassCode
            End Get
            Set(ByVal Value As String)
                SetFieldValue(Of String)(m_GLClassCode, Value, "GLClassCode", True)
            End Set
        End Property

        Public Property PropertyGrade() As String
            Get
                Return m_PropertyGrade
            End Get
            Set(ByVal Value As String)
                SetFieldValue(Of String)(m_PropertyGrade, Value, "PropertyGrade", True)
            End Set
        End Property

        Public Property GLGrade() As String
            Get
                Return m_GLGrade
            End Get
            Set(ByVal Value As String)
                SetFieldValue(Of String)(m_GLGrade, Value, "GLGrade", True)
            End Set
        End Property

        Public Property AutoGrade() As String
            Get
                Return m_AutoGrade
            End Get
            Set(ByVal Value As String)
                SetFieldValue(Of String)(m_AutoGrade, Value, "AutoGrade", True)
            End Set
        End Property

        Public Property WCGrade() As String
            Get
                Return m_WCGrade
            End Get
            Set(ByVal Value As String)
                SetFieldValue(Of String)(m_WCGrade, Value, "WCGrade", True)
            End Set
        End Property

        Public Property StateId() As Int32
            Get
                Return m_StateId
            End Get
            Set(ByVal Value As Int32)
                SetFieldValue(Of Int32)(m_StateId, Value, "StateId", True)
            End Set
        End Property

        ''' <summary>
        ''' Only the six text fields are checked, not the integer ids. A GLGrade of "  " becomes
        ''' Nothing here and is therefore absent from the output.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_Description) Then
                m_Description = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_GLClassCode) Then
                m_GLClassCode = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_PropertyGrade) Then
                m_PropertyGrade = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_GLGrade) Then
                m_GLGrade = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_AutoGrade) Then
                m_AutoGrade = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_WCGrade) Then
                m_WCGrade = Nothing
            End If
        End Sub

        ''' <summary>
        ''' Sets every text field that is Nothing back to String.Empty once the write finishes; a
        ''' GLGrade that was "  " before serialization is now "", not the original spaces.
        ''' </summary>
        <System.Runtime.Serialization.OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_Description Is Nothing Then
                m_Description = String.Empty
            End If
            If m_GLClassCode Is Nothing Then
                m_GLClassCode = String.Empty
            End If
            If m_PropertyGrade Is Nothing Then
                m_PropertyGrade = String.Empty
            End If
            If m_GLGrade Is Nothing Then
                m_GLGrade = String.Empty
            End If
            If m_AutoGrade Is Nothing Then
                m_AutoGrade = String.Empty
            End If
            If m_WCGrade Is Nothing Then
                m_WCGrade = String.Empty
            End If
        End Sub

        ''' <summary>
        ''' Text elements missing from the input leave those fields Nothing. Setting them to
        ''' String.Empty means code reading a deserialized row gets String.Empty instead of Nothing
        ''' for the six description, code and grade strings.
        ''' </summary>
        <System.Runtime.Serialization.OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_Description Is Nothing Then
                m_Description = String.Empty
            End If
            If m_GLClassCode Is Nothing Then
                m_GLClassCode = String.Empty
            End If
            If m_PropertyGrade Is Nothing Then
                m_PropertyGrade = String.Empty
            End If
            If m_GLGrade Is Nothing Then
                m_GLGrade = String.Empty
            End If
            If m_AutoGrade Is Nothing Then
                m_AutoGrade = String.Empty
            End If
            If m_WCGrade Is Nothing Then
                m_WCGrade = String.Empty
            End If
        End Sub

    End Class

End Namespace
