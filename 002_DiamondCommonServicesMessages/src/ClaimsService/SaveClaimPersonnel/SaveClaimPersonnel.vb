' Request and response messages for saving a claim personnel record. RequestData carries the
' ClaimPersonnel object, the SaveAttempt value and a flag to bypass auto-assignment validation.
' Responsedata returns Success and the ClaimPersonnelId. Every DataMember sits on a private field
' with EmitDefaultValue:=False. A member holding its type's default (False, zero or Nothing) is
' therefore left out of the message, and the receiver reads it as that default.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Enums.Claims
Imports Diamond.Common.Objects

Namespace ClaimsService.SaveClaimPersonnel
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        <DataMember(Name:="SaveAttempt", EmitDefaultValue:=False)>
        Private m_SaveAttempt As SaveAttempt
        <DataMember(Name:="ClaimPersonnel", EmitDefaultValue:=False)>
        Private m_ClaimPersonnel As New Objects.Claims.Personnel.ClaimPersonnel
        <DataMember(Name:="ByPassAutoAssignmentValidation", EmitDefaultValue:=False)>
        Private m_ByPassAutoAssignmentValidation As Boolean = False
        Public Property SaveAttempt() As SaveAttempt
            Get
                Return m_SaveAttempt
            End Get
            Set(value As SaveAttempt)
                m_SaveAttempt = value
            End Set
        End Property

        Public Property ClaimPersonnel() As Objects.Claims.Personnel.ClaimPersonnel
            Get
                Return m_ClaimPersonnel
            End Get
            Set(value As Objects.Claims.Personnel.ClaimPersonnel)
                m_ClaimPersonnel = value
            End Set
        End Property

        Public Property ByPassAutoAssignmentValidation() As Boolean
            Get
                Return m_ByPassAutoAssignmentValidation
            End Get
            Set(value As Boolean)
                m_ByPassAutoAssignmentValidation = value
            End Set
        End Property
    End Class

    <DataContract()>
    Public Class Responsedata
        Inherits ResponseDataBase

        <DataMember(Name:="Success", EmitDefaultValue:=False)>
        Private m_Success As Boolean


        ''' <summary>
        ''' Left out of the reply when it holds the default value of IdValue.
        ''' </summary>
        <DataMember(Name:="ClaimPersonnelId", EmitDefaultValue:=False)>
        Private m_ClaimPersonnelId As IdValue

        Property Success() As Boolean
            Get
                Return m_Success
            End Get
            Set(value As Boolean)
                m_Success = value
            End Set
        End Property

        Property ClaimPersonnelId() As IdValue
            Get
                Return m_ClaimPersonnelId
            End Get
            Set(value As IdValue)
                m_ClaimPersonnelId = value
            End Set
        End Property
    End Class

    <MessageContract(WrapperName:="SaveClaimPersonnel.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="SaveClaimPersonnel.Response")>
    Public Class Response
        Inherits ResponseBase(Of Responsedata)

    End Class

End Namespace
