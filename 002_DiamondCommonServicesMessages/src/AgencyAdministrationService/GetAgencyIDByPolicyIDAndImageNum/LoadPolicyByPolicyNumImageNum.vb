' Requests policy images by a policy ID and a policy image number ID, and returns a collection of
' policy Image objects. Both payloads are data contracts serialized through their private fields.
' The message classes wrap them under GetAgencyIDByPolicyIDAndImageNum wrapper names. Image is
' registered as a known type on the response so that the collection's items can be serialized.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Services.Messages.BaseMessages
Imports Diamond.Common.Objects.Policy

Namespace AgencyAdministrationService.GetAgencyIDByPolicyIDAndImageNum
    <DataContract()>
    Public Class RequestData : Inherits RequestDataBase

        ''' <summary>
        ''' Both IDs are omitted when 0, so a receiver cannot tell an unset ID from one set to 0.
        ''' </summary>
        <DataMember(Name:="PolicyID", EmitDefaultValue:=False)>
        Private m_PolicyID As Integer
        ' Updating Common Interface Components
        <DataMember(Name:="PolicyImageNumID", EmitDefaultValue:=False)>
        Private m_PolicyImageNumID As Integer
        Public Property PolicyID() As Integer
            Get
                Return m_PolicyID
            End Get
            Set(ByVal value As Integer)
                m_PolicyID = value
            End Set
        End Property

        ' Updating Common Interface Components
        Public Property PolicyImageNumID() As Integer
            Get
                Return m_PolicyImageNumID
            End Get
            Set(ByVal value As Integer)
                m_PolicyImageNumID = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' response data that will be placed the <see cref="Response.Payload"/>
    ''' </summary>
    ''' <remarks></remarks>
    <DataContract()>
    <KnownType(GetType(Image))>
    Public Class ResponseData : Inherits ResponseDataBase

        ''' <summary>
        ''' The initializer gives an empty collection only to objects built with New. The data
        ''' contract serializer skips initializers, so a response deserialized from a message
        ''' without this member holds Nothing here. An empty collection is not the default value, so
        ''' it is still written.
        ''' </summary>
        <DataMember(Name:="PolicyImage", EmitDefaultValue:=False)>
        Private m_PolicyImage As New InsCollection(Of Image)
        Public Property PolicyImage() As InsCollection(Of Image)
            Get
                Return m_PolicyImage
            End Get
            Set(ByVal value As InsCollection(Of Image))
                m_PolicyImage = value
            End Set
        End Property

    End Class

    <MessageContract(WrapperName:="GetAgencyIDByPolicyIDAndImageNum.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="GetAgencyIDByPolicyIDAndImageNum.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
