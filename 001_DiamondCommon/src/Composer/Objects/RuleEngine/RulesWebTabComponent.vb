' Maps one link between a rule and a web tab as a ComponentBase: rule id, a RulesWebTabNum, web
' tab id and path, its own key and a check-in number. The DataTable attribute lists "rules_id" and
' "ruleswebtab_num" in its array argument. Every setter passes the field, new value, a property
' name and True to the base class's SetFieldValue2. Unlike the other classes in this folder it has
' no serialization callbacks, so WebtabPath keeps Nothing and an empty string distinct.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Composer.Objects.RuleEngine


    <Serializable>
    <CLSCompliant(True)>
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("Connection_Diamond", "RulesWebTab", "", {"rules_id", "ruleswebtab_num"})>
    <DataFieldMissing("added_date")>
    Public Class RulesWebTabComponent
        Inherits ComponentBase

#Region " Class Member Declarations "
        ''' <summary>
        ''' Carries the same DataField name, rules_id, as Rule.RuleId.
        ''' </summary>
        <DataField("rules_id")>
        <DataMember(Name:="RulesId", EmitDefaultValue:=False)>
        Protected m_RulesId As Integer
        <DataField("ruleswebtab_num")>
        <DataMember(Name:="RulesWebTabNum", EmitDefaultValue:=False)>
        Protected m_RulesWebTabNum As Integer
        <DataField("webtab_id")>
        <DataMember(Name:="WebTabId", EmitDefaultValue:=False)>
        Protected m_WebTabId As Integer
        ''' <summary>
        ''' No callback normalizes this string; a blank path is written as is, and only Nothing is
        ''' omitted.
        ''' </summary>
        <DataField("webtab_path")>
        <DataMember(Name:="WebtabPath", EmitDefaultValue:=False)>
        Protected m_WebtabPath As String
        <DataField("ruleswebtab_key")>
        <DataMember(Name:="RulesWebTabKey", EmitDefaultValue:=False)>
        Protected m_RulesWebTabKey As Integer
        <DataField("checkin_num")>
        <DataMember(Name:="CheckinNum", EmitDefaultValue:=False)>
        Protected m_CheckinNum As Integer
#End Region

#Region "Public Instance Constructors"
        Public Sub New()
            MyBase.New()
        End Sub
#End Region


#Region "Public Instance Properties"
        Public Property RulesId() As Integer
            Get
                Return m_RulesId
            End Get
            Set(value As Integer)
                Me.SetFieldValue2(Of Integer)(m_RulesId, value, "RulesId", True)
            End Set
        End Property

        Public Property RulesWebTabNum() As Integer
            Get
                Return m_RulesWebTabNum
            End Get
            Set(value As Integer)
                Me.SetFieldValue2(Of Integer)(m_RulesWebTabNum, value, "RulesWebTabNum", True)
            End Set

        End Property


        Public Property WebTabId() As Integer
            Get
                Return m_WebTabId
            End Get
            Set(value As Integer)
                Me.SetFieldValue2(Of Integer)(m_WebTabId, value, "WebTabId", True)
            End Set

        End Property

        Public Property WebtabPath() As String
            Get
                Return m_WebtabPath
            End Get
            Set(value As String)
                Me.SetFieldValue2(Of String)(m_WebtabPath, value, "WebtabPath", True)
            End Set

        End Property

        Public Property RulesWebTabKey() As Integer
            Get
                Return m_RulesWebTabKey
            End Get
            Set(value As Integer)
                Me.SetFieldValue2(Of Integer)(m_RulesWebTabKey, value, "RulesWebTabKey", True)
            End Set

        End Property

        ''' <summary>
        ''' Shares m_RulesWebTabKey with RulesWebTabKey, so setting ComponentId to 5 makes
        ''' RulesWebTabKey read 5 as well. Only the name passed to SetFieldValue2 differs.
        ''' </summary>
        Public Overrides Property ComponentId As Integer
            Get
                Return m_RulesWebTabKey
            End Get
            Set(value As Integer)
                Me.SetFieldValue2(Of Integer)(m_RulesWebTabKey, value, "ComponentId", True)
            End Set
        End Property

        ''' <summary>
        ''' The override is named CheckInNum, while the string passed to SetFieldValue2 and the
        ''' DataMember name both spell it CheckinNum.
        ''' </summary>
        Public Overrides Property CheckInNum As Integer
            Get
                Return m_CheckinNum
            End Get
            Set(value As Integer)
                Me.SetFieldValue2(Of Integer)(m_CheckinNum, value, "CheckinNum", True)
            End Set
        End Property


#End Region


    End Class
End Namespace
