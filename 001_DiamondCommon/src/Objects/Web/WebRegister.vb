Imports System.Runtime.Serialization

Namespace Objects.Web

    ''' <summary>
    ''' A markup Register directive: the tag prefix under which the controls of one namespace of an
    ''' assembly are written, as in "asp:Label".
    ''' </summary>
    <Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class WebRegister
        Inherits InsObject

        <DataMember(Name:="Assembly", EmitDefaultValue:=False)> Protected m_Assembly As String
        <DataMember(Name:="Namespace", EmitDefaultValue:=False)> Protected m_Namespace As String
        <DataMember(Name:="TagPrefix", EmitDefaultValue:=False)> Protected m_TagPrefix As String

        Public Sub New()
        End Sub

        Public Sub New(assembly As String, [namespace] As String, tagPrefix As String)
            m_Assembly = assembly
            m_Namespace = [namespace]
            m_TagPrefix = tagPrefix
        End Sub

        Public Property Assembly As String
            Get
                Return m_Assembly
            End Get
            Set(value As String)
                SetFieldValue(m_Assembly, value, "Assembly", True)
            End Set
        End Property

        Public Property [Namespace] As String
            Get
                Return m_Namespace
            End Get
            Set(value As String)
                SetFieldValue(m_Namespace, value, "Namespace", True)
            End Set
        End Property

        Public Property TagPrefix As String
            Get
                Return m_TagPrefix
            End Get
            Set(value As String)
                SetFieldValue(m_TagPrefix, value, "TagPrefix", True)
            End Set
        End Property

        ''' <summary>
        ''' A register that names an assembly registers server controls. One without (a user
        ''' control registered by its source file) does not.
        ''' </summary>
        Public ReadOnly Property IsServerControl As Boolean
            Get
                Return Not String.IsNullOrWhiteSpace(m_Assembly)
            End Get
        End Property

        ''' <summary>
        ''' Two registers are equal when assembly, namespace and tag prefix match, ignoring case.
        ''' </summary>
        Public Overrides Function Equals(obj As Object) As Boolean
            Dim other As WebRegister = TryCast(obj, WebRegister)
            Return other IsNot Nothing AndAlso
                String.Equals(m_Assembly, other.m_Assembly, StringComparison.OrdinalIgnoreCase) AndAlso
                String.Equals(m_Namespace, other.m_Namespace, StringComparison.OrdinalIgnoreCase) AndAlso
                String.Equals(m_TagPrefix, other.m_TagPrefix, StringComparison.OrdinalIgnoreCase)
        End Function

        Public Overrides Function GetHashCode() As Integer
            Return StringComparer.OrdinalIgnoreCase.GetHashCode(If(m_Namespace, String.Empty))
        End Function

        ''' <summary>
        ''' The directive as it stands at the top of a markup file, e.g.
        ''' &lt;%@ Register Assembly="System.Web" Namespace="System.Web.UI.WebControls" TagPrefix="asp" %&gt;.
        ''' </summary>
        Public Overrides Function ToString() As String
            Return String.Format("<%@ Register Assembly=""{0}"" Namespace=""{1}"" TagPrefix=""{2}"" %>", m_Assembly, m_Namespace, m_TagPrefix)
        End Function

    End Class
End Namespace
