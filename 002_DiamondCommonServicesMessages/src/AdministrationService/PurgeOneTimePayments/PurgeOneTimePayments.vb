Imports System.ServiceModel
Imports System.Runtime.Serialization

Namespace AdministrationService.PurgeOneTimePayments
''' <summary>
''' Request Contract for PurgeOneTimePayments
''' </summary>
''' <remarks></remarks>
<DataContract()>
Public Class RequestData
	Inherits RequestDataBase

    ''' <summary>
    ''' A PurgeDate equal to its type's default is not written, and it arrives as that default.
    ''' </summary>
    <DataMember(Name:="PurgeDate", EmitDefaultValue:=False)> Private m_PurgeDate As Objects.InsDateTime
    ''' <summary>
    ''' An Evaluate of False is omitted and arrives as False, so only True actually travels.
    ''' </summary>
    <DataMember(Name:="Evaluate", EmitDefaultValue:=False)> Private m_Evaluate As Boolean

    ''' <summary>
    ''' Gets or sets PurgeDate
    ''' </summary>
    ''' <value>InsDateTime</value>
    ''' <returns>InsDateTime</returns>
    ''' <remarks></remarks>
    Public Property PurgeDate As Objects.InsDateTime
    Get
        Return m_PurgeDate
    End Get
    Set(ByVal value As Objects.InsDateTime)
        m_PurgeDate = value
    End Set
    End Property
    
    ''' <summary>
    ''' Gets or sets Evaluate
    ''' </summary>
    ''' <value>Boolean</value>
    ''' <returns>Boolean</returns>
    ''' <remarks></remarks>
    Public Property Evaluate As Boolean
    Get
        Return m_Evaluate
    End Get
    Set(ByVal value As Boolean)
        m_Evaluate = value
    End Set
    End Property
    
End Class

''' <summary>
''' Response Contract for PurgeOneTimePayments
''' </summary>
''' <remarks></remarks>
<DataContract()>
Public Class ResponseData
	Inherits ResponseDataBase

    ''' <summary>
    ''' Success and RecordCount are independent members. A reply can carry a count alongside a False
    ''' Success, or omit both.
    ''' </summary>
    <DataMember(Name:="Success", EmitDefaultValue:=False)> Private m_Success As Boolean
    ''' <summary>
    ''' A RecordCount of 0 is not written and an absent count reads as 0, so zero records and an
    ''' omitted count look the same.
    ''' </summary>
    <DataMember(Name:="RecordCount", EmitDefaultValue:=False)> Private m_RecordCount As Integer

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
    
    ''' <summary>
    ''' Gets or sets RecordCount
    ''' </summary>
    ''' <value>Integer</value>
    ''' <returns>Integer</returns>
    ''' <remarks></remarks>
    Public Property RecordCount As Integer
    Get
        Return m_RecordCount
    End Get
    Set(ByVal value As Integer)
        m_RecordCount = value
    End Set
    End Property
    
End Class

''' <summary>
''' Request Contract for PurgeOneTimePayments
''' </summary>
''' <remarks></remarks>
<MessageContract(WrapperName:="PurgeOneTimePayments.Request")>
Public Class Request
	Inherits RequestBase(Of RequestData)
End Class

''' <summary>
''' Response Contract for PurgeOneTimePayments
''' </summary>
''' <remarks></remarks>
<MessageContract(WrapperName:="PurgeOneTimePayments.Response")>
Public Class Response
	Inherits ResponseBase(Of ResponseData)
End Class
End Namespace
