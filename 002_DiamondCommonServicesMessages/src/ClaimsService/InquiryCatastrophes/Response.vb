' Returns the claims found by InquiryCatastrophes as a collection of CatastropheInquiryClaim
' inside the operation's response message.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Claims

Namespace ClaimsService.InquiryCatastrophes
    <MessageContract(WrapperName:="InquiryCatastrophes.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

    <DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(Name:="Results", EmitDefaultValue:=False)> _
        Private m_Results As InsCollection(Of CatastropheInquiryClaim)
        ''' <summary>
        ''' When the field is Nothing, the getter creates an empty collection on first read, so
        ''' callers can add to Results without a check. Setting Nothing is allowed, and the next
        ''' read replaces it with a new empty collection.
        ''' </summary>
        Public Property Results() As InsCollection(Of CatastropheInquiryClaim)
            Get
                If m_Results Is Nothing Then
                    m_Results = New InsCollection(Of CatastropheInquiryClaim)()
                End If
                Return m_Results
            End Get
            Set(ByVal value As InsCollection(Of CatastropheInquiryClaim))
                m_Results = value
            End Set
        End Property
    End Class
End Namespace
