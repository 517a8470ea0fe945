' Wraps a list of rule overrides as a group condition item. The constructor fixes the base Id at
' 15. GetKnownTypes, which the KnownType attribute names, tells the data contract serializer that
' Items holds RuleOverride objects.
Imports System.Runtime.Serialization
Imports Ralrolor.RuleEngine.Common

Namespace Objects.RuleEngine

    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0"), KnownType("GetKnownTypes")>
    Public Class RuleOverrideGroupConditionItem
        Inherits GroupConditionItem

        <DataMember(EmitDefaultValue:=False, Name:="Items")>
        Protected m_Items As List(Of RuleOverride)

        Public Property Items As List(Of RuleOverride)
            Get
                Return m_Items
            End Get
            Set(Value As List(Of RuleOverride))
                MyBase.SetFieldValue(m_Items, Value, "Items", True)
            End Set
        End Property

        Public Sub New()
            MyBase.Id = 15
        End Sub

        ''' <summary>
        ''' The serializer calls this shared method by name, so renaming it without updating the
        ''' KnownType attribute would break serialization of Items.
        ''' </summary>
        Public Shared Function GetKnownTypes() As Type()
            Dim knownTypes As New List(Of Type)
            knownTypes.Add(GetType(RuleOverride))
            Return knownTypes.ToArray()
        End Function

        Public Overrides Function ToString() As String
            ' Reports only the count of items, for example "Items: 3".
            Return $"Items: {Items.SafeCount().ToString()}"
        End Function

    End Class

End Namespace
