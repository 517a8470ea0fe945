' Describes one rule action type as an id, a description and a RuleCategoryId. Only Description is
' a string, so it alone goes through the blank-to-Nothing and back-to-empty serialization cycle.
' Unlike most sibling classes, the setters do not write fields directly. Each passes the field,
' the new value, the property name and True to the base class's SetFieldValue.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects

Namespace Composer.Objects.RuleEngine
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    <Serializable()>
    Public Class RuleActionType
        Inherits InsObject

#Region " Class Member Declarations "
        <DataMember(Name:="RuleActionTypeId", EmitDefaultValue:=False), DataField("ruleactiontype_id")>
        Protected m_RuleActionTypeId As Integer
        <DataMember(Name:="Description", EmitDefaultValue:=False), DataField("dscr")>
        Protected m_Description As String
        ''' <summary>
        ''' Uses the same DataMember and DataField names as the id on RuleCategory.
        ''' </summary>
        <DataMember(Name:="RuleCategoryId", EmitDefaultValue:=False), DataField("rulecategory_id")>
        Protected m_RuleCategoryId As Integer
#End Region

#Region " TypeName property overrides for Serialization/Deserialization. "
        <OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_Description) Then m_Description = Nothing
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)
            If m_Description Is Nothing Then m_Description = String.Empty
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
            If m_Description Is Nothing Then m_Description = String.Empty
        End Sub
#End Region

#Region "Public Instance Constructors"
        Public Sub New()
            MyBase.New()
        End Sub
#End Region

#Region "Public Instance Properties"
        Public Property RuleActionTypeId As Integer
            Get
                Return m_RuleActionTypeId
            End Get
            Set(ByVal value As Integer)
                ' The string passed is the property name, which here is also the DataMember name.
                SetFieldValue(m_RuleActionTypeId, value, "RuleActionTypeId", True)
            End Set
        End Property

        Public Property Description As String
            Get
                Return m_Description
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Description, value, "Description", True)
            End Set
        End Property

        Public Property RuleCategoryId As Integer
            Get
                Return m_RuleCategoryId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_RuleCategoryId, value, "RuleCategoryId", True)
            End Set
        End Property
#End Region
    End Class
End Namespace
