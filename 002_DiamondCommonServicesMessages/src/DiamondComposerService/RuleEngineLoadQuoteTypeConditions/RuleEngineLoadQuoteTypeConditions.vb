' Defines the messages for loading quote type conditions. The request carries CustomerId,
' TargetProductTypeVersionId, DispositionId, RevisionNum, LoadFromLocationTypeId and UsersId, and
' the response returns a list of QuoteTypeCondition objects. Every value is stored in a private
' data-member field with a pass-through property that accepts any value. Request and Response tie
' the payloads to RequestBase and ResponseBase under fixed wrapper names.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace DiamondComposerService.RuleEngineLoadQuoteTypeConditions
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
                ' Being Int16, CustomerId accepts only -32768 to 32767, and a value of 0 is not
                ' written to the message.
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
                    ' This field is not initialized, so it stays 0 until set, and while it is 0 it
                    ' is left out of the message.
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
                ' DispositionId is initialized to -1, a non-default value, so a newly built
                ' request sends -1 unless the caller changes it.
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
                ' RevisionNum starts at -1 as well. Only 0 is skipped on write, and
                ' deserialization bypasses field initializers, so a skipped member comes back as
                ' 0. For example, sending -1 yields -1 on the other side, while sending 0 omits
                ' the member and still yields 0.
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
                ' LoadFromLocationTypeId is written only when it is nonzero, since 0 is its
                ' default.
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
                ' UsersId is omitted at 0, like the other uninitialized Int32 members.
                Return m_UsersId
            End Get
            Set(ByVal Value As Int32)
                m_UsersId = Value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' KnownType lets the serializer handle QuoteTypeCondition items in the returned list.
    ''' </summary>
    <DataContract()> _
    <KnownType(GetType(Ralrolor.RuleEngine.Common.QuoteTypeCondition))> _
    Public Class ResponseData
        Inherits ResponseDataBase

            ''' <summary>
            ''' gets / sets QuoteTypeConditions
            ''' </summary>
            <DataMember(Name:="QuoteTypeConditions", EmitDefaultValue:=false)> _
            Private m_QuoteTypeConditions As List(Of Ralrolor.RuleEngine.Common.QuoteTypeCondition)
            ''' <summary>
            ''' gets / sets list of QuoteTypeConditions
            ''' </summary>
            Public Property QuoteTypeConditions() As List(Of Ralrolor.RuleEngine.Common.QuoteTypeCondition)
                Get
                    ' When the list is Nothing it is not written and reads back as Nothing. An
                    ' empty list is written and reads back as empty.
                    Return m_QuoteTypeConditions
                End Get
                Set(ByVal Value As List(Of Ralrolor.RuleEngine.Common.QuoteTypeCondition))
                    m_QuoteTypeConditions = Value
                End Set
            End Property
    End Class

    <MessageContract(WrapperName:="RuleEngineLoadQuoteTypeConditions.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class
    <MessageContract(WrapperName:="RuleEngineLoadQuoteTypeConditions.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
