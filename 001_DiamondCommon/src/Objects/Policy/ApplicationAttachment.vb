' Describes an attachment on an application by a type code, a responsibility code and two
' free-text descriptions, all held as strings that default to String.Empty. Setters route through
' the inherited SetFieldValue with the property name and True. Around serialization, blank values
' are nulled so that EmitDefaultValue:=False omits them. They are then restored to String.Empty
' both after writing and after reading, so the hooks never leave a field as Nothing.
Imports System.Runtime.Serialization
Imports Diamond.Common.Enums
Imports Diamond.Common.Attributes

Namespace Objects.Policy
    <Serializable, DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class ApplicationAttachment
        Inherits InsObject

#Region "Fields"
        ''' <summary>
        ''' Each DataMember Name matches its property name and sets the serialized member name.
        ''' Changing a Name value changes the shape that readers of this data expect.
        ''' </summary>
        <DataMember(Name:="TypeCode", EmitDefaultValue:=False)> _
        Protected m_TypeCode As String = String.Empty

        <DataMember(Name:="ResponsibilityCode", EmitDefaultValue:=False)> _
        Protected m_ResponsibilityCode As String = String.Empty

        <DataMember(Name:="OtherTypeDescription", EmitDefaultValue:=False)> _
        Protected m_OtherTypeDescription As String = String.Empty

        <DataMember(Name:="AdditionalDescription", EmitDefaultValue:=False)> _
        Protected m_AdditionalDescription As String = String.Empty

#End Region

#Region "Public Properties"

        Public Property TypeCode() As String
            Get
                Return m_TypeCode
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_TypeCode, value, "TypeCode", True)
            End Set
        End Property

        Public Property ResponsibilityCode() As String
            Get
                Return m_ResponsibilityCode
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_ResponsibilityCode, value, "ResponsibilityCode", True)
            End Set
        End Property

        Public Property OtherTypeDescription() As String
            Get
                Return m_OtherTypeDescription
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_OtherTypeDescription, value, "OtherTypeDescription", True)
            End Set
        End Property

        Public Property AdditionalDescription() As String
            Get
                Return m_AdditionalDescription
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_AdditionalDescription, value, "AdditionalDescription", True)
            End Set
        End Property

#End Region

#Region " Serialization Methods "

        '******************************************************************************
        '                        Serialization Event Methods
        '
        ' Do not remove or change these methods! They can be modified if necessary, but
        ' do not delete them!
        '******************************************************************************
        <System.Runtime.Serialization.OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' This hook runs right before the members are written. A TypeCode of "" or "  "
            ' therefore goes out as no element at all rather than as an empty one.
            If String.IsNullOrWhiteSpace(m_TypeCode) Then m_TypeCode = Nothing
            If String.IsNullOrWhiteSpace(m_ResponsibilityCode) Then m_ResponsibilityCode = Nothing
            If String.IsNullOrWhiteSpace(m_OtherTypeDescription) Then m_OtherTypeDescription = Nothing
            If String.IsNullOrWhiteSpace(m_AdditionalDescription) Then m_AdditionalDescription = Nothing
        End Sub

        <System.Runtime.Serialization.OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' Without this reset the object would keep Nothing after every serialize call, and the
            ' TypeCode getter would start returning Nothing to code that expects a string.
            If Me.m_TypeCode Is Nothing Then
                Me.m_TypeCode = String.Empty
            End If
            If Me.m_ResponsibilityCode Is Nothing Then
                Me.m_ResponsibilityCode = String.Empty
            End If
            If Me.m_OtherTypeDescription Is Nothing Then
                Me.m_OtherTypeDescription = String.Empty
            End If
            If Me.m_AdditionalDescription Is Nothing Then
                Me.m_AdditionalDescription = String.Empty
            End If
        End Sub

        <System.Runtime.Serialization.OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' Blank values were never written, so after reading they are Nothing; the same checks
            ' as OnSerializedMethod bring them back to "". The field lists in all three hooks need
            ' to stay identical when a string field is added.
            If Me.m_TypeCode Is Nothing Then
                Me.m_TypeCode = String.Empty
            End If
            If Me.m_ResponsibilityCode Is Nothing Then
                Me.m_ResponsibilityCode = String.Empty
            End If
            If Me.m_OtherTypeDescription Is Nothing Then
                Me.m_OtherTypeDescription = String.Empty
            End If
            If Me.m_AdditionalDescription Is Nothing Then
                Me.m_AdditionalDescription = String.Empty
            End If
        End Sub
#End Region

    End Class
End Namespace
