' Three Boolean flags on a serializable InsObject, each with a DataField name and set through
' SetFieldValue with True as the last argument. False is the default, so EmitDefaultValue False
' writes only the flags that are True, and any flag absent on read stays False. For example,
' AgentCopy True with the other two False serializes a single AgentCopy element.
Imports System.Runtime.Serialization

Namespace Objects.AgencyAdministration

    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class PrintLocation
        Inherits InsObject

        Public Property AgentCopy() As Boolean
            Get
                Return Me.m_AgentCopy
            End Get
            Set(value As Boolean)
                MyBase.SetFieldValue(Me.m_AgentCopy, value, "AgentCopy", True)

            End Set
        End Property
        <Attributes.DataField("agent_copy")>
        <DataMember(Name:="AgentCopy", EmitDefaultValue:=False)>
        Private m_AgentCopy As Boolean

        Public Property InsuredCopy() As Boolean
            Get
                Return Me.m_InsuredCopy
            End Get
            Set(value As Boolean)
                MyBase.SetFieldValue(Me.m_InsuredCopy, value, "InsuredCopy", True)

            End Set
        End Property
        <Attributes.DataField("insured_copy")>
        <DataMember(Name:="InsuredCopy", EmitDefaultValue:=False)>
        Private m_InsuredCopy As Boolean

        Public Property MemorandumCopy() As Boolean
            Get
                Return Me.m_MemorandumCopy
            End Get
            Set(value As Boolean)
                MyBase.SetFieldValue(Me.m_MemorandumCopy, value, "MemorandumCopy", True)

            End Set
        End Property
        <Attributes.DataField("memorandum_copy")>
        <DataMember(Name:="MemorandumCopy", EmitDefaultValue:=False)>
        Private m_MemorandumCopy As Boolean

#Region " Copying, Cloning, Serialization, and Deserialization Methods "

#End Region

    End Class

End Namespace
