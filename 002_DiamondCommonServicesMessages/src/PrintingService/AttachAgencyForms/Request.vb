' Defines the request for attaching forms to an agency. RequestData holds the agency id, a process
' date and a print reason id, and Request binds that data to RequestBase under the wrapper name
' AttachAgencyForms.Request. Zero ids are omitted from the message.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports System.ServiceModel.Web

Namespace PrintingService.AttachAgencyForms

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

    ''' <summary>
    ''' An unset ProcessDate is the default Date, which is 1 January of year 1 at midnight; it is
    ''' omitted from the message and reads back unchanged.
    ''' </summary>
    <DataMember(Name:="ProcessDate", EmitDefaultValue:=False)> _
    Private m_ProcessDate As Date

    Public Property ProcessDate As Date
        Get
            Return m_ProcessDate
        End Get
        Set(value As Date)
            m_ProcessDate = value
        End Set
    End Property

    <DataMember(Name:="PrintReasonId", EmitDefaultValue:=False)> _
    Private m_PrintReasonId As Integer

    Public Property PrintReasonId() As Integer
        Get
            Return m_PrintReasonId
        End Get
        Set(value As Integer)
            m_PrintReasonId = value
        End Set
    End Property

End Class

<MessageContract(WrapperName:="AttachAgencyForms.Request")> _
Public Class Request
    Inherits RequestBase(Of RequestData)

End Class

End Namespace
