' Describes one rule type with its own id, a RuleCategoryId, a description, a Boolean Status and a
' TopRuleObjectEntityId, exposed through plain get/set properties. Every member disables
' EmitDefaultValue, so 0 ids, a False Status and a Nothing description are left out of serialized
' output. The callbacks below extend that to blank descriptions and keep an empty string, never
' Nothing, in memory after writing or reading.
Imports System

Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects

Imports System.Runtime.Serialization
Imports System.Xml.Serialization

Namespace Composer.Objects.RuleEngine

#Region "RuleType"

    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class RuleType

        Inherits InsObject

#Region " Public Members "
        <DataMember(Name:="RuleTypeId", EmitDefaultValue:=False), DataField("ruletype_id")>
        Protected m_RuleTypeId As Int32

        ''' <summary>
        ''' Stored as a bare id with no lookup or range check; 0 is omitted when serialized.
        ''' </summary>
        <DataMember(Name:="RuleCategoryId", EmitDefaultValue:=False), DataField("rulecategory_id")>
        Protected m_RuleCategoryId As Int32

        <DataMember(Name:="Description", EmitDefaultValue:=False), DataField("dscr")>
        Protected m_Description As String

        ''' <summary>
        ''' A False Status is the default and is omitted, so an absent Status element reads back as
        ''' False.
        ''' </summary>
        <DataMember(Name:="Status", EmitDefaultValue:=False), DataField("status")>
        Protected m_Status As Boolean

        ''' <summary>
        ''' Held as a bare id with no lookup here; 0 is omitted from output like the other ids.
        ''' </summary>
        <DataMember(Name:="TopRuleObjectEntityId", EmitDefaultValue:=False), DataField("topruleobjectentity_id")>
        Protected m_TopRuleObjectEntityId As Int32

#End Region

#Region " Public Properties "

        Public Property RuleTypeId() As Int32
            Get
                Return Me.m_RuleTypeId
            End Get
            Set(ByVal Value As Int32)
                Me.m_RuleTypeId = Value
            End Set
        End Property

        Public Property RuleCategoryId() As Int32
            Get
                Return Me.m_RuleCategoryId
            End Get
            Set(ByVal Value As Int32)
                Me.m_RuleCategoryId = Value
            End Set
        End Property

        Public Property Description() As String
            Get
                Return Me.m_Description
            End Get
            Set(ByVal Value As String)
                Me.m_Description = Value
            End Set
        End Property

        Public Property Status() As Boolean
            Get
                Return Me.m_Status
            End Get
            Set(ByVal Value As Boolean)
                Me.m_Status = Value
            End Set
        End Property

        Public Property TopRuleObjectEntityId() As Int32
            Get
                Return Me.m_TopRuleObjectEntityId
            End Get
            Set(ByVal Value As Int32)
                Me.m_TopRuleObjectEntityId = Value
            End Set
        End Property

#End Region

#Region " Public Methods "
#End Region

#Region " Constructors "
#End Region

#Region " Event Handlers "
#End Region

#Region " Private Methods "
#End Region

#Region " Security Entitlements "
#End Region

#Region " DataContract EmitNullStrings "

        ''' <summary>
        ''' A whitespace-only, empty or Nothing Description becomes Nothing so no Description
        ''' element is written.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)

            If (String.IsNullOrWhiteSpace(Me.m_Description)) Then
                Me.m_Description = Nothing
            End If

        End Sub

        ''' <summary>
        ''' Restores an empty string after writing; for example a Description of two spaces ends up
        ''' empty, not two spaces.
        ''' </summary>
        <System.Runtime.Serialization.OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)

            If (Me.m_Description Is Nothing) Then
                Me.m_Description = String.Empty
            End If

        End Sub

        ''' <summary>
        ''' Turns a Description absent from the input into an empty string.
        ''' </summary>
        <System.Runtime.Serialization.OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)

            If (Me.m_Description Is Nothing) Then
                Me.m_Description = String.Empty
            End If

        End Sub

#End Region
    End Class
#End Region

End Namespace
