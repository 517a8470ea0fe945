Imports System.ServiceModel
Imports System.Runtime.Serialization

Namespace AdministrationService.GetAgencyIdByAgencyCode
''' <summary>
''' Request Contract for GetAgencyIdByAgencyCode
''' </summary>
''' <remarks></remarks>
<DataContract()>
Public Class RequestData
	Inherits RequestDataBase

    <DataMember(Name:="AgencyCode", EmitDefaultValue:=False)> Private m_AgencyCode As String
    ''' <summary>
    ''' The wire name is "AgencySearchOption" while the property is CodeSearchOption, and clients
    ''' match the Name. The enum's zero value is never written, and an absent member reads back as
    ''' that zero value.
    ''' </summary>
    <DataMember(Name:="AgencySearchOption", EmitDefaultValue:=False)> Private m_CodeSearchOption As AgencySearchOption
    
    ''' <summary>
    ''' Gets or sets AgencyCode
    ''' </summary>
    ''' <value>String</value>
    ''' <returns>String</returns>
    ''' <remarks></remarks>
    Public Property AgencyCode As String
    Get
        Return m_AgencyCode
    End Get
    Set(ByVal value As String)
        m_AgencyCode = value
    End Set
    End Property
    
    ''' <summary>
    ''' Gets or sets CodeSearchOption
    ''' </summary>
    ''' <value>AgencySearchOption</value>
    ''' <returns>AgencySearchOption</returns>
    ''' <remarks></remarks>
    Public Property CodeSearchOption As AgencySearchOption
    Get
        Return m_CodeSearchOption
    End Get
    Set(ByVal value As AgencySearchOption)
        m_CodeSearchOption = value
    End Set
    End Property
    
    ''' <summary>
    ''' A blank or whitespace code becomes Nothing, so it is left out of the request rather than
    ''' sent as spaces.
    ''' </summary>
    <OnSerializing()> _
    Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        If String.IsNullOrWhiteSpace(m_AgencyCode) Then
            m_AgencyCode = Nothing
        End If
    End Sub
    ''' <summary>
    ''' String.Empty is restored after writing, so a whitespace code set by the caller is not kept.
    ''' </summary>
    <OnSerialized()> _
    Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        If m_AgencyCode Is Nothing Then
            m_AgencyCode = String.Empty
        End If
    End Sub
    ''' <summary>
    ''' A request with no code arrives with Nothing here, and String.Empty keeps AgencyCode
    ''' non-null.
    ''' </summary>
    <OnDeserialized()> _
    Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        If m_AgencyCode Is Nothing Then
            m_AgencyCode = String.Empty
        End If
    End Sub
End Class

''' <summary>
''' Response Contract for GetAgencyIdByAgencyCode
''' </summary>
''' <remarks></remarks>
<DataContract()>
Public Class ResponseData
	Inherits ResponseDataBase

    ''' <summary>
    ''' An AgencyId of 0 is omitted and reads back as 0.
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
''' Request Contract for GetAgencyIdByAgencyCode
''' </summary>
''' <remarks></remarks>
<MessageContract(WrapperName:="GetAgencyIdByAgencyCode_Request")>
Public Class Request
	Inherits RequestBase(Of RequestData)
End Class

''' <summary>
''' Response Contract for GetAgencyIdByAgencyCode
''' </summary>
''' <remarks></remarks>
<MessageContract(WrapperName:="GetAgencyIdByAgencyCode_Response")>
Public Class Response
	Inherits ResponseBase(Of ResponseData)
End Class
End Namespace
