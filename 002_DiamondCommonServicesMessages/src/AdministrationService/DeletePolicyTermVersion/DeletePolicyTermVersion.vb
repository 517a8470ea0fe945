Imports System.ServiceModel
Imports System.Runtime.Serialization

Namespace AdministrationService.DeletePolicyTermVersion
''' <summary>
''' Request Contract for DeletePolicyTermVersion
''' </summary>
''' <remarks></remarks>
<DataContract()>
Public Class RequestData
	Inherits RequestDataBase

    ''' <summary>
    ''' Clients match the wire name "PolicyTermVersionId", not the field name. Renaming the field is
    ''' harmless, but changing Name is not. An Id of 0 is omitted and arrives as 0.
    ''' </summary>
    <DataMember(Name:="PolicyTermVersionId", EmitDefaultValue:=False)> Private m_PolicyTermVersionId As Integer

    ''' <summary>
    ''' Gets or sets PolicyTermVersionId
    ''' </summary>
    ''' <value>Integer</value>
    ''' <returns>Integer</returns>
    ''' <remarks></remarks>
    Public Property PolicyTermVersionId As Integer
    Get
        Return m_PolicyTermVersionId
    End Get
    Set(ByVal value As Integer)
        m_PolicyTermVersionId = value
    End Set
    End Property
    
End Class

''' <summary>
''' Response Contract for DeletePolicyTermVersion
''' </summary>
''' <remarks></remarks>
<DataContract()>
Public Class ResponseData
	Inherits ResponseDataBase

    ''' <summary>
    ''' Success is written only when True, and any reply without it deserializes as False.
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
''' Request Contract for DeletePolicyTermVersion
''' </summary>
''' <remarks></remarks>
<MessageContract(WrapperName:="DeletePolicyTermVersion.Request")>
Public Class Request
	Inherits RequestBase(Of RequestData)
End Class

''' <summary>
''' Response Contract for DeletePolicyTermVersion
''' </summary>
''' <remarks></remarks>
<MessageContract(WrapperName:="DeletePolicyTermVersion.Response")>
Public Class Response
	Inherits ResponseBase(Of ResponseData)
End Class
End Namespace
