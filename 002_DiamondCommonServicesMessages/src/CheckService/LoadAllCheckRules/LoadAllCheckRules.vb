' Defines the messages that load all check rules. The request adds nothing to its base. The
' response returns a collection of `CheckRulesPremiumRefund` objects, and its getter always
' returns a collection, creating an empty one when the field is Nothing. The serialization hooks
' are empty.
Imports Diamond.Common.Objects
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace CheckService.LoadAllCheckRules

    ''' <summary>
    ''' The request body has no members of its own, so the call relies only on what
    ''' `RequestDataBase` provides.
    ''' </summary>
    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase
    End Class

    ''' <summary>
    ''' `KnownType` lets the serializer handle `CheckRulesPremiumRefund` items in the collection.
    ''' </summary>
    <DataContract()> _
    <KnownType(GetType(Objects.Checks.CheckRulesPremiumRefund))> _
    Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(EmitDefaultValue:=False, Name:="CheckRulesPremiumRefunds")> _
        Private m_CheckRulesPremiumRefunds As Objects.InsCollection(Of Objects.Checks.CheckRulesPremiumRefund)

        ''' <summary>
        ''' The getter replaces Nothing with a new empty collection. A response with no rules
        ''' therefore still yields an empty collection that can be looped over.
        ''' </summary>
        Public Property CheckRulesPremiumRefunds() As Objects.InsCollection(Of Objects.Checks.CheckRulesPremiumRefund)
            Get
                If m_CheckRulesPremiumRefunds Is Nothing Then m_CheckRulesPremiumRefunds = New Objects.InsCollection(Of Objects.Checks.CheckRulesPremiumRefund)
                Return m_CheckRulesPremiumRefunds
            End Get
            Set(ByVal value As Objects.InsCollection(Of Objects.Checks.CheckRulesPremiumRefund))
                m_CheckRulesPremiumRefunds = value
            End Set
        End Property

        ''' <summary>
        ''' These hooks contain no code and do not alter the collection before or after
        ''' serialization.
        ''' </summary>
        <OnSerializing()> _
            Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        End Sub

        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        End Sub

        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        End Sub
    End Class
    <MessageContract(WrapperName:="LoadAllCheckRules.Request")> _
       Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="LoadAllCheckRules.Response")> _
     Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
