Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Administration
Imports System.Runtime.Serialization

Namespace AdministrationService.SaveReport
    ''' <summary>
    ''' Request body for saving one report; KnownType registers ReportList with the serializer for
    ''' this contract.
    ''' </summary>
    <DataContract(), KnownType(GetType(Diamond.Common.Objects.Administration.ReportList))> _
       Public Class RequestData : Inherits RequestDataBase
        ''' <summary>
        ''' A Nothing report is left out of the message, so the receiver gets Nothing; the field is
        ''' Protected, so subclasses can reach it.
        ''' </summary>
        <DataMember(Name:="Report", EmitDefaultValue:=False)> _
            Protected m_Report As Report
        Public Property Report() As Report
            Get
                Return m_Report
            End Get
            Set(ByVal value As Report)
                m_Report = value
            End Set
        End Property
    End Class
    ''' <summary>
    ''' Reply carrying an ID and a success flag; the client reads either one as its default when it
    ''' was not sent.
    ''' </summary>
    <DataContract(), KnownType(GetType(Diamond.Common.Objects.Administration.ReportList))> _
    Public Class ResponseData : Inherits ResponseDataBase
        ''' <summary>
        ''' Zero is not written, so on the client an unset ID and zero read the same.
        ''' </summary>
        <DataMember(Name:="ReportId", EmitDefaultValue:=False)> _
            Private m_ReportId As Integer
        ''' <summary>
        ''' Only the field travels; this property is not serialized itself, so a value set here
        ''' reaches the wire only through m_ReportId.
        ''' </summary>
        Public Property ReportId() As Integer
            Get
                Return m_ReportId
            End Get
            Set(ByVal value As Integer)
                m_ReportId = value
            End Set
        End Property
        ''' <summary>
        ''' False is omitted on the wire, so an absent member also reads as False.
        ''' </summary>
        <DataMember(Name:="Success", EmitDefaultValue:=False)> _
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
    ''' Request and Response wrap the payloads in the generic base messages; the WrapperName values
    ''' name the wrapper elements on the wire.
    ''' </summary>
    <System.ServiceModel.MessageContract(WrapperName:="SaveReport.Request")> _
    Public Class Request : Inherits RequestBase(Of RequestData)
    End Class
    <System.ServiceModel.MessageContract(WrapperName:="SaveReport.Response")> _
    Public Class Response : Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
