Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects

Namespace AdministrationService.LoadBillMethods
''' <summary>
''' Request Contract for LoadBillMethods
''' </summary>
''' <remarks></remarks>
<DataContract()>
Public Class RequestData
	Inherits RequestDataBase

End Class

''' <summary>
''' Response Contract for LoadBillMethods
''' </summary>
''' <remarks></remarks>
<DataContract(), KnownType(GetType(Objects.Administration.BillMethod))>
Public Class ResponseData
	Inherits ResponseDataBase
    ''' <summary>
    ''' The serializer reads the field directly and bypasses the getter's lazy creation. A list that
    ''' was never read is therefore Nothing and is omitted from the reply.
    ''' </summary>
    <DataMember(Name:="BillMethods", EmitDefaultValue:=False)> Private m_BillMethods As InsCollection(Of Objects.Administration.BillMethod)
    ''' <summary>
    ''' Gets BillMethods
    ''' </summary>
    ''' <value>InsCollection(Of Objects.Administration.BillMethod)</value>
    ''' <returns>InsCollection(Of Objects.Administration.BillMethod)</returns>
    ''' <remarks></remarks>
    Public ReadOnly Property BillMethods As InsCollection(Of Objects.Administration.BillMethod)
    Get
        ' Creating the list on first read means callers fill this read-only property with Add.
        ' They never see Nothing, even after a reply that omitted the member.
        If (m_BillMethods Is Nothing) Then m_BillMethods = New InsCollection(Of Objects.Administration.BillMethod)
        Return m_BillMethods
    End Get
    End Property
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
''' Request Contract for LoadBillMethods
''' </summary>
''' <remarks></remarks>
<MessageContract(WrapperName:="LoadBillMethods.Request")>
Public Class Request
	Inherits RequestBase(Of RequestData)
End Class

''' <summary>
''' Response Contract for LoadBillMethods
''' </summary>
''' <remarks></remarks>
<MessageContract(WrapperName:="LoadBillMethods.Response")>
Public Class Response
	Inherits ResponseBase(Of ResponseData)
End Class
End Namespace
