' Messages for loading the personnel data of one claim control record. The request passes the
' claim control id as an IdValue, and the response returns a PersonnelData object.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Claims

Namespace ClaimsService.LoadClaimControlPersonnel

    <DataContract()>
    Public Class RequestData
        Inherits Messages.RequestDataBase

        ''' <summary>
        ''' The id is written only when it differs from IdValue's default value.
        ''' </summary>
        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
        Private m_ClaimControlId As IdValue

        Public Property ClaimControlId() As IdValue
            Get
                Return m_ClaimControlId
            End Get
            Set(ByVal Value As IdValue)
                m_ClaimControlId = Value
            End Set
        End Property

    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits Messages.ResponseDataBase

        <DataMember(Name:="PersonnelData", EmitDefaultValue:=False)>
        Private m_PersonnelData As PersonnelData

        Public Property PersonnelData() As PersonnelData
            Get
                ' The getter creates an empty PersonnelData on read whenever none is held,
                ' including after Nothing was assigned or a response arrived without the element.
                ' Because of this, callers never get Nothing from this property.
                If m_PersonnelData Is Nothing Then m_PersonnelData = New PersonnelData()
                Return m_PersonnelData
            End Get
            Set(ByVal Value As PersonnelData)
                m_PersonnelData = Value
            End Set
        End Property

    End Class

    <MessageContract(WrapperName:="LoadClaimControlPersonnel.Request")>
    Public Class Request
        Inherits Messages.RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="LoadClaimControlPersonnel.Response")>
    Public Class Response
        Inherits Messages.ResponseBase(Of ResponseData)
    End Class

End Namespace
