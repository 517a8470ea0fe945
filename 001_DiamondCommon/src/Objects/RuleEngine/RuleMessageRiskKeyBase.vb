' Base for a risk key on a rule message. It records the object type name, unit display number,
' unit number, package part and message text the key refers to. Because it is also a
' RuleObjectBase, it carries a RuleId and that id's three-digit display form.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects

Namespace Objects.RuleEngine
<Serializable()>
<DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
<DataFieldMissing({"added_date"})>
Public MustInherit Class RuleMessageRiskKeyBase
    Inherits RuleObjectBase

    <DataField("object_type_name")>
    <DataMember(Name:="TypeName", EmitDefaultValue:=False)>
    Protected m_TypeName As String

    ''' <summary>
    ''' The display number is an Integer, while UnitNumber below is a String, and ToString shows
    ''' only the string one.
    ''' </summary>
    <DataField("unit_display_number")>
    <DataMember(Name:="UnitDisplayNumber", EmitDefaultValue:=False)>
    Protected m_UnitDisplayNumber As Integer

    <DataField("unit_number")>
    <DataMember(Name:="UnitNumber", EmitDefaultValue:=False)>
    Protected m_UnitNumber As String

    <DataField("packagepart_num")>
    <DataMember(Name:="PackagePartNum", EmitDefaultValue:=False)>
    Protected m_PackagePartNum As Integer

    ''' <summary>
    ''' Maps the same message_text column and contract name Message as RuleMessageBase.
    ''' </summary>
    <DataField("message_text")>
    <DataMember(Name:="Message", EmitDefaultValue:=False)>
    Protected m_Message As String

    Public Property TypeName As String
        Get
            Return Me.m_TypeName
        End Get
        Set(value As String)
            Me.SetFieldValue(Me.m_TypeName, value, "TypeName", True)
        End Set
    End Property

    Public Property UnitDisplayNumber As Integer
        Get
            Return Me.m_UnitDisplayNumber
        End Get
        Set(value As Integer)
            Me.SetFieldValue(Me.m_UnitDisplayNumber, value, "UnitDisplayNumber", True)
        End Set
    End Property

    Public Property UnitNumber As String
        Get
            Return Me.m_UnitNumber
        End Get
        Set(value As String)
            Me.SetFieldValue(Me.m_UnitNumber, value, "UnitNumber", True)
        End Set
    End Property

    Public Property PackagePartNum As Integer
        Get
            Return Me.m_PackagePartNum
        End Get
        Set(value As Integer)
            Me.SetFieldValue(Me.m_PackagePartNum, value, "PackagePartNum", True)
        End Set
    End Property

    Public Property Message As String
        Get
            Return Me.m_Message
        End Get
        Set(value As String)
            Me.SetFieldValue(Me.m_Message, value, "Message", True)
        End Set
    End Property

    ''' <summary>
    ''' MyBase.New is not written here, so Visual Basic supplies the call to the parameterless base
    ''' constructor.
    ''' </summary>
    Public Sub New()
    End Sub

    Public Sub New(ruleId As Integer)
        MyClass.New()
        ' Sets the rule id through the property after the parameterless constructor has run.
        Me.RuleId = ruleId
    End Sub


    Public Overrides Function ToString() As String
        ' Rule 7 with TypeName "Vehicle" and UnitNumber "2" gives "007 [Vehicle 2]"; a null
        ' TypeName leaves a gap, as in "007 [ 2]".
        Return String.Format("{0} [{1} {2}]", MyBase.ToString, Me.TypeName, Me.UnitNumber)
    End Function


End Class
End Namespace
