Imports System.Runtime.Serialization
Imports Newtonsoft.Json

Namespace Objects.ThirdParty
    ''' <summary>
    ''' Blank ADState, Code and DLState are left out when serialized and read back as String.Empty.
    ''' DisplayNum needs no handling, because 0 is already the omitted default.
    ''' </summary>
    <Serializable()> _
    <DataContract()> _
    Public Class Policyholders
        Inherits Entity
#Region "Constructor"
        ''' <summary>
        ''' Field initializers run here, so ADState, Code and DLState start as String.Empty.
        ''' Deserialization bypasses this constructor, which is why OnDeserializedMethod restores
        ''' them.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub
#End Region

#Region "Private Properties"
        
        ''' <summary>
        ''' The fields are Protected rather than Private, so a subclass can assign them directly
        ''' without going through SetFieldValue. The class's DataContract sets no Namespace, so the
        ''' serializer derives one from the CLR namespace.
        ''' </summary>
        <DataMember(Name:="ADState", EmitDefaultValue:=False)> _
        Protected m_ADState As String = String.Empty
        
        <DataMember(Name:="Code", EmitDefaultValue:=False)> _
        Protected m_Code As String = String.Empty
        
        ''' <summary>
        ''' DisplayNum has no initializer and no entry in the callbacks, because 0 is both its
        ''' starting value and the value omitted on output.
        ''' </summary>
        <DataMember(Name:="DisplayNum", EmitDefaultValue:=False)> _
        Protected m_DisplayNum As Integer
        
        <DataMember(Name:="DLState", EmitDefaultValue:=False)> _
        Protected m_DLState As String = String.Empty
#End Region

#Region "Public Properties"
        
        Public Property ADState() As String
            Get
                Return m_ADState
            End Get
            Set
                ' The setters use the implicit Value parameter. The name string passed must stay
                ' equal to the property name.
                Me.SetFieldValue(Of String)(m_ADState, Value, "ADState", True)
            End Set
        End Property
        
        Public Property Code() As String
            Get
                Return m_Code
            End Get
            Set
                Me.SetFieldValue(Of String)(m_Code, Value, "Code", True)
            End Set
        End Property
        
        Public Property DisplayNum() As Integer
            Get
                Return m_DisplayNum
            End Get
            Set
                Me.SetFieldValue(Of Integer)(m_DisplayNum, Value, "DisplayNum", True)
            End Set
        End Property
        
        Public Property DLState() As String
            Get
                Return m_DLState
            End Get
            Set
                Me.SetFieldValue(Of String)(m_DLState, Value, "DLState", True)
            End Set
        End Property
#End Region

#Region "OnSerializeMethods"
        ''' <summary>
        ''' Nothing is what EmitDefaultValue:=False omits for a String; String.Empty would still be
        ''' written.
        ''' </summary>
        <OnSerializing()>
        Friend Overloads Sub OnSerializingMethod(context As StreamingContext)
            ' Example: DLState = " " becomes Nothing here, is left out of the output, and becomes
            ' "" again in OnSerializedMethod.
            If String.IsNullOrWhiteSpace(m_ADState) Then m_ADState = Nothing
            If String.IsNullOrWhiteSpace(m_Code) Then m_Code = Nothing
            If String.IsNullOrWhiteSpace(m_DLState) Then m_DLState = Nothing
        End Sub
        
        <OnSerialized()>
        Friend Overloads Sub OnSerializedMethod(context As StreamingContext)
            ' This must list the same three fields as OnSerializingMethod. Only Nothing is
            ' replaced, so non-blank values are untouched.
            If m_ADState Is Nothing Then m_ADState = String.Empty
            If m_Code Is Nothing Then m_Code = String.Empty
            If m_DLState Is Nothing Then m_DLState = String.Empty
        End Sub
        ''' <summary>
        ''' Members absent from the input are left Nothing. This gives them the String.Empty a new
        ''' instance has.
        ''' </summary>
        <OnDeserialized()>
        Friend Overloads Sub OnDeserializedMethod(context As StreamingContext)
            ' Example: input holding only Code gives ADState = "", DLState = "", Code as read and
            ' DisplayNum 0.
            If m_ADState Is Nothing Then m_ADState = String.Empty
            If m_Code Is Nothing Then m_Code = String.Empty
            If m_DLState Is Nothing Then m_DLState = String.Empty
        End Sub
#End Region

    End Class
End Namespace
