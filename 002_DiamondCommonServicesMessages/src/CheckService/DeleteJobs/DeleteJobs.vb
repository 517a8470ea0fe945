' Request and response payloads for deleting a check process job by id, answered by a success
' flag. Request and Response wrap them as message bodies.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace CheckService.DeleteJobs
    <DataContract>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' A job id of 0 is left out of the message and arrives as 0.
        ''' </summary>
        <DataMember(Name:="CheckProcessJobId", EmitDefaultValue:=False)>
        Dim m_CheckProcessJobId As Integer

        Public Property CheckProcessJobId As Integer
            Get
                Return m_CheckProcessJobId
            End Get
            Set(value As Integer)
                m_CheckProcessJobId = value
            End Set
        End Property

    End Class

    <DataContract>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' Only a True result is written, because EmitDefaultValue is False; an omitted member
        ''' deserializes to False.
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

    <MessageContract(WrapperName:="DeleteJobs.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="DeleteJobs.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
