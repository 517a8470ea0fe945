Imports System.ServiceModel
Imports System.Runtime.Serialization

Namespace AdministrationService.DeleteBillMethodVersion
''' <summary>
''' Request Contract for DeleteBillMethodVersion
''' </summary>
''' <remarks></remarks>
<DataContract()>
Public Class RequestData
	Inherits RequestDataBase

    ''' <summary>
    ''' With EmitDefaultValue off, a Nothing version is left out of the message entirely, so the
    ''' receiver gets Nothing, the same as if the member had never been sent.
    ''' </summary>
    <DataMember(Name:="BillMethodVersion", EmitDefaultValue:=False)> Private m_BillMethodVersion As Objects.Administration.BillMethodVersion

    ''' <summary>
    ''' Gets or sets BillMethodVersion
    ''' </summary>
    ''' <value>BillMethodVersion</value>
    ''' <returns>BillMethodVersion</returns>
    ''' <remarks></remarks>
    Public Property BillMethodVersion As Objects.Administration.BillMethodVersion
    Get
        Return m_BillMethodVersion
    End Get
    Set(ByVal value As Objects.Administration.BillMethodVersion)
        m_BillMethodVersion = value
    End Set
    End Property
    
End Class

''' <summary>
''' Response Contract for DeleteBillMethodVersion
''' </summary>
''' <remarks></remarks>
<DataContract(), KnownType(GetType(Objects.Administration.Branch))>
Public Class ResponseData
	Inherits ResponseDataBase

    ''' <summary>
    ''' False is never written to the wire, and a reply that omits Success reads back as False. A
    ''' failed delete and a missing value therefore look the same.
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
''' Request Contract for DeleteBillMethodVersion
''' </summary>
''' <remarks></remarks>
<MessageContract(WrapperName:="DeleteBillMethodVersion.Request")>
Public Class Request
	Inherits RequestBase(Of RequestData)
End Class

''' <summary>
''' Response Contract for DeleteBillMethodVersion
''' </summary>
''' <remarks></remarks>
<MessageContract(WrapperName:="DeleteBillMethodVersion.Response")>
Public Class Response
	Inherits ResponseBase(Of ResponseData)
End Class
End Namespace
