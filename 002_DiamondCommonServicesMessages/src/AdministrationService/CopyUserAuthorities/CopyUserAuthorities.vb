Imports System.ServiceModel
Imports System.Runtime.Serialization

Namespace AdministrationService.CopyUserAuthorities
''' <summary>
''' Request Contract for CopyUserAuthorities
''' </summary>
''' <remarks></remarks>
<DataContract()>
Public Class RequestData
	Inherits RequestDataBase

    ''' <summary>
    ''' Source and destination travel under separate wire names. Swapping their Name values would
    ''' reverse their meaning for existing clients. An Id of 0 is omitted and arrives as 0.
    ''' </summary>
    <DataMember(Name:="SourceUsersId", EmitDefaultValue:=False)> Private m_SourceUsersId As Integer
    <DataMember(Name:="DestinationUsersId", EmitDefaultValue:=False)> Private m_DestinationUsersId As Integer
    ''' <summary>
    ''' This Id travels on its own, apart from DestinationUsersId. Like the other two, a 0 is left
    ''' off the wire and arrives as 0.
    ''' </summary>
    <DataMember(Name:="DestinationUsersCompanyBranchDeptUserTypeId", EmitDefaultValue:=False)> Private m_DestinationUsersCompanyBranchDeptUserTypeId As Integer

    ''' <summary>
    ''' Gets or sets SourceUsersId
    ''' </summary>
    ''' <value>Integer</value>
    ''' <returns>Integer</returns>
    ''' <remarks></remarks>
    Public Property SourceUsersId As Integer
    Get
        Return m_SourceUsersId
    End Get
    Set(ByVal value As Integer)
        m_SourceUsersId = value
    End Set
    End Property
    
    ''' <summary>
    ''' Gets or sets DestinationUsersId
    ''' </summary>
    ''' <value>Integer</value>
    ''' <returns>Integer</returns>
    ''' <remarks></remarks>
    Public Property DestinationUsersId As Integer
    Get
        Return m_DestinationUsersId
    End Get
    Set(ByVal value As Integer)
        m_DestinationUsersId = value
    End Set
    End Property
    
    ''' <summary>
    ''' Gets or sets DestinationUsersCompanyBranchDeptUserTypeId
    ''' </summary>
    ''' <value>Integer</value>
    ''' <returns>Integer</returns>
    ''' <remarks></remarks>
    Public Property DestinationUsersCompanyBranchDeptUserTypeId As Integer
    Get
        Return m_DestinationUsersCompanyBranchDeptUserTypeId
    End Get
    Set(ByVal value As Integer)
        m_DestinationUsersCompanyBranchDeptUserTypeId = value
    End Set
    End Property
    
End Class

''' <summary>
''' Response Contract for CopyUserAuthorities
''' </summary>
''' <remarks></remarks>
<DataContract()>
Public Class ResponseData
	Inherits ResponseDataBase

    ''' <summary>
    ''' Success is False both on failure and when the member is omitted.
    ''' </summary>
    <DataMember(Name:="Success", EmitDefaultValue:=False)> Private m_Success As Boolean

    ''' <summary>
    ''' Gets or sets Success
    ''' </summary>
    ''' <value>Boolean</value>
    ''' <returns>Boolean</returns>
    ''' <remarks></remarks>
    Public Property Success As Boolean
    Get
        Return m_Success
    End Get
    Set(ByVal value As Boolean)
        m_Success = value
    End Set
    End Property
    
End Class

''' <summary>
''' Request Contract for CopyUserAuthorities
''' </summary>
''' <remarks></remarks>
<MessageContract(WrapperName:="CopyUserAuthorities.Request")>
Public Class Request
	Inherits RequestBase(Of RequestData)
End Class

''' <summary>
''' Response Contract for CopyUserAuthorities
''' </summary>
''' <remarks></remarks>
<MessageContract(WrapperName:="CopyUserAuthorities.Response")>
Public Class Response
	Inherits ResponseBase(Of ResponseData)
End Class
End Namespace
