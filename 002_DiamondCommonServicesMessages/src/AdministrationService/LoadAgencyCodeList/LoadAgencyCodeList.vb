Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects

Namespace AdministrationService.LoadAgencyCodeList
''' <summary>
''' Request Contract for LoadAgencyCodeList
''' </summary>
''' <remarks></remarks>
<DataContract()>
Public Class RequestData
	Inherits RequestDataBase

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
''' Response Contract for LoadAgencyCodeList
''' </summary>
''' <remarks></remarks>
<DataContract()>
Public Class ResponseData
	Inherits ResponseDataBase
    ''' <summary>
    ''' A Nothing list is left off the reply and deserializes as Nothing, while an empty list is
    ''' written and arrives empty. The two stay distinct across the wire.
    ''' </summary>
    <DataMember(Name:="AgencyCodeList", EmitDefaultValue:=False)> Private m_AgencyCodeList As InsCollection(Of Objects.AgencyCode)
    ''' <summary>
    ''' Gets or sets AgencyCodeList
    ''' </summary>
    ''' <value>InsCollection(Of Objects.AgencyCode)</value>
    ''' <returns>InsCollection(Of Objects.AgencyCode)</returns>
    ''' <remarks></remarks>
    Public Property AgencyCodeList As InsCollection(Of Objects.AgencyCode)
    Get
        ' The field is returned unchanged, with no lazy creation, so callers check it for Nothing.
        Return m_AgencyCodeList
    End Get
    Set(ByVal value As InsCollection(Of Objects.AgencyCode))
        m_AgencyCodeList = value
    End Set
    End Property
    ''' <summary>
    ''' These callbacks are empty, so nothing is adjusted before writing or after reading.
    ''' </summary>
    <OnSerializing()> _
    Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
    End Sub
    <OnSerialized()> _
    Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
    End Sub
    <OnDeserialized()> _
    Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
    End Sub
End Class

''' <summary>
''' Request Contract for LoadAgencyCodeList
''' </summary>
''' <remarks></remarks>
<MessageContract(WrapperName:="LoadAgencyCodeList_Request")>
Public Class Request
	Inherits RequestBase(Of RequestData)
End Class

''' <summary>
''' Response Contract for LoadAgencyCodeList
''' </summary>
''' <remarks></remarks>
<MessageContract(WrapperName:="LoadAgencyCodeList_Response")>
Public Class Response
	Inherits ResponseBase(Of ResponseData)
End Class
End Namespace
