' Defines the messages for loading the open claims of one claim personnel record. The request
' sends only the personnel id, and the response returns a collection of user assignments.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Enums.Claims
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Claims.Personnel

Namespace ClaimsService.LoadOpenClaimsForClaimPersonnel

    <DataContract()>
    Public Class RequestData : Inherits RequestDataBase

        ''' <summary>
        ''' A personnel id of 0 is not written to the message.
        ''' </summary>
        <DataMember(Name:="ClaimPersonnelId", EmitDefaultValue:=False)>
        Private m_ClaimPersonnelId As Int32

#Region "Public Properties"


        Public Property ClaimPersonnelId As Int32
            Get
                Return m_ClaimPersonnelId
            End Get
            Set(value As Int32)
                m_ClaimPersonnelId = value
            End Set
        End Property


#End Region

    End Class

    ''' <summary>
    ''' KnownType lets the serializer recognize UserAssignment items inside AssignedList.
    ''' </summary>
    <DataContract()>
    <KnownType(GetType(UserAssignment))>
    Public Class ResponseData : Inherits ResponseDataBase

        <DataMember(Name:="AssignedList", EmitDefaultValue:=False)>
        Private m_AssignedList As InsCollection(Of UserAssignment)

#Region "Public Properties"

        Public Property AssignedList As InsCollection(Of UserAssignment)
            Get
                Return m_AssignedList
            End Get
            Set(value As InsCollection(Of UserAssignment))
                m_AssignedList = value
            End Set
        End Property

#End Region

#Region "Constructor"

        ''' <summary>
        ''' This constructor runs only for objects created with New. Deserialization does not call
        ''' it, so a client reading a response that lacks AssignedList gets Nothing.
        ''' </summary>
        Sub New()

            'initialize to prevent nulls
            m_AssignedList = New InsCollection(Of UserAssignment)

        End Sub

#End Region

    End Class

    <MessageContract(WrapperName:="LoadOpenClaimsForClaimPersonnel.Request")>
    Public Class Request : Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="LoadOpenClaimsForClaimPersonnel.Response")>
    Public Class Response : Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
