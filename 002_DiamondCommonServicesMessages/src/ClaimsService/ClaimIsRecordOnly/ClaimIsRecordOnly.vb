' Messages asking whether a claim, given by its claim control id, is record only, with the answer
' returned as a Boolean.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ClaimsService.ClaimIsRecordOnly
    <DataContract(Name:="RequestData")>
    Public Class RequestData
        Inherits RequestDataBase

#Region "Fields"

        ''' <summary>
        ''' A claim control id of 0 is not sent and reads back as 0 on the receiving side.
        ''' </summary>
        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> Private m_ClaimControlId As Integer

#End Region

#Region "Public Properties"

        Public Property ClaimControlId() As Integer
            Get
                Return m_ClaimControlId
            End Get
            Set(ByVal value As Integer)
                m_ClaimControlId = value
            End Set
        End Property

#End Region

    End Class

    <DataContract(Name:="ResponseData")>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region "Fields"

        ''' <summary>
        ''' False is omitted from the reply and read back as False, so a missing RecordOnly member
        ''' reads the same as not record only.
        ''' </summary>
        <DataMember(Name:="RecordOnly", EmitDefaultValue:=False)> Private m_RecordOnly As Boolean

#End Region

#Region "Public Properties"

        Public Property RecordOnly() As Boolean
            Get
                Return m_RecordOnly
            End Get
            Set(ByVal value As Boolean)
                m_RecordOnly = value
            End Set
        End Property

#End Region

    End Class

    <MessageContract(WrapperName:="ClaimIsRecordOnly.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="ClaimIsRecordOnly.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
