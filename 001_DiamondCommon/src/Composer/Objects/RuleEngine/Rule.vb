' Represents a rule with its id, status type, rule type, action type, name and a free-text
' RuleData string. Most fields carry both a DataMember name for serialization and a DataField
' name, but RuleData carries only the DataMember. The callbacks apply the blank-to-Nothing, then
' Nothing-to-empty cycle to Name and RuleData. Both therefore read as String.Empty once the object
' has been serialized or deserialized.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects

Namespace Composer.Objects.RuleEngine
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    <Serializable()>
    Public Class Rule
        Inherits InsObject

#Region " Class Member Declarations "
        ''' <summary>
        ''' The serialized member names here are Pascal case (RuleId), while the DataField names are
        ''' lower case with underscores (rules_id).
        ''' </summary>
        <DataMember(Name:="RuleId", EmitDefaultValue:=False), DataField("rules_id")>
        Protected m_RuleId As Integer
        <DataMember(Name:="StatusTypeId", EmitDefaultValue:=False), DataField("statustype_id")>
        Protected m_StatusTypeId As Integer
        <DataMember(Name:="RuleTypeId", EmitDefaultValue:=False), DataField("ruletype_id")>
        Protected m_RuleTypeId As Integer
        <DataMember(Name:="Name", EmitDefaultValue:=False), DataField("rule_name")>
        Protected m_Name As String
        ''' <summary>
        ''' The only member here without a DataField attribute; it is still serialized under the
        ''' name RuleData.
        ''' </summary>
        <DataMember(Name:="RuleData", EmitDefaultValue:=False)>
        Protected m_RuleData As String
        <DataMember(Name:="RuleActionTypeId", EmitDefaultValue:=False), DataField("ruleactiontype_id")>
        Protected m_RuleActionTypeId As Integer
#End Region

#Region " TypeName property overrides for Serialization/Deserialization. "
        ''' <summary>
        ''' A RuleData made only of whitespace or line breaks is dropped from the output and comes
        ''' back as String.Empty, so formatting-only content does not survive a round trip.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_Name) Then m_Name = Nothing
            If String.IsNullOrWhiteSpace(m_RuleData) Then m_RuleData = Nothing
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)
            If m_Name Is Nothing Then m_Name = String.Empty
            If m_RuleData Is Nothing Then m_RuleData = String.Empty
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
            If m_Name Is Nothing Then m_Name = String.Empty
            If m_RuleData Is Nothing Then m_RuleData = String.Empty
        End Sub
#End Region

#Region "Public Instance Constructors"
        ''' <summary>
        ''' Leaves Name and RuleData as Nothing; they become String.Empty only after a serialization
        ''' callback runs.
        ''' </summary>
        Public Sub New()
            MyBase.New()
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

        Public Property StatusTypeId As Integer
            Get
                Return m_StatusTypeId
            End Get
            Set(ByVal value As Integer)
                m_StatusTypeId = value
            End Set
        End Property

        Public Property RuleTypeId As Integer
            Get
                Return m_RuleTypeId
            End Get
            Set(ByVal value As Integer)
                m_RuleTypeId = value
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

        Public Property RuleData As String
            Get
                Return m_RuleData
            End Get
            Set(ByVal value As String)
                m_RuleData = value
            End Set
        End Property

        Public Property RuleActionTypeId As Integer
            Get
                Return m_RuleActionTypeId
            End Get
            Set(ByVal value As Integer)
                m_RuleActionTypeId = value
            End Set
        End Property
#End Region
    End Class

End Namespace
