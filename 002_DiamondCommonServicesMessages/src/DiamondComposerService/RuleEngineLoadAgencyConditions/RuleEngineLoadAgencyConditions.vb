' Carries a request for the agency conditions of a customer and a target product type version, and
' returns them as a list of AgencyCondition items. Request and Response wrap each payload in a
' named WCF message contract.
Imports Ralrolor.RuleEngine.Common

Namespace DiamondComposerService.RuleEngineLoadAgencyConditions
    <System.Runtime.Serialization.DataContract()>
    Public Class RequestData
        Inherits Diamond.Common.Services.Messages.RequestDataBase

        ''' <summary>
        ''' Both members have EmitDefaultValue False and no start value, so a 0 is not sent and a
        ''' missing member reads back as 0.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="CustomerId", EmitDefaultValue:=False)> _
        Private m_CustomerId As Int16

        <System.Runtime.Serialization.DataMember(Name:="TargetProductTypeVersionId", EmitDefaultValue:=False)> _
        Private m_TargetProductTypeVersionId As Int32

        Public Property CustomerId() As Int16
            Get
                Return Me.m_CustomerId
            End Get
            Set(ByVal value As Int16)
                Me.m_CustomerId = value
            End Set
        End Property

        Public Property TargetProductTypeVersionId() As Int32
            Get
                Return Me.m_TargetProductTypeVersionId
            End Get
            Set(ByVal value As Int32)
                Me.m_TargetProductTypeVersionId = value
            End Set
        End Property
    End Class
    ''' <summary>
    ''' The KnownType attribute adds UserCondition to the types the serializer accepts in this
    ''' payload's object graph.
    ''' </summary>
    <System.Runtime.Serialization.DataContract()>
    <System.Runtime.Serialization.KnownType(GetType(UserCondition))>
    Public Class ResponseData
        Inherits Diamond.Common.Services.Messages.ResponseDataBase

        ''' <summary>
        ''' A Nothing list is omitted from the message and reads back as Nothing, while an empty
        ''' list is sent and reads back empty.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="AgencyConditions", EmitDefaultValue:=False)> _
        Private m_AgencyConditions As List(Of AgencyCondition)

        Public Property AgencyConditions() As List(Of AgencyCondition)
            Get
                Return Me.m_AgencyConditions
            End Get
            Set(value As List(Of AgencyCondition))
                Me.m_AgencyConditions = value
            End Set
        End Property
    End Class

    <System.ServiceModel.MessageContract(WrapperName:="RuleEngineLoadAgencyConditions.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class
    <System.ServiceModel.MessageContract(WrapperName:="RuleEngineLoadAgencyConditions.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
