' Defines the WCF messages for saving a notes type. The request carries one NotesType object, and
' the response returns a single Boolean. Request and Response wrap these data classes through the
' generic base types.
Namespace AdministrationService.SaveNotesType

    <System.Runtime.Serialization.DataContractAttribute(),
        System.Runtime.Serialization.KnownTypeAttribute(GetType(Common.Objects.Administration.NotesType))>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' A Nothing NotesType is left out of the message, so the service receives Nothing as well.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Name:="NotesType", EmitDefaultValue:=False)>
        Protected m_NotesType As Common.Objects.Administration.NotesType
        Public Property NotesType() As Common.Objects.Administration.NotesType
            Get
                Return m_NotesType
            End Get
            Set(value As Common.Objects.Administration.NotesType)
                m_NotesType = value
            End Set
        End Property

    End Class

    <System.Runtime.Serialization.DataContractAttribute(),
        System.Runtime.Serialization.KnownTypeAttribute(GetType(Common.Objects.Administration.NotesType))>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' False is the Boolean default and is not written. A missing element reads back as False,
        ''' so the receiver sees the same value either way.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Name:="SaveNotesType", EmitDefaultValue:=False)>
        Protected m_SaveNotesType As Boolean
        Public Property SaveNotesType() As Boolean
            Get
                Return m_SaveNotesType
            End Get
            Set(value As Boolean)
                m_SaveNotesType = value
            End Set
        End Property

    End Class

    <System.ServiceModel.MessageContractAttribute(WrapperName:="SaveNotesType.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <System.ServiceModel.MessageContractAttribute(WrapperName:="SaveNotesType.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
