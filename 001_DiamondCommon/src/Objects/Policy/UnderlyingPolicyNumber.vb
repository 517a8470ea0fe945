' Holds a numbered underlying-policy entry as a data contract object with an IdValue number and an
' integer type id, each set through SetFieldValue. It has no DataTable or DataField attributes and
' no serialization callbacks, so only data contract member names are attached.
Imports System.Runtime.Serialization

Namespace Objects.Policy
    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class UnderlyingPolicyNumber
        Inherits InsObject

        Public Sub New()
        End Sub

        <DataMember(Name:="UnderlyingPolicyNumberNum", EmitDefaultValue:=False)> _
        Protected m_UnderlyingPolicyNumberNum As IdValue
        <DataMember(Name:="TypeId", EmitDefaultValue:=False)> _
        Protected m_TypeId As Integer

        Public Property UnderlyingPolicyNumberNum() As IdValue
            Get
                ' The number is created and stored on first read, so this getter never returns
                ' Nothing.
                If m_UnderlyingPolicyNumberNum Is Nothing Then m_UnderlyingPolicyNumberNum = New IdValue
                Return m_UnderlyingPolicyNumberNum
            End Get
            Set(ByVal value As IdValue)
                SetFieldValue(m_UnderlyingPolicyNumberNum, value, "UnderlyingPolicyNumberNum", True)
            End Set
        End Property

        Public Property TypeId() As Integer
            Get
                Return m_TypeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_TypeId, value, "TypeId", True)
            End Set
        End Property
    End Class
End Namespace
