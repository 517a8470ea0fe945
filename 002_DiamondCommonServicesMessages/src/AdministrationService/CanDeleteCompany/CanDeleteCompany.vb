Imports System.ServiceModel
Imports System.Runtime.Serialization

Namespace AdministrationService.CanDeleteCompany
''' <summary>
''' Request Contract for CanDeleteCompany
''' </summary>
''' <remarks></remarks>
<DataContract()>
Public Class RequestData
	Inherits RequestDataBase

    ''' <summary>
    ''' A CompanyID of 0 is omitted from the message and reads back as 0, so 0 cannot travel as a
    ''' distinct value.
    ''' </summary>
    <DataMember(Name:="CompanyID", EmitDefaultValue:=False)> Private m_CompanyID As Integer

    ''' <summary>
    ''' Gets or sets CompanyID
    ''' </summary>
    ''' <value>Integer</value>
    ''' <returns>Integer</returns>
    ''' <remarks></remarks>
    Public Property CompanyID As Integer
    Get
        Return m_CompanyID
    End Get
    Set(ByVal value As Integer)
        m_CompanyID = value
    End Set
    End Property
    
End Class

''' <summary>
''' Response Contract for CanDeleteCompany
''' </summary>
''' <remarks></remarks>
<DataContract()>
Public Class ResponseData
	Inherits ResponseDataBase

    ''' <summary>
    ''' CanDelete is False both when the reply says no and when the member is absent, so a missing
    ''' answer reads as "cannot delete".
    ''' </summary>
    <DataMember(Name:="CanDelete", EmitDefaultValue:=False)> Private m_CanDelete As Boolean

    ''' <summary>
    ''' Gets or sets CanDelete
    ''' </summary>
    ''' <value>Boolean</value>
    ''' <returns>Boolean</returns>
    ''' <remarks></remarks>
    Public Property CanDelete As Boolean
    Get
        Return m_CanDelete
    End Get
    Set(ByVal value As Boolean)
        m_CanDelete = value
    End Set
    End Property
    
End Class

''' <summary>
''' Request Contract for CanDeleteCompany
''' </summary>
''' <remarks></remarks>
<MessageContract(WrapperName:="CanDeleteCompany_Request")>
Public Class Request
	Inherits RequestBase(Of RequestData)
End Class

''' <summary>
''' Response Contract for CanDeleteCompany
''' </summary>
''' <remarks></remarks>
<MessageContract(WrapperName:="CanDeleteCompany_Response")>
Public Class Response
	Inherits ResponseBase(Of ResponseData)
End Class
End Namespace
