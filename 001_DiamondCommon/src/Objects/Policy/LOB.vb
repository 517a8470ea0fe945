' Holds one line of business as a serializable data object made of a policy-level part, a
' risk-level part and two collections: underlying policies and multi-policy discount links. The
' constructor creates PolicyLevel up front, while the other three parts are created by their
' getters the first time they are read, so a caller reading any of the four properties gets an
' object rather than Nothing. Every setter goes through the inherited SetFieldValue with False as
' its last argument. The Children property exposes the same four parts by name through getter and
' setter delegates, and is built once and then cached.
#Region "Using directives"

Imports System.Runtime.Serialization

#End Region

Namespace Objects.Policy

    '''<summary>
    '''This object contains information about a Line of Business.
    '''PolicySearchResults/PolicyVersion/Policy/LOB is the object type that 
    ''' should be stored.
    '''</summary>
    <Serializable()>
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    <KnownType(GetType(PolicyLevel))>
    <KnownType(GetType(RiskLevel))>
    <KnownType(GetType(UnderlyingPolicy))>
    Partial Public Class LOB
        Inherits InsObject

#Region "Data elements"

        ''' <summary>
        ''' EmitDefaultValue False leaves this element out of the serialized output while the field
        ''' is Nothing. The KnownType attributes on the class let the data contract serializer
        ''' accept PolicyLevel, RiskLevel and UnderlyingPolicy instances.
        ''' </summary>
        <DataMember(Name:="PolicyLevel", EmitDefaultValue:=False)>
        Protected m_PolicyLevel As PolicyLevel

        <DataMember(Name:="RiskLevel", EmitDefaultValue:=False)>
        Protected m_RiskLevel As RiskLevel

#End Region

        ''' <summary>
        ''' Only PolicyLevel is created here; RiskLevel and the two collections stay Nothing until
        ''' their getters run, so a freshly built object serializes none of those three elements.
        ''' </summary>
        Public Sub New()
            'Initialize variables to non-nullable values or instantiate objects here
            m_PolicyLevel = New PolicyLevel()
        End Sub

        Public Property PolicyLevel As PolicyLevel
            Get
                Return m_PolicyLevel
            End Get
            Set(ByVal value As PolicyLevel)
                SetFieldValue(Of PolicyLevel)(m_PolicyLevel, value, "PolicyLevel", False)
            End Set
        End Property

        Public Property RiskLevel As RiskLevel
            Get
                ' Creating on first read keeps the getter from returning Nothing, and
                ' ResetIsChanged clears the new object's changed state so that merely reading the
                ' property does not leave it marked as changed.
                If m_RiskLevel Is Nothing Then
                    m_RiskLevel = New RiskLevel()
                    m_RiskLevel.ResetIsChanged()
                End If
                Return m_RiskLevel
            End Get
            Set(ByVal value As RiskLevel)
                SetFieldValue(Of RiskLevel)(m_RiskLevel, value, "RiskLevel", False)
            End Set
        End Property

        Public Property UnderlyingPolicies As InsCollection(Of UnderlyingPolicy)
            Get
                ' Both collection getters create an empty collection on first read, as RiskLevel
                ' does, but they make no ResetIsChanged call on it.
                If m_UnderlyingPolicies Is Nothing Then
                    m_UnderlyingPolicies = New InsCollection(Of UnderlyingPolicy)()
                End If
                Return m_UnderlyingPolicies
            End Get
            Set(ByVal value As InsCollection(Of UnderlyingPolicy))
                SetFieldValue(Of InsCollection(Of UnderlyingPolicy))(m_UnderlyingPolicies, value, "UnderlyingPolicies", False)
            End Set
        End Property

        Public Property MultiPolicyDiscountPolicyLinks As InsCollection(Of MultiPolicyDiscountPolicyLink)
            Get
                If m_MultiPolicyDiscountPolicyLinks Is Nothing Then
                    m_MultiPolicyDiscountPolicyLinks = New InsCollection(Of MultiPolicyDiscountPolicyLink)()
                End If
                Return m_MultiPolicyDiscountPolicyLinks
            End Get
            Set(ByVal value As InsCollection(Of MultiPolicyDiscountPolicyLink))
                SetFieldValue(Of InsCollection(Of MultiPolicyDiscountPolicyLink))(m_MultiPolicyDiscountPolicyLinks, value, "MultiPolicyDiscountPolicyLinks", False)
            End Set
        End Property

#Region "Children"
        ''' <summary>
        ''' NonSerialized keeps the cached list out of binary serialization; after deserialization
        ''' it is Nothing and is rebuilt on the next Children read.
        ''' </summary>
        <NonSerialized()>
        Private m_Children As Children(Of LOB)
        <DataMember(Name:="MultiPolicyDiscountPolicyLinks", EmitDefaultValue:=False)>
        Protected m_MultiPolicyDiscountPolicyLinks As InsCollection(Of MultiPolicyDiscountPolicyLink)
        <DataMember(Name:="UnderlyingPolicies", EmitDefaultValue:=False)>
        Protected m_UnderlyingPolicies As InsCollection(Of UnderlyingPolicy)
        Public Overrides ReadOnly Property Children As Children
            Get
                If m_Children Is Nothing Then
                    ' Wraps the base class's children, so the list holds those entries plus the
                    ' four added here. Each entry pairs a name with delegates that go through the
                    ' public properties, so reading a child through this list triggers the same
                    ' lazy creation as reading the property.
                    m_Children = New Children(Of LOB)(MyBase.Children)
                    m_Children.Add(Of PolicyLevel)("PolicyLevel", Function(x) x.PolicyLevel, Sub(x, y) x.PolicyLevel = y)
                    m_Children.Add(Of RiskLevel)("RiskLevel", Function(x) x.RiskLevel, Sub(x, y) x.RiskLevel = y)
                    m_Children.Add(Of InsCollection(Of UnderlyingPolicy))("UnderlyingPolicies", Function(x) x.UnderlyingPolicies, Sub(x, y) x.UnderlyingPolicies = y)
                    m_Children.Add(Of InsCollection(Of MultiPolicyDiscountPolicyLink))("MultiPolicyDiscountPolicyLinks", Function(x) x.MultiPolicyDiscountPolicyLinks, Sub(x, y) x.MultiPolicyDiscountPolicyLinks = y)
                End If
                Return m_Children
            End Get
        End Property
#End Region

#Region "Serialization Methods"
        ''' <summary>
        ''' OnSerializingAttribute() is called before serialization occurs.
        ''' If non-nullable values are used, populate the element with data.        
        ''' </summary>
        ''' <param name="context">StreamingContext</param>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        End Sub

        ''' <summary>
        ''' OnSerializedAttribute() is called after serialization occurs.
        ''' if non-nullable values are used, set the element back to the default value.        
        ''' </summary>
        ''' <param name="context">StreamingContext</param>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        End Sub

        ''' <summary>
        ''' OnDeserializedAttribute() is called after deserialization occurs.
        ''' If non-nullable values are used, set the element back to the default value.
        ''' </summary>
        ''' <param name="context">StreamingContext</param>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        End Sub
#End Region

    End Class
End Namespace
