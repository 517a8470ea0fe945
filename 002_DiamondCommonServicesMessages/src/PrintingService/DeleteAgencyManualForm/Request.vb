' Identifies the manual agency form to delete by agency id and agency form number, and wraps them
' as DeleteAgencyManualForm.Request. Both are integers that are omitted when 0, so the receiver
' sees 0 for any one left unset.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports System.ServiceModel.Web

Namespace PrintingService.DeleteAgencyManualForm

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
    ''' This field is Protected, unlike AgencyId, so subclasses can reach it without going through
    ''' the property.
    ''' </summary>
    <DataMember(Name:="AgencyFormNum", EmitDefaultValue:=False)> _
    Protected m_AgencyFormNum As Integer

    Public Property AgencyFormNum() As Integer
        Get
            Return m_AgencyFormNum
        End Get
        Set(ByVal value As Integer)
            m_AgencyFormNum = value
        End Set
    End Property

End Class

<MessageContract(WrapperName:="DeleteAgencyManualForm.Request")> _
Public Class Request
    Inherits RequestBase(Of RequestData)

End Class

End Namespace
