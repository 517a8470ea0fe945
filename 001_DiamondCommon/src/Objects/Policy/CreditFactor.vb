' Maps one credit factor answer under a fair credit record of a policy image to a data contract.
' It holds its own identifier, a type id, a yes/no answer and the fair credit identifier that is
' also part of its key. Unlike the other detail objects in this folder, it implements no
' unit-number interface, so its identifier is exposed only as CreditFactorNum. Both identifier
' properties create an empty IdValue on first read, and all setters route through the inherited
' SetFieldValue.
Imports System.Runtime.Serialization

Imports Generic = System.Collections.Generic

Imports Diamond.Common.Attributes

Namespace Objects.Policy

    ''' <summary>
    ''' Represents a CreditFactor object.
    ''' </summary>
    ''' <remarks>This object is used for tracking credit factor data.</remarks>
    <DataTable("Connection_Company", "CreditFactor", "", New String() {"policy_id", "policyimage_num", "faircredit_num", "creditfactor_num"})>
    <Serializable> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class CreditFactor
        Inherits InsPolicyDetailTableObject


        Public Sub New()
        End Sub

#Region " Fields "

        <DataField("creditfactor_num")> _
        <DataMember(Name:="CreditFactorNum", EmitDefaultValue:=False)> _
         Protected m_CreditFactorNum As IdValue

        <DataField("creditfactortype_id")> _
        <DataMember(Name:="CreditFactorTypeId", EmitDefaultValue:=False)> _
         Protected m_CreditFactorTypeId As Integer

        ''' <summary>
        ''' Boolean with EmitDefaultValue False: an answer of False is not written, and an absent
        ''' member reads back as False. After a round trip, an unanswered factor and a False answer
        ''' cannot be told apart.
        ''' </summary>
        <DataField("creditfactor_answer")> _
        <DataMember(Name:="CreditFactorAnswer", EmitDefaultValue:=False)> _
         Protected m_CreditFactorAnswer As Boolean

        <DataField("faircredit_num")> _
       <DataMember(Name:="FairCreditNum", EmitDefaultValue:=False)> _
        Protected m_FairCreditNum As IdValue

#End Region

#Region " Shadows and Implemented Methods and Attributes "

        Public Overloads Property CreditFactorNum() As IdValue
            Get
                ' Created on demand, so the getter never returns Nothing, including after
                ' deserializing an object whose member was omitted.
                If m_CreditFactorNum Is Nothing Then m_CreditFactorNum = New IdValue
                Return m_CreditFactorNum
            End Get
            Set(ByVal value As IdValue)
                SetFieldValue(Of IdValue)(m_CreditFactorNum, value, "CreditFactorNum", True)
            End Set
        End Property


        Public Overloads Property CreditFactorTypeId() As Integer
            Get
                Return m_CreditFactorTypeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_CreditFactorTypeId, value, "CreditFactorTypeId", True)
            End Set
        End Property

        Public Overloads Property CreditFactorAnswer() As Boolean
            Get
                Return m_CreditFactorAnswer
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(Of Boolean)(m_CreditFactorAnswer, value, "CreditFactorAnswer", True)
            End Set
        End Property

        ''' <summary>
        ''' The unique identifier of the objects related InsPolicyUnitObject.
        ''' </summary>
        Public Overloads Property FairCreditNum() As IdValue
            Get
                ' The parent link gets the same on-demand creation, assigned directly to the field
                ' rather than through SetFieldValue.
                If m_FairCreditNum Is Nothing Then m_FairCreditNum = New IdValue
                Return m_FairCreditNum
            End Get
            Set(ByVal value As IdValue)
                SetFieldValue(Of IdValue)(m_FairCreditNum, value, "FairCreditNum", True)
            End Set
        End Property
#End Region

    End Class

End Namespace
