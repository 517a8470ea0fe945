' Table-object base that adds a policy id and a policy image number to InsTableObject. It uses the
' same data field and data member names as InsPolicyEntity, but without that class's interface or
' its detail status code.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects
    <Serializable()> _
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class InsPolicyObject
        Inherits InsTableObject

       'The field that identifies the ConnID field(s) for this table instance
       <DataField("policy_id")> _
       <DataMember(Name:="PolicyId", EmitDefaultValue:=False)> _
       Protected m_PolicyId As Integer

       <DataField("policyimage_num")> _
       <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)> _
       Protected m_PolicyImageNum As Integer

    ''' <summary>
    ''' Overridable, so a subclass can replace how the policy id is read or written, including
    ''' whether SetFieldValue is called at all.
    ''' </summary>
    Public Overridable Property PolicyId() As Integer
        Get
            Return m_PolicyId
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(m_PolicyId, Value, "PolicyId", True)
        End Set
    End Property

    Public Overridable Property PolicyImageNum() As Integer
        Get
            Return m_PolicyImageNum
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(m_PolicyImageNum, Value, "PolicyImageNum", True)
        End Set
    End Property

    End Class
End Namespace
