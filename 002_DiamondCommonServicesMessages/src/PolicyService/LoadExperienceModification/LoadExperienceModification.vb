' Defines the request and response messages for loading experience modification records of a
' policy. The request names a policy id and an experience modification number. The reply is a
' collection of ExperienceModification objects in a ResponseData that derives from InsObject.
' Request and Response attach the data classes to the LoadExperienceModification wrapper names.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Services.Catalogs
Imports Diamond.Common.Objects
Imports Diamond.Common.Enums
Imports Diamond.Common.Types
Imports Diamond.Common.Services.Params

Namespace PolicyService.LoadExperienceModification
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase
        ''' <summary>
        ''' Either id is omitted when 0, and the receiver reads 0 back.
        ''' </summary>
        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
        Private m_PolicyId As Int32
        <DataMember(Name:="ExperienceModificationNum", EmitDefaultValue:=False)>
        Private m_ExperienceModificationNum As Int32

        Public Property PolicyId() As Int32
            Get
                Return m_PolicyId
            End Get
            Set(ByVal value As Int32)
                m_PolicyId = value
            End Set
        End Property

        Public Property ExperienceModificationNum() As Int32
            Get
                Return m_ExperienceModificationNum
            End Get
            Set(ByVal value As Int32)
                m_ExperienceModificationNum = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' KnownType registers ExperienceModification with the serializer so that instances of it
    ''' inside Items can be written and read.
    ''' </summary>
    <DataContract(), KnownType(GetType(Diamond.Common.Objects.Policy.ExperienceModification))>
    Public Class ResponseData
        Inherits InsObject

        <DataMember(Name:="Items", EmitDefaultValue:=False)>
        Private m_Items As InsCollection(Of Diamond.Common.Objects.Policy.ExperienceModification)

        ''' <summary>
        ''' The property is read-only, so deserialization fills the private field directly and
        ''' callers only add to or read the returned collection.
        ''' </summary>
        Public ReadOnly Property Items() As InsCollection(Of Diamond.Common.Objects.Policy.ExperienceModification)
            Get
                ' The collection is created on first read, so the getter never returns Nothing.
                ' EmitDefaultValue False skips only Nothing, so reading Items before sending
                ' changes the payload from no element to an empty Items element.
                If m_Items Is Nothing Then m_Items = New InsCollection(Of Diamond.Common.Objects.Policy.ExperienceModification)
                Return m_Items
            End Get
        End Property

        <OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
        End Sub


    End Class

    <MessageContract(WrapperName:="LoadExperienceModification.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="LoadExperienceModification.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
