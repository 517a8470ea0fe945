' Message types for saving a system version: the request carries the version plus the saving
' user's id, two comment strings and a starting point id, and the response returns a version and a
' success flag. Both payloads expose SystemVersion through a getter that creates an empty
' SystemVersionBase on first read. Request and Response wrap the payloads as WCF messages.
Imports Diamond.Common.Composer.Objects

Namespace DiamondComposerService.SystemSaveSystemVersion
    ''' <summary>
    ''' The KnownType lets the serializer accept a Composer.Objects.SystemVersion instance stored in
    ''' the SystemVersionBase-typed field below.
    ''' </summary>
    <Runtime.Serialization.DataContract()> _
    <Runtime.Serialization.KnownType(GetType(Composer.Objects.SystemVersion))> _
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' The serializer reads this field, not the property, so a request sent before anyone reads
        ''' SystemVersion still omits the element when the field is Nothing.
        ''' </summary>
        <Runtime.Serialization.DataMember(emitDefaultValue:=False, name:="SystemVersion")> _
        Private m_SystemVersion As Composer.Objects.SystemVersionBase

        <Runtime.Serialization.DataMember(EmitDefaultValue:=False, Name:="UserId")>
        Private m_UserId As Int32

        ''' <summary>
        ''' Nothing strings are left out of the message and read back as Nothing.
        ''' </summary>
        <Runtime.Serialization.DataMember(EmitDefaultValue:=False, Name:="Comment")> _
        Private m_Comment As String

        <Runtime.Serialization.DataMember(emitDefaultValue:=False, name:="UserComment")> _
        Private m_UserComment As String

        ''' <summary>
        ''' A StartingPointId of 0 is not written and reads back as 0.
        ''' </summary>
        <Runtime.Serialization.DataMember(emitDefaultValue:=False, name:="StartingPointId")> _
        Private m_StartingPointId As Int32

        Public Property SystemVersion() As Composer.Objects.SystemVersionBase
            Get
                ' Reading the property never returns Nothing: the first read stores a new empty
                ' SystemVersionBase, which is then serialized in place of an omitted element, and
                ' that object is the base type, not the derived SystemVersion.
                If m_SystemVersion Is Nothing Then m_SystemVersion = New Composer.Objects.SystemVersionBase
                Return m_SystemVersion
            End Get
            Set(value As Composer.Objects.SystemVersionBase)
                m_SystemVersion = value
            End Set
        End Property

        Public Property UserId() As Integer
            Get
                Return m_UserId
            End Get
            Set(value As Integer)
                m_UserId = value
            End Set
        End Property

        Public Property Comment() As String
            Get
                Return m_Comment
            End Get
            Set(value As String)
                m_Comment = value
            End Set
        End Property

        Public Property UserComment As String
            Get
                Return m_UserComment
            End Get
            Set(value As String)
                m_UserComment = value
            End Set
        End Property

        Public Property StartingPointId As Int32
            Get
                Return m_StartingPointId
            End Get
            Set(value As Int32)
                m_StartingPointId = value
            End Set
        End Property

    End Class

    <Runtime.Serialization.DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase

        <Runtime.Serialization.DataMember(emitDefaultValue:=False, name:="SystemVersion")> _
        Private m_SystemVersion As Composer.Objects.SystemVersionBase

        ''' <summary>
        ''' Only True is written; a receiver that finds no element reads False.
        ''' </summary>
        <Runtime.Serialization.DataMember(EmitDefaultValue:=False, Name:="Success")>
        Private m_Success As Boolean

        Public Property SystemVersion() As Composer.Objects.SystemVersionBase
            Get
                ' On a received response with no SystemVersion element, this getter still yields a
                ' new empty object, so a test for Nothing through the property is never true.
                If m_SystemVersion Is Nothing Then m_SystemVersion = New Composer.Objects.SystemVersionBase
                Return m_SystemVersion
            End Get
            Set(value As Composer.Objects.SystemVersionBase)
                m_SystemVersion = value
            End Set
        End Property

        Public Property Success() As Boolean
            Get
                Return m_Success
            End Get
            Set(value As Boolean)
                m_Success = value
            End Set
        End Property

    End Class

    <ServiceModel.MessageContract(WrapperName:="SystemSaveSystemVersion.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <ServiceModel.MessageContract(WrapperName:="SystemSaveSystemVersion.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
