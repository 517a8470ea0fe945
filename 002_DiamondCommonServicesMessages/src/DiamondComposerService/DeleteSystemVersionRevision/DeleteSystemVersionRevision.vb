' Defines the message pair for deleting one revision of a system version, with a success flag in
' the reply. The revision is identified by customer, system, system version number and revision
' number. RequestData travels inside Request and ResponseData inside Response through the generic
' base classes.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace DiamondComposerService.DeleteSystemVersionRevision
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' Every request member here uses EmitDefaultValue False, so a zero id or number is dropped
        ''' from the message and read back as zero. As a result, the receiver cannot tell a revision
        ''' number of 0 from one that was never sent.
        ''' </summary>
        <DataMember(Name:="CustomerId", EmitDefaultValue:=False)> Private m_CustomerId As Short

        <DataMember(Name:="SystemId", EmitDefaultValue:=False)> Private m_SystemId As Short

        <DataMember(Name:="SystemVersionNum", EmitDefaultValue:=False)> Private m_SystemVersionNum As Short

        ''' <summary>
        ''' RevisionNum is an Integer while the other keys are Short, so it accepts values above
        ''' 32767 that the Short members cannot hold.
        ''' </summary>
        <DataMember(Name:="RevisionNum", EmitDefaultValue:=False)> Private m_RevisionNum As Integer

        ''' <summary>
        ''' </summary>
        ''' <value>Must be 0 or 1.</value>
        ''' <returns>Customer ID.</returns>
        ''' <remarks></remarks>
        Public Property CustomerId() As Short
            Get
                Return m_CustomerId
            End Get
            Set(value As Short)
                m_CustomerId = value
            End Set
        End Property

        ''' <summary>
        ''' </summary>
        ''' <value>System ID.</value>
        ''' <returns>System ID.</returns>
        ''' <remarks></remarks>
        Public Property SystemId() As Short
            Get
                Return m_SystemId
            End Get
            Set(value As Short)
                m_SystemId = value
            End Set
        End Property

        ''' <summary>
        ''' </summary>
        ''' <value>System Version Number.</value>
        ''' <returns>System Version Number.</returns>
        ''' <remarks></remarks>
        Public Property SystemVersionNum() As Short
            Get
                Return m_SystemVersionNum
            End Get
            Set(value As Short)
                m_SystemVersionNum = value
            End Set
        End Property

        ''' <summary>
        ''' </summary>
        ''' <value>Version Number.</value>
        ''' <returns>Version Number.</returns>
        ''' <remarks></remarks>
        Public Property RevisionNum() As Integer
            Get
                Return m_RevisionNum
            End Get
            Set(value As Integer)
                m_RevisionNum = value
            End Set
        End Property


    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' False is not written, and the reader gets False from the Boolean default, so an omitted
        ''' flag and an unsuccessful result look the same.
        ''' </summary>
        <DataMember(Name:="Success", EmitDefaultValue:=False)> Private m_Success As Boolean

        ''' <summary>
        ''' </summary>
        ''' <value>Success indicator.</value>
        ''' <returns>Success indicator.</returns>
        ''' <remarks></remarks>
        Public Property Success() As Boolean
            Get
                Return m_Success
            End Get
            Set(value As Boolean)
                m_Success = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' WrapperName sets the wrapper element of the message body for this operation's request and
    ''' response.
    ''' </summary>
    <MessageContract(WrapperName:="DeleteSystemVersionRevision.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="DeleteSystemVersionRevision.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class


End Namespace
