' Bundles summary data about one rule: id, name, file name, lists of company, state and LOB ids, a
' category id, trigger rule type ids, an action id and effective and expiration dates. It is built
' either empty or in one step by the eleven-argument constructor, which stores each list reference
' as given. FileName and Name share the blank-to-Nothing and back-to-empty serialization cycle.
' The lists and dates get no such handling, so a list can be Nothing after deserialization.
' ToString returns the name.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects

Namespace Composer.Objects.RuleEngine
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    <Serializable()>
    Public Class RuleInfo
        Inherits InsObject

#Region " Class Member Declarations "
        <DataMember(Name:="RuleId", EmitDefaultValue:=False)>
        Protected m_RuleId As Integer
        <DataMember(Name:="FileName", EmitDefaultValue:=False)>
        Protected m_FileName As String
        <DataMember(Name:="Name", EmitDefaultValue:=False)>
        Protected m_Name As String
        ''' <summary>
        ''' The lists have no Nothing guard. EmitDefaultValue:=False omits a Nothing list, but an
        ''' empty list is still written and reads back as an empty list.
        ''' </summary>
        <DataMember(Name:="CompanyIds", EmitDefaultValue:=False)>
        Protected m_CompanyIds As List(Of Integer)
        <DataMember(Name:="StateIds", EmitDefaultValue:=False)>
        Protected m_StateIds As List(Of Integer)
        <DataMember(Name:="LOBIds", EmitDefaultValue:=False)>
        Protected m_LOBIds As List(Of Integer)
        <DataMember(Name:="RuleCategoryId", EmitDefaultValue:=False)>
        Protected m_RuleCategoryId As Integer
        <DataMember(Name:="TriggerRuleTypeIds", EmitDefaultValue:=False)>
        Protected m_TriggerRuleTypeIds As List(Of Integer)
        <DataMember(Name:="RuleActionId", EmitDefaultValue:=False)>
        Protected m_RuleActionId As Integer
        ''' <summary>
        ''' DateTime.MinValue, the default, is omitted on write and is what a missing element reads
        ''' back as. An unset Effective and one set to MinValue therefore look the same.
        ''' </summary>
        <DataMember(Name:="Effective", EmitDefaultValue:=False)>
        Protected m_Effective As DateTime
        <DataMember(Name:="Expiration", EmitDefaultValue:=False)>
        Protected m_Expiration As DateTime
#End Region

#Region " TypeName property overrides for Serialization/Deserialization. "
        ''' <summary>
        ''' Only the two strings are normalized here; the four lists and two dates pass through
        ''' unchanged.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_FileName) Then m_FileName = Nothing
            If String.IsNullOrWhiteSpace(m_Name) Then m_Name = Nothing
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)
            If m_FileName Is Nothing Then m_FileName = String.Empty
            If m_Name Is Nothing Then m_Name = String.Empty
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
            If m_FileName Is Nothing Then m_FileName = String.Empty
            If m_Name Is Nothing Then m_Name = String.Empty
        End Sub
#End Region

#Region "Public Instance Constructors"
        Public Sub New()
            MyBase.New()
            ' Only TriggerRuleTypeIds starts as an empty list, while CompanyIds, StateIds and
            ' LOBIds stay Nothing. Deserialization skips this constructor, so even
            ' TriggerRuleTypeIds is Nothing if the payload lacked it.
            TriggerRuleTypeIds = New List(Of Integer)
        End Sub

        ''' <summary>
        ''' Assigns through the public properties, so the instance holds the caller's List objects
        ''' themselves. Adding to the list passed as companyIds afterwards also changes CompanyIds
        ''' here, and passing Nothing for a list leaves that property Nothing.
        ''' </summary>
        Public Sub New(ruleId As Integer, name As String, fileName As String, companyIds As List(Of Integer), stateIds As List(Of Integer), lobIds As List(Of Integer), ruleCategoryId As Integer, triggerRuleTypeIds As List(Of Integer), ruleActionId As Integer, effective As DateTime, expiration As DateTime)
            MyBase.New()

            Me.RuleId = ruleId
            ' Name and FileName are stored as given; a Nothing or blank value is normalized only
            ' when a serialization callback later runs.
            Me.Name = name
            Me.FileName = fileName
            Me.CompanyIds = companyIds
            Me.StateIds = stateIds
            Me.LOBIds = lobIds
            Me.RuleCategoryId = ruleCategoryId
            Me.TriggerRuleTypeIds = triggerRuleTypeIds
            Me.RuleActionId = ruleActionId
            ' Nothing here relates the two dates; each is stored exactly as passed.
            Me.Effective = effective
            Me.Expiration = expiration
        End Sub
#End Region

#Region "Public Instance Properties"
        Public Property RuleId As Integer
            Get
                Return m_RuleId
            End Get
            Set(ByVal value As Integer)
                m_RuleId = value
            End Set
        End Property

        Public Property FileName As String
            Get
                Return m_FileName
            End Get
            Set(ByVal value As String)
                m_FileName = value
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

        Public Property CompanyIds As List(Of Integer)
            Get
                Return m_CompanyIds
            End Get
            Set(ByVal value As List(Of Integer))
                m_CompanyIds = value
            End Set
        End Property

        Public Property StateIds As List(Of Integer)
            Get
                Return m_StateIds
            End Get
            Set(ByVal value As List(Of Integer))
                m_StateIds = value
            End Set
        End Property

        Public Property LOBIds As List(Of Integer)
            Get
                Return m_LOBIds
            End Get
            Set(ByVal value As List(Of Integer))
                m_LOBIds = value
            End Set
        End Property

        Public Property RuleCategoryId As Integer
            Get
                Return m_RuleCategoryId
            End Get
            Set(ByVal value As Integer)
                m_RuleCategoryId = value
            End Set
        End Property

        Public Property TriggerRuleTypeIds As List(Of Integer)
            Get
                Return m_TriggerRuleTypeIds
            End Get
            Set(ByVal value As List(Of Integer))
                m_TriggerRuleTypeIds = value
            End Set
        End Property

        Public Property RuleActionId As Integer
            Get
                Return m_RuleActionId
            End Get
            Set(ByVal value As Integer)
                m_RuleActionId = value
            End Set
        End Property

        Public Property Effective As DateTime
            Get
                Return m_Effective
            End Get
            Set(ByVal value As DateTime)
                m_Effective = value
            End Set
        End Property

        Public Property Expiration As DateTime
            Get
                Return m_Expiration
            End Get
            Set(ByVal value As DateTime)
                m_Expiration = value
            End Set
        End Property
#End Region

#Region "Public Instance Methods"
        ''' <summary>
        ''' Returns m_Name unchanged. It is Nothing on an instance built with the parameterless
        ''' constructor that has never been serialized.
        ''' </summary>
        Public Overrides Function ToString() As String
            Return Name
        End Function
#End Region
    End Class
End Namespace
