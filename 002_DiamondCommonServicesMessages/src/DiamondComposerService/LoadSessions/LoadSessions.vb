' Defines the message pair for loading sessions. The request has no fields of its own, and the
' response returns SessionInfo records through a collection that is created when first read.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects

Namespace DiamondComposerService.LoadSessions

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' Serialized through the field rather than the property, so an untouched list is left out
        ''' of the message and the receiver gets Nothing in the field until the getter is used.
        ''' </summary>
        <DataMember(Name:="Sessions", EmitDefaultValue:=False)>
        Private m_Sessions As InsCollection(Of Composer.Objects.SessionInfo)

        Public Property [Sessions] As InsCollection(Of Composer.Objects.SessionInfo)
            Get
                ' Lazy creation means a reader never sees Nothing, but it also turns an omitted
                ' list into an empty one on first access.
                If m_Sessions Is Nothing Then m_Sessions = New InsCollection(Of Composer.Objects.SessionInfo)
                Return m_Sessions
            End Get
            Set(value As InsCollection(Of Composer.Objects.SessionInfo))
                m_Sessions = value
            End Set
        End Property
    End Class

    <MessageContract(WrapperName:="LoadSessions.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="LoadSessions.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)


    End Class

End Namespace
