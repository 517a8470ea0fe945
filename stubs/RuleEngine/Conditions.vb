' Stands in for the outside rule-engine library (Ralrolor.RuleEngine.Common), which no registry serves:
' the condition and schema types that the rule-engine service messages carry.
Imports System.Runtime.Serialization

Namespace Ralrolor.RuleEngine.Common

    <Serializable(), DataContract()> Public Class PolicyTypeCondition
    End Class

    <Serializable(), DataContract()> Public Class ProducerCondition
    End Class

    <Serializable(), DataContract()> Public Class QuoteTypeCondition
    End Class

    <Serializable(), DataContract()> Public Class UserCondition
    End Class

    <Serializable(), DataContract()> Public Class UserCategoryCondition
    End Class

    <Serializable(), DataContract()> Public Class UserGroupCondition
    End Class

    <Serializable(), DataContract()> Public Class AgencyCondition
    End Class

    <Serializable(), DataContract()> Public Class PolicyStatusCondition
    End Class

    ''' <summary>
    ''' One item of a group condition list; Id names the condition type.
    ''' </summary>
    <Serializable(), DataContract()>
    Public Class GroupConditionItem

        <DataMember()> Public Property Id As Integer

        Public Property IsChanged As Boolean

        ''' <summary>
        ''' Sets the field when the value differs and, if asked, marks the item changed.
        ''' </summary>
        Protected Sub SetFieldValue(Of T)(ByRef field As T, value As T, propertyName As String, Optional propertySetsIsChanged As Boolean = True)
            If Not Object.Equals(field, value) Then
                field = value
                If propertySetsIsChanged Then IsChanged = True
            End If
        End Sub

    End Class

    <Serializable(), CollectionDataContract()>
    Public Class GroupConditionList
        Inherits List(Of GroupConditionItem)
    End Class

    <Serializable(), DataContract()> Public Class FieldDataHierarchyItem
    End Class

    <Serializable(), DataContract()> Public Class FieldDataHierarchyEnum
    End Class

    <Serializable(), DataContract()> Public Class WorkflowQueue
    End Class

    <Serializable(), DataContract()> Public Class SystemData
    End Class

End Namespace
