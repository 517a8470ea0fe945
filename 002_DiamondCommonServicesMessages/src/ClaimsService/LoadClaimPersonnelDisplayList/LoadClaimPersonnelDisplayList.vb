' Declares the messages for listing claim personnel. The response carries a collection of
' ClaimPersonnel objects, and Request and Response wrap the payloads through RequestBase and
' ResponseBase.
Imports Objects = Diamond.Common.Objects
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Claims.Personnel

#Region "Namespace: LoadClaimPersonnelDisplayList"

Namespace ClaimsService.LoadClaimPersonnelDisplayList

    ''' <summary>
    ''' This class adds no data members, so the request body holds only what RequestDataBase
    ''' declares.
    ''' </summary>
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

#Region " Constructors "

        Public Sub New()
            MyBase.New()
        End Sub

#End Region

    End Class

    <DataContract()>
    <KnownType(GetType(ClaimPersonnel))>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region " Data Members "

        ''' <summary>
        ''' The collection starts empty when the object is built with New. A deserialized instance
        ''' skips the initializer, so the list is Nothing when the message had no
        ''' ClaimPersonnelDisplayList member.
        ''' </summary>
        <DataMember(Name:="ClaimPersonnelDisplayList", EmitDefaultValue:=False)>
        Private m_ClaimPersonnelDisplayList As InsCollection(Of ClaimPersonnel) = New InsCollection(Of ClaimPersonnel)

#End Region

#Region " Public Properties "

        Public Property ClaimPersonnelDisplayList As InsCollection(Of ClaimPersonnel)
            Get
                Return Me.m_ClaimPersonnelDisplayList
            End Get
            Set(ByVal value As InsCollection(Of ClaimPersonnel))
                Me.m_ClaimPersonnelDisplayList = value
            End Set
        End Property

#End Region

    End Class

    ''' <summary>
    ''' LoadClaimPersonnelDisplayListRequest.
    ''' </summary>
    <MessageContract(WrapperName:="LoadClaimPersonnelDisplayList.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    ''' <summary>
    ''' LoadClaimPersonnelDisplayListResponse.
    ''' </summary>
    <MessageContract(WrapperName:="LoadClaimPersonnelDisplayList.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace

#End Region
