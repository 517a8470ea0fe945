Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Administration
Imports System.Runtime.Serialization

Namespace AdministrationService.DeleteReport
    ''' <summary>
    ''' Request body for deleting one report; the KnownType registers Report with the data contract
    ''' serializer for this contract.
    ''' </summary>
    <DataContract(), KnownType(GetType(Diamond.Common.Objects.Administration.Report))> _
     Public Class RequestData : Inherits RequestDataBase
        ''' <summary>
        ''' Only this field is serialized, since the property carries no DataMember; an ID of 0 is
        ''' omitted and the receiver reads 0 again, so 0 and absent look alike.
        ''' </summary>
        <DataMember(Name:="ReportId", EmitDefaultValue:=False)> _
            Protected m_ReportId As Integer
        Public Property ReportId() As Integer
            Get
                Return m_ReportId
            End Get
            Set(ByVal value As Integer)
                m_ReportId = value
            End Set
        End Property
    End Class
    ''' <summary>
    ''' Declares no members of its own; only what ResponseDataBase defines travels back.
    ''' </summary>
    <DataContract(), KnownType(GetType(Diamond.Common.Objects.Administration.Report))> _
    Public Class ResponseData : Inherits ResponseDataBase
    End Class
    ''' <summary>
    ''' Request and Response bind the payload types to the generic bases, and WrapperName sets the
    ''' wrapper element name of each message.
    ''' </summary>
    <System.ServiceModel.MessageContract(WrapperName:="DeleteReport.Request")> _
    Public Class Request : Inherits RequestBase(Of RequestData)
    End Class
    <System.ServiceModel.MessageContract(WrapperName:="DeleteReport.Response")> _
    Public Class Response : Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
