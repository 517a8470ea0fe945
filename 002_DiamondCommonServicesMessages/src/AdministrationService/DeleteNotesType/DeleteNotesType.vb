' Defines the WCF messages for deleting a notes type. The request carries one NotesType object,
' and the response adds no members beyond ResponseDataBase. Both data classes register NotesType
' as a known type so the serializer accepts it.
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects

Namespace AdministrationService.DeleteNotesType

    <System.Runtime.Serialization.DataContractAttribute(),
        System.Runtime.Serialization.KnownTypeAttribute(GetType(Common.Objects.Administration.NotesType))>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' The wire name is Holiday, not NoteType, so a client that builds this message by hand
        ''' must use the element name Holiday. A Nothing value is left out of the message.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Name:="Holiday", EmitDefaultValue:=False)>
        Protected m_NoteType As Common.Objects.Administration.NotesType
        Public Property NoteType() As Common.Objects.Administration.NotesType
            Get
                Return m_NoteType
            End Get
            Set(value As Common.Objects.Administration.NotesType)
                m_NoteType = value
            End Set
        End Property

    End Class

    <System.Runtime.Serialization.DataContractAttribute(),
            System.Runtime.Serialization.KnownTypeAttribute(GetType(Common.Objects.Administration.NotesType))>
    Public Class ResponseData
        Inherits ResponseDataBase

    End Class

    <System.ServiceModel.MessageContractAttribute(WrapperName:="DeleteNotesType.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <System.ServiceModel.MessageContractAttribute(WrapperName:="DeleteNotesType.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
