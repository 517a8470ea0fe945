' Base entity for records that belong to one image of a policy, adding a policy id, an image
' number and a detail status code to Entity. Each setter routes through SetFieldValue, and the
' three properties together implement IInsPolicyDetailObject, so callers can read these keys
' through that interface without knowing the concrete type.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects
    <Serializable()> _
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class InsPolicyEntity
        Inherits Entity
        Implements Interfaces.IInsPolicyDetailObject

        'The field that identifies the ConnID field(s) for this table instance
        <DataField("policy_id")> _
        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)> _
        Protected m_PolicyId As Integer

        <DataField("policyimage_num")> _
        <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)> _
        Protected m_PolicyImageNum As Integer

        ''' <summary>
        ''' Stored in the detailstatuscode_id column but exchanged under the data member name
        ''' DetailStatusCode. Like the other members, it is omitted from data-contract output when
        ''' its value is zero.
        ''' </summary>
        <DataField("detailstatuscode_id")> _
        <DataMember(Name:="DetailStatusCode", EmitDefaultValue:=False)> _
        Protected m_DetailStatusCode As Integer

        ''' <summary>
        ''' PolicyId, PolicyImageNum and DetailStatusCode together satisfy IInsPolicyDetailObject.
        ''' </summary>
        Public Property PolicyId() As Integer Implements Interfaces.IInsPolicyDetailObject.PolicyId
            Get
                Return m_PolicyId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_PolicyId, Value, "PolicyId", True)
            End Set
        End Property

        Public Property PolicyImageNum() As Integer Implements Interfaces.IInsPolicyDetailObject.PolicyImageNum
            Get
                Return m_PolicyImageNum
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_PolicyImageNum, Value, "PolicyImageNum", True)
            End Set
        End Property

        Public Property DetailStatusCode() As Integer Implements Interfaces.IInsPolicyDetailObject.DetailStatusCode
            Get
                Return Me.m_DetailStatusCode
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_DetailStatusCode, Value, "DetailStatusCode", True)
            End Set
        End Property

    End Class
End Namespace
