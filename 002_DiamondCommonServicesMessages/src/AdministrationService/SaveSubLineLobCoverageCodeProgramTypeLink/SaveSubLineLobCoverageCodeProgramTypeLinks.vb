' Sends one SubLineLobCoverageCodeProgramTypeLink in the request and gets back a response with no
' fields beyond the base response. The request getter creates a default link object when none is
' set.
Option Strict On
Option Explicit On

Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Configuration

Namespace AdministrationService.SaveSubLineLobCoverageCodeProgramTypeLink

    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        <DataMember(Name:="Subline", EmitDefaultValue:=False)> _
        Private m_Subline As SubLineLobCoverageCodeProgramTypeLink
        Public Property Subline() As SubLineLobCoverageCodeProgramTypeLink
            Get
                ' Read before any assignment, this yields a new default object, so the request
                ' then carries that object instead of omitting the element.
                If m_Subline Is Nothing Then
                    m_Subline = New SubLineLobCoverageCodeProgramTypeLink
                End If
                Return m_Subline
            End Get
            Set(ByVal Value As SubLineLobCoverageCodeProgramTypeLink)
                m_Subline = Value
            End Set
        End Property

    End Class

    <DataContract(), KnownType(GetType(SubLineLobCoverageCodeProgramTypeLink))> _
    Public Class ResponseData
        Inherits ResponseDataBase

        ' Empty class body.
    End Class

    ''' <summary>
    ''' Request and Response wrap the data classes under these wrapper names, which clients must
    ''' match exactly.
    ''' </summary>
    <MessageContract(WrapperName:="SaveSubLineLobCoverageCodeProgramTypeLink.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

        ' Empty class body.

    End Class

    <MessageContract(WrapperName:="SaveSubLineLobCoverageCodeProgramTypeLink.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

        ' Empty class body.

    End Class

End Namespace
