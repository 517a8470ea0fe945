' Defines the messages that ask the check service to delete tasks of a check process job, narrowed
' by check type, company/state/line-of-business id and suspense account id, and that return a
' success flag. The filters travel as plain integer ids rather than the objects or enums used by
' other check messages. Request and Response wrap the payloads as message bodies.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace CheckService.DeleteJobTasks
    <DataContract>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' All four ids are omitted when 0, because EmitDefaultValue is False. A receiver therefore
        ''' gets 0 for any id the caller left unset, the same as an explicit 0.
        ''' </summary>
        <DataMember(Name:="CheckProcessJobId", EmitDefaultValue:=False)>
        Dim m_CheckProcessJobId As Integer
        <DataMember(Name:="CheckTypeId", EmitDefaultValue:=False)>
        Dim m_CheckTypeId As Integer
        <DataMember(Name:="CompanyStateLobId", EmitDefaultValue:=False)>
        Dim m_CompanyStateLobId As Integer
        <DataMember(Name:="SuspenseAccountId", EmitDefaultValue:=False)>
        Dim m_SuspenseAccountId As Integer

        Public Property CheckProcessJobId As Integer
            Get
                Return m_CheckProcessJobId
            End Get
            Set(value As Integer)
                m_CheckProcessJobId = value
            End Set
        End Property

        Public Property CheckTypeId As Integer
            Get
                Return m_CheckTypeId
            End Get
            Set(value As Integer)
                m_CheckTypeId = value
            End Set
        End Property

        Public Property CompanyStateLobId As Integer
            Get
                Return m_CompanyStateLobId
            End Get
            Set(value As Integer)
                m_CompanyStateLobId = value
            End Set
        End Property

        Public Property SuspenseAccountId As Integer
            Get
                Return m_SuspenseAccountId
            End Get
            Set(value As Integer)
                m_SuspenseAccountId = value
            End Set
        End Property
    End Class

    <DataContract>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' False is the Boolean default, so a failed result is not written and the receiver reads
        ''' False from the missing member. Only True appears in the message.
        ''' </summary>
        <DataMember(Name:="Success", EmitDefaultValue:=False)>
        Dim m_Success As Boolean

        Public Property Success As Boolean
            Get
                Return m_Success
            End Get
            Set(value As Boolean)
                m_Success = value
            End Set
        End Property

    End Class

    <MessageContract(WrapperName:="DeleteJobTasks.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="DeleteJobTasks.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
