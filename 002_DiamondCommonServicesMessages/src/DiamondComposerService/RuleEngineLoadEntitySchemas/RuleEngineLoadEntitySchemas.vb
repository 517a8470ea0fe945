' Carries the module, version and revision values for the RuleEngineLoadEntitySchemas operation,
' and returns a list of FieldDataHierarchyItem entries. Request and Response wrap the payloads in
' named WCF message contracts.
Imports Ralrolor.RuleEngine.Common

Namespace DiamondComposerService.RuleEngineLoadEntitySchemas
    <System.Runtime.Serialization.DataContract()>
    Public Class RequestData
        Inherits Diamond.Common.Services.Messages.RequestDataBase

        ''' <summary>
        ''' All four fields start at 0 and use EmitDefaultValue False, so each one is sent only when
        ''' nonzero and reads back as 0 when absent.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="CustomerId", EmitDefaultValue:=False)> _
        Private m_CustomerId As Int16

        <System.Runtime.Serialization.DataMember(Name:="ModuleId", EmitDefaultValue:=False)> _
        Private m_ModuleId As Int32

        <System.Runtime.Serialization.DataMember(Name:="ModuleVersionNum", EmitDefaultValue:=False)> _
        Private m_ModuleVersionNum As Int32

        <System.Runtime.Serialization.DataMember(Name:="RevisionNum", EmitDefaultValue:=False)> _
        Private m_RevisionNum As Int32

        Public Property CustomerId() As Int16
            Get
                Return Me.m_CustomerId
            End Get
            Set(ByVal value As Int16)
                Me.m_CustomerId = value
            End Set
        End Property

        Public Property ModuleId() As Int32
            Get
                Return Me.m_ModuleId
            End Get
            Set(ByVal value As Int32)
                Me.m_ModuleId = value
            End Set
        End Property

        Public Property ModuleVersionNum() As Int32
            Get
                Return Me.m_ModuleVersionNum
            End Get
            Set(ByVal value As Int32)
                Me.m_ModuleVersionNum = value
            End Set
        End Property

        Public Property RevisionNum() As Int32
            Get
                Return Me.m_RevisionNum
            End Get
            Set(ByVal value As Int32)
                Me.m_RevisionNum = value
            End Set
        End Property

        ''' <summary>
        ''' This auto-implemented property is serialized directly. With no Name given, its wire name
        ''' is the property name TargetProductTypeVersionId, and a value of 0 is not sent.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(EmitDefaultValue:=False)>
        Public Property TargetProductTypeVersionId As Int32

    End Class

    ''' <summary>
    ''' KnownType registers FieldDataHierarchyItem with the serializer for the list entries below.
    ''' </summary>
    <System.Runtime.Serialization.DataContract()>
    <System.Runtime.Serialization.KnownType(GetType(FieldDataHierarchyItem))>
    Public Class ResponseData
        Inherits Diamond.Common.Services.Messages.ResponseDataBase

        ''' <summary>
        ''' An absent list reads back as Nothing, not as an empty list.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="FieldDataHierarchies", EmitDefaultValue:=False)> _
        Private m_FieldDataHierarchies As List(Of FieldDataHierarchyItem)

        Public Property FieldDataHierarchies() As List(Of FieldDataHierarchyItem)
            Get
                Return Me.m_FieldDataHierarchies
            End Get
            Set(ByVal value As List(Of FieldDataHierarchyItem))
                Me.m_FieldDataHierarchies = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' WrapperName fixes the element that encloses the message body, so renaming the class does not
    ''' change the wire format.
    ''' </summary>
    <System.ServiceModel.MessageContract(WrapperName:="RuleEngineLoadEntitySchemas.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <System.ServiceModel.MessageContract(WrapperName:="RuleEngineLoadEntitySchemas.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
