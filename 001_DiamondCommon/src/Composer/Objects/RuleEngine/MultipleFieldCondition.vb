' Carries one condition record: customer, company, state and LOB ids, a check and a return
' rule-object id, a check value, a filter field and a name serialized as condition_name. The three
' strings share one null-handling cycle. Blank values become Nothing just before serialization so
' they are omitted, and Nothing is turned back into String.Empty both after serialization and
' after deserialization. Callers reading Name, CheckValue or FilterField after either pass get an
' empty string rather than Nothing. A newly constructed instance still returns Nothing until it
' has been through one pass.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects

Namespace Composer.Objects.RuleEngine
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    <Serializable()>
    Public Class MultipleFieldCondition
        Inherits InsObject

#Region " Class Member Declarations "
        <DataMember(Name:="customer_id", EmitDefaultValue:=False)>
        Protected m_CustomerId As Short
        <DataMember(Name:="multiplefieldcondition_id", EmitDefaultValue:=False)>
        Protected m_MultipleFieldConditionId As Integer
        ''' <summary>
        ''' Serialized as condition_name, not name as in Environment, so the two types write
        ''' different element names for the same property.
        ''' </summary>
        <DataMember(Name:="condition_name", EmitDefaultValue:=False)>
        Protected m_Name As String
        ''' <summary>
        ''' Integer ids with EmitDefaultValue:=False are omitted when 0 and read back as 0. After a
        ''' round trip, a 0 value and a missing element cannot be told apart for CompanyId, StateId
        ''' and LOBId.
        ''' </summary>
        <DataMember(Name:="company_id", EmitDefaultValue:=False)>
        Protected m_CompanyId As Integer
        <DataMember(Name:="state_id", EmitDefaultValue:=False)>
        Protected m_StateId As Integer
        <DataMember(Name:="lob_id", EmitDefaultValue:=False)>
        Protected m_LOBId As Integer
        ''' <summary>
        ''' Both rule-object ids are plain integers, and nothing in this class checks them against
        ''' any RuleObject.
        ''' </summary>
        <DataMember(Name:="check_ruleobject_id", EmitDefaultValue:=False)>
        Protected m_CheckRuleObjectId As Integer
        <DataMember(Name:="return_ruleobject_id", EmitDefaultValue:=False)>
        Protected m_ReturnRuleObjectId As Integer
        <DataMember(Name:="checkvalue", EmitDefaultValue:=False)>
        Protected m_CheckValue As String
        <DataMember(Name:="filterfield", EmitDefaultValue:=False)>
        Protected m_FilterField As String
#End Region

#Region " TypeName property overrides for Serialization/Deserialization. "
        ''' <summary>
        ''' Each string is checked separately. For example, Name "A", CheckValue " " and FilterField
        ''' "" write only condition_name and omit the other two.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_Name) Then m_Name = Nothing
            If String.IsNullOrWhiteSpace(m_CheckValue) Then m_CheckValue = Nothing
            If String.IsNullOrWhiteSpace(m_FilterField) Then m_FilterField = Nothing
        End Sub

        ''' <summary>
        ''' Runs after writing even when a value was blanked only for output, so a CheckValue of " "
        ''' is now String.Empty on the live object.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)
            If m_Name Is Nothing Then m_Name = String.Empty
            If m_CheckValue Is Nothing Then m_CheckValue = String.Empty
            If m_FilterField Is Nothing Then m_FilterField = String.Empty
        End Sub

        ''' <summary>
        ''' Covers both blanks dropped by the writer and elements simply absent from the payload,
        ''' all of which arrive as Nothing.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
            If m_Name Is Nothing Then m_Name = String.Empty
            If m_CheckValue Is Nothing Then m_CheckValue = String.Empty
            If m_FilterField Is Nothing Then m_FilterField = String.Empty
        End Sub
#End Region

#Region "Public Instance Constructors"
        Public Sub New()
            MyBase.New()
        End Sub
#End Region

#Region "Public Instance Properties"
        Public Property CustomerId As Short
            Get
                Return m_CustomerId
            End Get
            Set(ByVal value As Short)
                m_CustomerId = value
            End Set
        End Property

        Public Property MultipleFieldConditionId As Integer
            Get
                Return m_MultipleFieldConditionId
            End Get
            Set(ByVal value As Integer)
                m_MultipleFieldConditionId = value
            End Set
        End Property

        Public Property Name As String
            Get
                Return m_Name
            End Get
            Set(ByVal value As String)
                m_Name = value
            End Set
        End Property

        Public Property CompanyId As Integer
            Get
                Return m_CompanyId
            End Get
            Set(ByVal value As Integer)
                m_CompanyId = value
            End Set
        End Property

        Public Property StateId As Integer
            Get
                Return m_StateId
            End Get
            Set(ByVal value As Integer)
                m_StateId = value
            End Set
        End Property

        Public Property LOBId As Integer
            Get
                Return m_LOBId
            End Get
            Set(ByVal value As Integer)
                m_LOBId = value
            End Set
        End Property

        Public Property CheckRuleObjectId As Integer
            Get
                Return m_CheckRuleObjectId
            End Get
            Set(ByVal value As Integer)
                m_CheckRuleObjectId = value
            End Set
        End Property

        Public Property ReturnRuleObjectId As Integer
            Get
                Return m_ReturnRuleObjectId
            End Get
            Set(ByVal value As Integer)
                m_ReturnRuleObjectId = value
            End Set
        End Property

        Public Property CheckValue As String
            Get
                Return m_CheckValue
            End Get
            Set(ByVal value As String)
                m_CheckValue = value
            End Set
        End Property

        Public Property FilterField As String
            Get
                Return m_FilterField
            End Get
            Set(ByVal value As String)
                m_FilterField = value
            End Set
        End Property
#End Region
    End Class
End Namespace
