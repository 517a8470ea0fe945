' Defines the WCF messages for an operation that takes a note id and a user id and replies with a
' success flag. RequestData and ResponseData hold the values as data contracts. Request and
' Response wrap them as message contracts, each under its own wrapper element name. Each value is
' serialized from its private field rather than from the property.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace NotesService.AssignOwnership
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' With EmitDefaultValue off, a NoteId or UserId of 0 is left out of the message and reads
        ''' back as 0, so an omitted id and an explicit zero look the same to the receiver.
        ''' </summary>
        <DataMember(Name:="NoteId", EmitDefaultValue:=False)>
        Private m_NoteId As Integer

        <DataMember(Name:="UserId", EmitDefaultValue:=False)>
        Private m_UserId As Integer

        Public Property NoteId() As Integer
            Get
                Return m_NoteId
            End Get
            Set(ByVal value As Integer)
                m_NoteId = value
            End Set
        End Property

        Public Property UserId() As Integer
            Get
                Return m_UserId
            End Get
            Set(ByVal value As Integer)
                m_UserId = value
            End Set
        End Property
    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' False is not written, so a reply without a Success element reads as False.
        ''' </summary>
        <DataMember(Name:="Success", EmitDefaultValue:=False)>
        Private m_Success As Boolean
        Public Property Success() As Boolean
            Get
                Return m_Success
            End Get
            Set(ByVal value As Boolean)
                m_Success = value
            End Set
        End Property
    End Class

    <MessageContract(WrapperName:="AssignOwnership.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="AssignOwnership.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
