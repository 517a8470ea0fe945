' Defines the message pair for loading the error log. The request has no fields of its own, and
' the response returns ComposerErrorLog entries through a lazily created collection.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects

Namespace DiamondComposerService.LoadErrorLog

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' The DataMember sits on the private field, so serialization skips the getter; a Nothing
        ''' field is left out and arrives as Nothing, which the getter then turns into an empty
        ''' list.
        ''' </summary>
        <DataMember(Name:="ErrorLogEvents", EmitDefaultValue:=False)>
        Private m_ErrorLogEvents As InsCollection(Of ComposerErrorLog)

        Public Property [ErrorLogEvents] As InsCollection(Of ComposerErrorLog)
            Get
                ' Callers always get a usable collection; reading it once means an empty list is
                ' sent rather than nothing.
                If m_ErrorLogEvents Is Nothing Then m_ErrorLogEvents = New InsCollection(Of ComposerErrorLog)
                Return m_ErrorLogEvents
            End Get
            Set(value As InsCollection(Of ComposerErrorLog))
                m_ErrorLogEvents = value
            End Set
        End Property

    End Class

    <MessageContract(WrapperName:="LoadErrorLog.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="LoadErrorLog.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)


    End Class

End Namespace
