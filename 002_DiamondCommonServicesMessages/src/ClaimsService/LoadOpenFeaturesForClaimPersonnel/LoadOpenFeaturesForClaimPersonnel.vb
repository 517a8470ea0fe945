' Defines the messages for loading the open features assigned to one claim personnel record. The
' request holds the personnel id alone, and the response holds a list of user assignments, with
' the same shape as the open-claims lookup.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Enums.Claims
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Claims.Personnel

Namespace ClaimsService.LoadOpenFeaturesForClaimPersonnel

    <DataContract()>
    Public Class RequestData : Inherits RequestDataBase

        ''' <summary>
        ''' With EmitDefaultValue off, id 0 is dropped from the message and reads back as 0.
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
        ''' Only objects built with New get the empty list. DataContractSerializer skips
        ''' constructors when reading, so a response sent without the element leaves AssignedList as
        ''' Nothing.
        ''' </summary>
        Sub New()

            'initialize to prevent nulls
            m_AssignedList = New InsCollection(Of UserAssignment)

        End Sub

#End Region

    End Class

    <MessageContract(WrapperName:="LoadOpenFeaturesForClaimPersonnel.Request")>
    Public Class Request : Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="LoadOpenFeaturesForClaimPersonnel.Response")>
    Public Class Response : Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
