' Defines the messages for a lookup that takes no input beyond the base request and returns two
' collections, one of LOB items and one of SublineProgramType items. Both collection getters
' create an empty collection on first read, so code that reads them gets a collection instead of
' Nothing. The serialization callbacks do nothing.
Option Strict On
Option Explicit On

Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Configuration

Namespace AdministrationService.LoadForAddSubLineLobCoverageCodeProgramTypeLink

    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        ' Empty class body.

    End Class

    <DataContract(), KnownType(GetType(Objects.LOB))> _
    Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(Name:="Lob", EmitDefaultValue:=False)> _
        Private m_Lob As Objects.InsCollection(Of Objects.LOB)
        ''' <summary>
        ''' The serializer works on m_Lob directly, so a list that was never read or assigned is
        ''' omitted from the reply, while one created by this getter is sent even when empty.
        ''' </summary>
        Public Property Lob() As Objects.InsCollection(Of Objects.LOB)
            Get
                If m_Lob Is Nothing Then
                    m_Lob = New Objects.InsCollection(Of Objects.LOB)
                End If
                Return m_Lob
            End Get
            Set(ByVal Value As Objects.InsCollection(Of Objects.LOB))
                ' Assigning Nothing is accepted; the next Get replaces it with a new empty
                ' collection.
                m_Lob = Value
            End Set
        End Property

        <DataMember(Name:="ProgramTypes", EmitDefaultValue:=False)> _
        Private m_ProgramTypes As Objects.InsCollection(Of SublineProgramType)
        ''' <summary>
        ''' Follows the same lazy-creation rule as Lob, including the reset after Nothing is
        ''' assigned.
        ''' </summary>
        Public Property ProgramTypes() As Objects.InsCollection(Of SublineProgramType)
            Get
                If m_ProgramTypes Is Nothing Then
                    m_ProgramTypes = New Objects.InsCollection(Of SublineProgramType)
                End If
                Return m_ProgramTypes
            End Get
            Set(ByVal Value As Objects.InsCollection(Of SublineProgramType))
                m_ProgramTypes = Value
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

    <MessageContract(WrapperName:="LoadForAddSubLineLobCoverageCodeProgramTypeLink.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

        ' Empty class body.

    End Class

    <MessageContract(WrapperName:="LoadForAddSubLineLobCoverageCodeProgramTypeLink.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

        ' Empty class body.

    End Class

End Namespace
