' Holds compressed print XML bytes and two dates for one printxmlagency_id and printtype_id pair,
' the same two column names AgencyForm also stores. It derives from InsObject rather than
' InsTableObject, yet still carries a DataTable attribute naming PrintFormXMLAgency. Setters go
' through SetFieldValue with propertySetsIsChanged:=True, and the serializer callbacks leave every
' field unchanged.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Printing
#Region " InsObject "
  <Serializable()>
  <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
  <DataTable("Connection_Company",
             "PrintFormXMLAgency",
             "",
             New String() {"printxmlagency_id", "printtype_id"})>
  Public Class PrintFormXMLAgency
    Inherits InsObject

#Region " Class Implementation "

    ''' <summary>
    ''' The bytes are kept and serialized as they are. DataContractSerializer writes a byte array as
    ''' base64 text, and omits the member when the array is Nothing.
    ''' </summary>
    <DataField("compressed_xml")>
    <DataMember(Name:="CompressedXML", EmitDefaultValue:=False)>
    Private m_CompressedXML() As Byte

    <DataField("last_modified_date")>
    <DataMember(Name:="LastModifiedDate", EmitDefaultValue:=False)>
    Private m_LastModifiedDate As InsDateTime

    <DataField("pcadded_date")>
    <DataMember(Name:="PCAddedDate", EmitDefaultValue:=False)>
    Private m_PCAddedDate As InsDateTime

    ''' <summary>
    ''' Because the key is the pair of columns, one printxmlagency_id can have a separate row for
    ''' each print type.
    ''' </summary>
    <DataField("printtype_id")>
    <DataMember(Name:="PrintTypeId", EmitDefaultValue:=False)>
    Private m_PrintTypeId As Int32

    <DataField("printxmlagency_id")>
    <DataMember(Name:="PrintXMLAgencyId", EmitDefaultValue:=False)>
    Private m_PrintXMLAgencyId As Int32

#End Region

#Region " Object Model "

    Public Property CompressedXML() As Byte()
      Get
        Return m_CompressedXML
      End Get
      Set(value As Byte())
        SetFieldValue(Of Byte())(m_CompressedXML, value, "CompressedXML", propertySetsIsChanged:=True)
      End Set
    End Property

    Public Property LastModifiedDate() As InsDateTime
      Get
        Return m_LastModifiedDate
      End Get
      Set(value As InsDateTime)
        SetFieldValue(Of InsDateTime)(m_LastModifiedDate, value, "LastModifiedDate", propertySetsIsChanged:=True)
      End Set
    End Property

    Public Property PCAddedDate() As InsDateTime
      Get
        Return m_PCAddedDate
      End Get
      Set(value As InsDateTime)
        SetFieldValue(Of InsDateTime)(m_PCAddedDate, value, "PCAddedDate", propertySetsIsChanged:=True)
      End Set
    End Property

    Public Property PrintTypeId() As Int32
      Get
        Return m_PrintTypeId
      End Get
      Set(value As Int32)
        SetFieldValue(Of Int32)(m_PrintTypeId, value, "PrintTypeId", propertySetsIsChanged:=True)
      End Set
    End Property

    Public Property PrintXMLAgencyId() As Int32
      Get
        Return m_PrintXMLAgencyId
      End Get
      Set(value As Int32)
        SetFieldValue(Of Int32)(m_PrintXMLAgencyId, value, "PrintXMLAgencyId", propertySetsIsChanged:=True)
      End Set
    End Property

#Region " DataContractSerializer Events "

    ''' <summary>
    ''' These hooks are empty, so neither the byte array nor the dates are altered around a write or
    ''' a read.
    ''' </summary>
    <OnSerializing()>
    Friend Sub OnSerializingMethod(ByVal ctx As StreamingContext)
    End Sub

    <OnSerialized()>
    Friend Sub OnSerializedMethod(ByVal ctx As StreamingContext)
    End Sub

    <OnDeserialized()>
    Friend Sub OnDeserializedMethod(ByVal ctx As StreamingContext)
    End Sub

#End Region

#End Region

  End Class

#End Region

End Namespace
