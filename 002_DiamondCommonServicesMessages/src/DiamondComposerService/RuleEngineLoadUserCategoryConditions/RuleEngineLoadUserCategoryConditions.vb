' Defines the messages for loading user category conditions. The request carries CustomerId,
' TargetProductTypeVersionId, DispositionId, RevisionNum, LoadFromLocationTypeId and UsersId, and
' the response returns a list of UserCategoryCondition objects. Values are kept in private fields
' marked as data members, and the public properties read and write them directly with no
' validation. Request and Response bind the payloads to RequestBase and ResponseBase with fixed
' wrapper names.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace DiamondComposerService.RuleEngineLoadUserCategoryConditions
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
                ' CustomerId is stored as Int16 (-32768 to 32767) and is dropped from the message
                ' while it is 0.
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
                    ' TargetProductTypeVersionId starts at 0 because it has no initializer, so it
                    ' is absent from the message until set to something else.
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
                ' A request created with New holds -1 here, and since -1 differs from the Int16
                ' default it is serialized even if the caller never touches it.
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
                ' RevisionNum is initialized to -1 too. Because only 0 is suppressed and field
                ' initializers do not run during deserialization, a suppressed member is read as
                ' 0. So -1 travels as -1, and 0 is omitted and still read as 0.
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
                ' LoadFromLocationTypeId starts at 0, so it appears in the message only after it
                ' is given a nonzero value.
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
                ' UsersId is not written while it holds its default of 0.
                Return m_UsersId
            End Get
            Set(ByVal Value As Int32)
                m_UsersId = Value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' KnownType registers UserCategoryCondition so that the serializer can read and write the
    ''' items of the returned list.
    ''' </summary>
    <DataContract()> _
    <KnownType(GetType(Ralrolor.RuleEngine.Common.UserCategoryCondition))> _
    Public Class ResponseData
        Inherits ResponseDataBase

            ''' <summary>
            ''' gets / sets UserCategoryConditions
            ''' </summary>
            <DataMember(Name:="UserCategoryConditions", EmitDefaultValue:=false)> _
            Private m_UserCategoryConditions As List(Of Ralrolor.RuleEngine.Common.UserCategoryCondition)
            ''' <summary>
            ''' gets / sets list of UserCategoryConditions
            ''' </summary>
            Public Property UserCategoryConditions() As List(Of Ralrolor.RuleEngine.Common.UserCategoryCondition)
                Get
                    ' Nothing is omitted and reads back as Nothing, while an empty list is written
                    ' and reads back empty.
                    Return m_UserCategoryConditions
                End Get
                Set(ByVal Value As List(Of Ralrolor.RuleEngine.Common.UserCategoryCondition))
                    m_UserCategoryConditions = Value
                End Set
            End Property
    End Class

    <MessageContract(WrapperName:="RuleEngineLoadUserCategoryConditions.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class
    <MessageContract(WrapperName:="RuleEngineLoadUserCategoryConditions.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
