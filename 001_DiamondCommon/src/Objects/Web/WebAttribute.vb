Imports System.Runtime.Serialization

Namespace Objects.Web

    ''' <summary>
    ''' One named value of a web configuration object (a version, workflow, tab, trigger or
    ''' control). The name is the key under which a WebAttributeDictionary holds it.
    ''' </summary>
    <Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class WebAttribute
        Inherits InsObject

        <DataMember(Name:="Name", EmitDefaultValue:=False)> Protected m_Name As String
        <DataMember(Name:="Value", EmitDefaultValue:=False)> Protected m_Value As Object
        ''' <summary>
        ''' True for attributes that mirror a property of the owning object rather than come
        ''' from the configuration XML.
        ''' </summary>
        <DataMember(Name:="IsObjectField", EmitDefaultValue:=False)> Protected m_IsObjectField As Boolean
        <DataMember(Name:="StatusCode", EmitDefaultValue:=False)> Protected m_StatusCode As Integer = 1
        ''' <summary>
        ''' True when the value replaces the one the control's own markup gives it.
        ''' </summary>
        <DataMember(Name:="IsOverridden", EmitDefaultValue:=False)> Protected m_IsOverridden As Boolean

        Public Sub New()
        End Sub

        Public Sub New(name As String, value As Object)
            Me.New(name, value, False, 1)
        End Sub

        Public Sub New(name As String, value As Object, isObjectField As Boolean)
            Me.New(name, value, isObjectField, 1)
        End Sub

        Public Sub New(name As String, value As Object, isObjectField As Boolean, statusCode As Integer)
            m_Name = name
            m_Value = value
            m_IsObjectField = isObjectField
            m_StatusCode = statusCode
        End Sub

        Public Property Name As String
            Get
                Return m_Name
            End Get
            Set(value As String)
                SetFieldValue(m_Name, value, "Name", True)
            End Set
        End Property

        Public Property Value As Object
            Get
                Return m_Value
            End Get
            Set(value As Object)
                SetFieldValue(m_Value, value, "Value", True)
            End Set
        End Property

        Public Property IsObjectField As Boolean
            Get
                Return m_IsObjectField
            End Get
            Set(value As Boolean)
                SetFieldValue(m_IsObjectField, value, "IsObjectField", True)
            End Set
        End Property

        Public Property StatusCode As Integer
            Get
                Return m_StatusCode
            End Get
            Set(value As Integer)
                SetFieldValue(m_StatusCode, value, "StatusCode", True)
            End Set
        End Property

        Public Property IsOverridden As Boolean
            Get
                Return m_IsOverridden
            End Get
            Set(value As Boolean)
                SetFieldValue(m_IsOverridden, value, "IsOverridden", True)
            End Set
        End Property

        Public Overrides Function ToString() As String
            Return String.Format("{0}={1}", m_Name, m_Value)
        End Function

    End Class
End Namespace
