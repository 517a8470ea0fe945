' Defines the messages for loading user group conditions. The request carries CustomerId,
' TargetProductTypeVersionId, DispositionId, RevisionNum, LoadFromLocationTypeId and UsersId, and
' the response returns a list of UserGroupCondition objects. Each value lives in a private field
' marked as a data member, reached through a property that stores whatever it is given. Request
' and Response attach the payloads to RequestBase and ResponseBase under fixed wrapper names.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace DiamondComposerService.RuleEngineLoadUserGroupConditions
    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' gets / sets CustomerId
        ''' </summary>
        <DataMember(Name:="CustomerId", EmitDefaultValue:=false)> _
        Private m_CustomerId As Int16
        ''' <summary>
        ''' gets / sets Customer Id
        ''' </summary>
        Public Property CustomerId() As Int16
            Get
                ' The Int16 type bounds CustomerId to -32768 through 32767, and a 0 is not
                ' included in the message.
                Return m_CustomerId
            End Get
            Set(ByVal Value As Int16)
                m_CustomerId = Value
            End Set
        End Property

            ''' <summary>
            ''' gets / sets TargetProductTypeVersionId
            ''' </summary>
            <DataMember(Name:="TargetProductTypeVersionId", EmitDefaultValue:=false)> _
            Private m_TargetProductTypeVersionId As Int32
            ''' <summary>
            ''' gets / sets Target Product Type Version Id
            ''' </summary>
            Public Property TargetProductTypeVersionId() As Int32
                Get
                    ' Without an initializer this holds 0 until set, and it is omitted while it is
                    ' 0.
                    Return m_TargetProductTypeVersionId
                End Get
                Set(ByVal Value As Int32)
                    m_TargetProductTypeVersionId = Value
                End Set
            End Property

        ''' <summary>
        ''' gets / sets DispositionId
        ''' </summary>
        <DataMember(Name:="DispositionId", EmitDefaultValue:=false)> _
        Private m_DispositionId As Int16 = -1
        ''' <summary>
        ''' gets / sets Disposition Id
        ''' </summary>
        Public Property DispositionId() As Int16
            Get
                ' DispositionId begins at -1 in a new object, and since that is not the default
                ' value it is written even when left alone.
                Return m_DispositionId
            End Get
            Set(ByVal Value As Int16)
                m_DispositionId = Value
            End Set
        End Property
        ''' <summary>
        ''' gets / sets RevisionNum
        ''' </summary>
        <DataMember(Name:="RevisionNum", EmitDefaultValue:=false)> _
        Private m_RevisionNum As Int32 = -1
        ''' <summary>
        ''' gets / sets revision number
        ''' </summary>
        Public Property RevisionNum() As Int32
            Get
                ' RevisionNum begins at -1 as well. The serializer omits only 0, and reading skips
                ' field initializers, so an omitted member becomes 0. An untouched -1 is therefore
                ' received as -1, and an explicit 0 is omitted and received as 0.
                Return m_RevisionNum
            End Get
            Set(ByVal Value As Int32)
                m_RevisionNum = Value
            End Set
        End Property

        ''' <summary>
        ''' gets / sets LoadFromLocationTypeId
        ''' </summary>
        <DataMember(Name:="LoadFromLocationTypeId", EmitDefaultValue:=false)> _
        Private m_LoadFromLocationTypeId As Int32
        ''' <summary>
        ''' gets / sets Load From Location Type Id
        ''' </summary>
        Public Property LoadFromLocationTypeId() As Int32
            Get
                ' LoadFromLocationTypeId is 0 by default and is written only after a nonzero value
                ' is assigned.
                Return m_LoadFromLocationTypeId
            End Get
            Set(ByVal Value As Int32)
                m_LoadFromLocationTypeId = Value
            End Set
        End Property

        ''' <summary>
        ''' gets / sets UsersId
        ''' </summary>
        <DataMember(Name:="UsersId", EmitDefaultValue:=false)> _
        Private m_UsersId As Int32
        ''' <summary>
        ''' gets / sets Users Id
        ''' </summary>
        Public Property UsersId() As Int32
            Get
                ' UsersId is omitted while it holds 0, the same as the other uninitialized Int32
                ' members here.
                Return m_UsersId
            End Get
            Set(ByVal Value As Int32)
                m_UsersId = Value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' KnownType registers UserGroupCondition with the serializer for the items of the returned
    ''' list.
    ''' </summary>
    <DataContract()> _
    <KnownType(GetType(Ralrolor.RuleEngine.Common.UserGroupCondition))> _
    Public Class ResponseData
        Inherits ResponseDataBase
            ''' <summary>
            ''' gets / sets UserGroupConditions
            ''' </summary>
            <DataMember(Name:="UserGroupConditions", EmitDefaultValue:=false)> _
            Private m_UserGroupConditions As List(Of Ralrolor.RuleEngine.Common.UserGroupCondition)
            ''' <summary>
            ''' gets / sets list of UserGroupConditions
            ''' </summary>
            Public Property UserGroupConditions() As List(Of Ralrolor.RuleEngine.Common.UserGroupCondition)
                Get
                    ' A list left as Nothing is not written and reads back as Nothing, while an
                    ' empty list is written and reads back empty.
                    Return m_UserGroupConditions
                End Get
                Set(ByVal Value As List(Of Ralrolor.RuleEngine.Common.UserGroupCondition))
                    m_UserGroupConditions = Value
                End Set
            End Property
    End Class

    <MessageContract(WrapperName:="RuleEngineLoadUserGroupConditions.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class
    <MessageContract(WrapperName:="RuleEngineLoadUserGroupConditions.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
