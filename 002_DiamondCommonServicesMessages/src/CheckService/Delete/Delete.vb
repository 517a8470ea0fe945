' Defines the messages for deleting a single check item. The request carries only the item's id,
' and the response reports an UpdateCheckStatus value. Request and Response wrap these payloads as
' message bodies.
Imports System.Runtime.Serialization
Imports Diamond.Common.Enums.Checks
Imports System.ServiceModel

Namespace CheckService.Delete
    <DataContract>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' An id of 0 is the Integer default, so it is not written to the message and the receiver
        ''' reads 0 as well.
        ''' </summary>
        <DataMember(Name:="CheckItemId", EmitDefaultValue:=False)>
        Dim m_CheckItemId As Integer

        Public Property CheckItemId As Integer
            Get
                Return m_CheckItemId
            End Get
            Set(value As Integer)
                m_CheckItemId = value
            End Set
        End Property
    End Class

    <DataContract>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' The enum member whose underlying value is 0 is omitted on the wire and comes back as
        ''' that same default on the receiving side.
        ''' </summary>
        <DataMember(Name:="UpdateCheckStatus", EmitDefaultValue:=False)>
        Dim m_UpdateCheckStatus As Global.Diamond.Common.Enums.Checks.UpdateCheckStatus

        Public Property UpdateCheckStatus As Global.Diamond.Common.Enums.Checks.UpdateCheckStatus
            Get
                Return m_UpdateCheckStatus
            End Get
            Set(value As Global.Diamond.Common.Enums.Checks.UpdateCheckStatus)
                m_UpdateCheckStatus = value
            End Set
        End Property
    End Class

    <MessageContract(WrapperName:="Delete.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="Delete.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
