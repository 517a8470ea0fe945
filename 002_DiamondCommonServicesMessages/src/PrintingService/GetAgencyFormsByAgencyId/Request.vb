' Asks for the forms of one agency by AgencyId and wraps the request as
' GetAgencyFormsByAgencyId.Request. An AgencyId of 0 is omitted from the message and arrives as 0.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports System.ServiceModel.Web

Namespace PrintingService.GetAgencyFormsByAgencyId

Public Class RequestData
    Inherits RequestDataBase

    <DataMember(Name:="AgencyId", EmitDefaultValue:=False)> _
    Private m_AgencyId As Integer

    Public Property AgencyId As Integer
        Get
            Return m_AgencyId
        End Get
        Set(value As Integer)
            m_AgencyId = value
        End Set
    End Property

End Class

<MessageContract(WrapperName:="GetAgencyFormsByAgencyId.Request")> _
Public Class Request
    Inherits RequestBase(Of RequestData)

End Class

End Namespace
