' Defines the messages for a call that sends no input beyond the base request and returns a
' collection of SubLineLobCoverageCodeProgramTypeLink items. The response callbacks take no
' action.
Option Strict On
Option Explicit On

Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Configuration

Namespace AdministrationService.LoadSubLineLobCoverageCodeProgramTypeLinks

    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        ' Empty class body.

    End Class

    <DataContract(), KnownType(GetType(SubLineLobCoverageCodeProgramTypeLink))> _
    Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(Name:="Sublines", EmitDefaultValue:=False)> _
        Private m_Sublines As Objects.InsCollection(Of SubLineLobCoverageCodeProgramTypeLink)
        ''' <summary>
        ''' Unlike most collection properties here, this getter does not create a collection. It
        ''' returns Nothing until one is assigned or deserialized, so callers must check before
        ''' iterating or adding.
        ''' </summary>
        Public Property Sublines() As Objects.InsCollection(Of SubLineLobCoverageCodeProgramTypeLink)
            Get
                Return m_Sublines
            End Get
            Set(ByVal Value As Objects.InsCollection(Of SubLineLobCoverageCodeProgramTypeLink))
                m_Sublines = Value
            End Set
        End Property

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

    ''' <summary>
    ''' The wrapper names are part of the wire contract and end in Link rather than Links, so
    ''' clients must use exactly these names.
    ''' </summary>
    <MessageContract(WrapperName:="LoadSubLineLobCoverageCodeProgramTypeLink.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

        ' Empty class body.

    End Class

    <MessageContract(WrapperName:="LoadSubLineLobCoverageCodeProgramTypeLink.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

        ' Empty class body.

    End Class

End Namespace
