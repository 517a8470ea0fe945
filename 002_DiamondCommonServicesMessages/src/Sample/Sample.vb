' Message pair that declares body members directly on RequestBase and ResponseBase subclasses
' instead of wrapping a data contract: the request carries a UsersId integer and the response an
' array of policy number strings.
Imports System.ServiceModel
Imports Diamond.Common.Objects.Policy

Namespace Sample

    <MessageContract()>
    Public Class Request
        Inherits RequestBase

#Region "Declarations"

#End Region 'Declarations

#Region "Public Properties"

        <MessageBodyMember()>
        Public Property UsersId As Integer

#End Region 'Public Properties

    End Class

    ''' <summary>
    ''' Response from the web service
    ''' </summary>
    <MessageContract()>
    Public Class Response
        Inherits ResponseBase

#Region "Declarations"

#End Region 'Declarations

#Region "Public Properties"

        ''' <summary>
        ''' An auto-property with no lazy creation, so PolicyNumbers stays Nothing until assigned.
        ''' </summary>
        <MessageBodyMember()>
        Public Property PolicyNumbers As String()

#End Region 'Public Properties

    End Class

End Namespace
