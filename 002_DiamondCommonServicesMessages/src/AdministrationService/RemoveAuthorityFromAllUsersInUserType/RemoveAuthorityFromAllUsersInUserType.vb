Imports System.ServiceModel
Imports System.Runtime.Serialization

Namespace AdministrationService.RemoveAuthorityFromAllUsersInUserType
''' <summary>
''' Request Contract for RemoveAuthorityFromAllUsersInUserType
''' </summary>
''' <remarks></remarks>
<DataContract()>
Public Class RequestData
	Inherits RequestDataBase

    ''' <summary>
    ''' Both Ids are Long. A 0 is omitted and arrives as 0.
    ''' </summary>
    <DataMember(Name:="AuthorityID", EmitDefaultValue:=False)> Private m_AuthorityID As Long
    ''' <summary>
    ''' The wire name is "UsertypeId" with a lowercase t, and names are case-sensitive, so clients
    ''' must match that casing.
    ''' </summary>
    <DataMember(Name:="UsertypeId", EmitDefaultValue:=False)> Private m_UsertypeId As Long

    ''' <summary>
    ''' Gets or sets AuthorityID
    ''' </summary>
    ''' <value>Long</value>
    ''' <returns>Long</returns>
    ''' <remarks></remarks>
    Public Property AuthorityID As Long
    Get
        Return m_AuthorityID
    End Get
    Set(ByVal value As Long)
        m_AuthorityID = value
    End Set
    End Property
    
    ''' <summary>
    ''' Gets or sets UsertypeId
    ''' </summary>
    ''' <value>Long</value>
    ''' <returns>Long</returns>
    ''' <remarks></remarks>
    Public Property UsertypeId As Long
    Get
        Return m_UsertypeId
    End Get
    Set(ByVal value As Long)
        m_UsertypeId = value
    End Set
    End Property
    
End Class

''' <summary>
''' Response Contract for RemoveAuthorityFromAllUsersInUserType
''' </summary>
''' <remarks></remarks>
<DataContract()>
Public Class ResponseData
	Inherits ResponseDataBase

    ''' <summary>
    ''' A Success of False is not written and reads back as False, the same as a reply that omits
    ''' it.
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
''' Request Contract for RemoveAuthorityFromAllUsersInUserType
''' </summary>
''' <remarks></remarks>
<MessageContract(WrapperName:="RemoveAuthorityFromAllUsersInUserType.Request")>
Public Class Request
	Inherits RequestBase(Of RequestData)
End Class

End Namespace
