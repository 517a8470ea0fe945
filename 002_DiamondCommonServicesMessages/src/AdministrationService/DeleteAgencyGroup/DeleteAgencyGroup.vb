' Defines the messages for deleting an agency group by id: the request sends the group id and the
' response returns whether the delete succeeded.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace AdministrationService.DeleteAgencyGroup

    <DataContract()>
    Public Class RequestData

        Inherits RequestDataBase

        <DataMember(Name:="AgencyGroupId", EmitDefaultValue:=False)>
        Private m_AgencyGroupId As Integer

        Public Property AgencyGroupId() As Integer
            Get
                Return m_AgencyGroupId
            End Get
            Set(ByVal value As Integer)
                m_AgencyGroupId = value
            End Set
        End Property

    End Class

    <DataContract()>
    Public Class ResponseData

        Inherits ResponseDataBase

        ''' <summary>
        ''' False is the default and is not emitted, so a failed result and a response with no
        ''' Success element both read as False.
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

    ''' <summary>
    ''' WrapperName fixes the SOAP body wrapper element; client and service must agree on it, so it
    ''' cannot be renamed on one side alone.
    ''' </summary>
    <MessageContract(WrapperName:="DeleteAgencyGroup.Request")>
    Public Class Request

        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="DeleteAgencyGroup.Response")>
    Public Class Response

        Inherits ResponseBase(Of ResponseData)

    End Class


End Namespace
