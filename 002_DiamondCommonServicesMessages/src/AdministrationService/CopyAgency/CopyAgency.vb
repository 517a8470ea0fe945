Imports System.ServiceModel
Imports System.Runtime.Serialization

Namespace AdministrationService.CopyAgency
''' <summary>
''' Request Contract for CopyAgency
''' </summary>
''' <remarks></remarks>
<DataContract()>
Public Class RequestData
	Inherits RequestDataBase

    ''' <summary>
    ''' An AgencyId of 0 is not sent, and the receiver gets 0 either way.
    ''' </summary>
    <DataMember(Name:="AgencyId", EmitDefaultValue:=False)> Private m_AgencyId As Integer

    ''' <summary>
    ''' Gets or sets AgencyId
    ''' </summary>
    ''' <value>Integer</value>
    ''' <returns>Integer</returns>
    ''' <remarks></remarks>
    Public Property AgencyId As Integer
    Get
        Return m_AgencyId
    End Get
    Set(ByVal value As Integer)
        m_AgencyId = value
    End Set
    End Property
    
End Class

''' <summary>
''' Response Contract for CopyAgency
''' </summary>
''' <remarks></remarks>
<DataContract()>
Public Class ResponseData
	Inherits ResponseDataBase

    ''' <summary>
    ''' When Agency is Nothing the member is omitted, and it reads back as Nothing. Readers must
    ''' check it before use.
    ''' </summary>
    <DataMember(Name:="Agency", EmitDefaultValue:=False)> Private m_Agency As Common.Objects.Policy.Agency.Agency

    ''' <summary>
    ''' Gets or sets Agency
    ''' </summary>
    ''' <value>Agency</value>
    ''' <returns>Agency</returns>
    ''' <remarks></remarks>
    Public Property Agency As Common.Objects.Policy.Agency.Agency
    Get
        Return m_Agency
    End Get
    Set(ByVal value As Common.Objects.Policy.Agency.Agency)
        m_Agency = value
    End Set
    End Property
    
End Class

''' <summary>
''' Request Contract for CopyAgency
''' </summary>
''' <remarks></remarks>
<MessageContract(WrapperName:="CopyAgency.Request")>
Public Class Request
	Inherits RequestBase(Of RequestData)
End Class

''' <summary>
''' Response Contract for CopyAgency
''' </summary>
''' <remarks></remarks>
<MessageContract(WrapperName:="CopyAgency.Response")>
Public Class Response
	Inherits ResponseBase(Of ResponseData)
End Class
End Namespace
