' Message types for moving a module version from one user to another: the request names the
' current and new changing user, the module, target product type version, disposition, revision
' and a comment on the earlier change, and the response reports success. Most request fields start
' at -1 and are always serialized, so -1 reaches the receiver whenever a caller leaves them unset.
' Request and Response wrap the payloads as WCF messages.
Namespace DiamondComposerService.TransferModuleVersionToUser
    <Runtime.Serialization.DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' The -1 initializer runs only when the object is built with New; DataContractSerializer
        ''' does not run field initializers when reading, so an incoming message lacking this
        ''' element leaves 0, not -1. With emitDefaultValue on, a sender always writes the element,
        ''' so an unset value arrives as -1.
        ''' </summary>
        <Runtime.Serialization.DataMember(emitDefaultValue:=True, name:="ChangedByUsersId")> _
        Private m_ChangedByUsersId As Int32 = -1

        <Runtime.Serialization.DataMember(emitDefaultValue:=True, name:="NewChangedByUsersId")> _
        Private m_NewChangedByUsersId As Int32 = -1

        ''' <summary>
        ''' ModuleId has no -1 start value and skips 0 when written, so an unset ModuleId sends no
        ''' element and reads back as 0.
        ''' </summary>
        <Runtime.Serialization.DataMember(EmitDefaultValue:=False, Name:="ModuleId")>
        Private m_ModuleId As Int32

        <Runtime.Serialization.DataMember(EmitDefaultValue:=True, Name:="TargetProductTypeVersionId")>
        Private m_TargetProductTypeVersionId As Int32 = -1

        ''' <summary>
        ''' An Int16 field, so the -1 start value and any id stored here must fit in -32768 through
        ''' 32767.
        ''' </summary>
        <Runtime.Serialization.DataMember(EmitDefaultValue:=True, Name:="DispositionId")>
        Private m_DispositionId As Int16 = -1

        <Runtime.Serialization.DataMember(EmitDefaultValue:=True, Name:="RevisionNum")>
        Private m_RevisionNum As Int32 = -1

        ''' <summary>
        ''' No initializer and EmitDefaultValue on, so a Nothing comment is written as a nil
        ''' element.
        ''' </summary>
        <Runtime.Serialization.DataMember(emitDefaultValue:=True, name:="ModificationCommentOnPreviousChange")> _
        Private m_ModificationCommentOnPreviousChange As String

        Public Property ChangedByUsersId() As Integer
            Get
                Return m_ChangedByUsersId
            End Get
            Set(value As Integer)
                m_ChangedByUsersId = value
            End Set
        End Property

        Public Property NewChangedByUsersId() As Integer
            Get
                Return m_NewChangedByUsersId
            End Get
            Set(value As Integer)
                m_NewChangedByUsersId = value
            End Set
        End Property

        Public Property ModuleId() As Integer
            Get
                Return m_ModuleId
            End Get
            Set(value As Integer)
                m_ModuleId = value
            End Set
        End Property

        Public Property TargetProductTypeVersionId() As Integer
            Get
                Return m_TargetProductTypeVersionId
            End Get
            Set(value As Integer)
                m_TargetProductTypeVersionId = value
            End Set
        End Property

        Public Property DispositionId() As Int16
            Get
                Return m_DispositionId
            End Get
            Set(value As Int16)
                m_DispositionId = value
            End Set
        End Property

        Public Property RevisionNum() As Integer
            Get
                Return m_RevisionNum
            End Get
            Set(value As Integer)
                m_RevisionNum = value
            End Set
        End Property

        Public Property ModificationCommentOnPreviousChange() As String
            Get
                Return m_ModificationCommentOnPreviousChange
            End Get
            Set(value As String)
                m_ModificationCommentOnPreviousChange = value
            End Set
        End Property

    End Class

    <Runtime.Serialization.DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' Success is written only when True.
        ''' </summary>
        <Runtime.Serialization.DataMember(EmitDefaultValue:=False, Name:="Success")>
        Private m_Success As Boolean

        Public Property Success() As Boolean
            Get
                Return m_Success
            End Get
            Set(value As Boolean)
                m_Success = value
            End Set
        End Property

        ''' <summary>
        ''' Serialization hooks for the response, called before writing, after writing and after
        ''' reading it.
        ''' </summary>
        <Runtime.Serialization.OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
        End Sub

        <Runtime.Serialization.OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
        End Sub

        <Runtime.Serialization.OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
        End Sub
    End Class

    <ServiceModel.MessageContract(WrapperName:="TransferModuleVersionToUser.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <ServiceModel.MessageContract(WrapperName:="TransferModuleVersionToUser.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
