' Defines the service message contracts for deleting one agency commission detail type, identified
' by an Integer id. The response returns a Returnvalue string and an OperationSuccessful flag.
' Returnvalue is blanked and restored around serialization: a whitespace or empty value is set to
' Nothing before writing so it is left out of the message. After writing, and after reading,
' Nothing becomes String.Empty. Request and Response derive from RequestBase and ResponseBase,
' typed on the data classes.
Imports System.ServiceModel
Imports System.Runtime.Serialization

Namespace AdministrationService.DeleteAgencyCommissionDetailType
''' <summary>
''' Request Contract for DeleteAgencyCommissionDetailType
''' </summary>
''' <remarks></remarks>
<DataContract()>
Public Class RequestData
	Inherits RequestDataBase

    ''' <summary>
    ''' A zero id is omitted from the message and reads back as zero, so the receiver cannot tell
    ''' zero from absent.
    ''' </summary>
    <DataMember(Name:="AgencyCommissionDetailTypeId", EmitDefaultValue:=False)> Private m_AgencyCommissionDetailTypeId As Integer

    ''' <summary>
    ''' Gets or sets AgencyCommissionDetailTypeId
    ''' </summary>
    ''' <value>Integer</value>
    ''' <returns>Integer</returns>
    ''' <remarks></remarks>
    Public Property AgencyCommissionDetailTypeId As Integer
    Get
        Return m_AgencyCommissionDetailTypeId
    End Get
    Set(ByVal value As Integer)
        m_AgencyCommissionDetailTypeId = value
    End Set
    End Property
    
End Class

''' <summary>
''' Response Contract for DeleteAgencyCommissionDetailType
''' </summary>
''' <remarks></remarks>
<DataContract()>
Public Class ResponseData
	Inherits ResponseDataBase

    ''' <summary>
    ''' Normalised by the callbacks below. It travels only when it holds non-whitespace text.
    ''' </summary>
    <DataMember(Name:="Returnvalue", EmitDefaultValue:=False)> Private m_Returnvalue As String
    ''' <summary>
    ''' False is left out of the message and reads back as False.
    ''' </summary>
    <DataMember(Name:="OperationSuccessful", EmitDefaultValue:=False)> Private m_OperationSuccessful As Boolean

    ''' <summary>
    ''' Gets or sets Returnvalue
    ''' </summary>
    ''' <value>String</value>
    ''' <returns>String</returns>
    ''' <remarks></remarks>
    Public Property Returnvalue As String
    Get
        Return m_Returnvalue
    End Get
    Set(ByVal value As String)
        m_Returnvalue = value
    End Set
    End Property
    
    ''' <summary>
    ''' Gets or sets OperationSuccessful
    ''' </summary>
    ''' <value>Boolean</value>
    ''' <returns>Boolean</returns>
    ''' <remarks></remarks>
    Public Property OperationSuccessful As Boolean
    Get
        Return m_OperationSuccessful
    End Get
    Set(ByVal value As Boolean)
        m_OperationSuccessful = value
    End Set
    End Property
    
    ''' <summary>
    ''' Example: Returnvalue "" or " " becomes Nothing here, so no Returnvalue element is written.
    ''' "OK" is left as it is and sent.
    ''' </summary>
    <OnSerializing()> _
    Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        If String.IsNullOrWhiteSpace(m_Returnvalue) Then
            m_Returnvalue = Nothing
        End If
    End Sub
    ''' <summary>
    ''' Restores the sending object after writing, so its Returnvalue property reads String.Empty
    ''' instead of Nothing.
    ''' </summary>
    <OnSerialized()> _
    Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        If m_Returnvalue Is Nothing Then
            m_Returnvalue = String.Empty
        End If
    End Sub
    ''' <summary>
    ''' When the message lacked a Returnvalue element, the field arrives Nothing. This makes it
    ''' String.Empty for callers reading the response.
    ''' </summary>
    <OnDeserialized()> _
    Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        If m_Returnvalue Is Nothing Then
            m_Returnvalue = String.Empty
        End If
    End Sub
End Class

''' <summary>
''' Request Contract for DeleteAgencyCommissionDetailType
''' </summary>
''' <remarks></remarks>
<MessageContract(WrapperName:="DeleteAgencyCommissionDetailTypeType.Request")>
Public Class Request
	Inherits RequestBase(Of RequestData)
End Class

''' <summary>
''' Response Contract for DeleteAgencyCommissionDetailType
''' </summary>
''' <remarks></remarks>
<MessageContract(WrapperName:="DeleteAgencyCommissionDetailTypeType.Response")>
Public Class Response
	Inherits ResponseBase(Of ResponseData)
End Class
End Namespace
