' Maps one row of AgencyFormAdditionalInfo, a table whose key starts with AgencyForm's own
' agency_id and agencyform_num; this class is the element type of
' AgencyForm.AgencyFormAdditionalInfos. Every setter goes through SetFieldValue with
' propertySetsIsChanged:=True. The serializer callbacks drop blank Description and AddInfo text
' before writing, and restore empty strings after writing and after reading.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Printing

#Region " InsTableObject "

  ''' <summary>
  ''' The key has four columns in this order: agency_id, agencyform_num,
  ''' formadditionalinformation_id, then agencyformadditionalinfo_num. Rows that share the first
  ''' three values are told apart only by agencyformadditionalinfo_num.
  ''' </summary>
  <Serializable()>
  <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
  <DataTable("Connection_Company",
             "AgencyFormAdditionalInfo",
             "",
             New String() {"agency_id", "agencyform_num", "formadditionalinformation_id", "agencyformadditionalinfo_num"})>
  Public Class AgencyFormAdditionalInformation
    Inherits InsTableObject

#Region " Class Implementation "

    <DataField("agency_id")>
    <DataMember(Name:="AgencyId", EmitDefaultValue:=False)>
    Protected m_AgencyId As Int32

    <DataField("agencyform_num")>
    <DataMember(Name:="AgencyFormNum", EmitDefaultValue:=False)>
    Protected m_AgencyFormNum As Int32

    <DataField("agencyformadditionalinfo_num")>
    <DataMember(Name:="AgencyFormAdditionalInfoNum", EmitDefaultValue:=False)>
    Protected m_AgencyFormAdditionalInfoNum As Int32

    <DataField("formadditionalinformation_id")>
    <DataMember(Name:="FormAdditionalInformationId", EmitDefaultValue:=False)>
    Protected m_FormAdditionalInformationId As Int32

    ''' <summary>
    ''' The column is named dscr while the wire name and property are Description, so keep the two
    ''' names apart when tracing data from the table to the serialized message.
    ''' </summary>
    <DataField("dscr")>
    <DataMember(Name:="Description", EmitDefaultValue:=False)>
    Protected m_Description As String

    ''' <summary>
    ''' In the same way, addinfo is the column behind the AddInfo property and wire name.
    ''' </summary>
    <DataField("addinfo")>
    <DataMember(Name:="AddInfo", EmitDefaultValue:=False)>
    Protected m_AddInfo As String

    <DataField("detailstatuscode_id")>
    <DataMember(Name:="DetailStatusCodeId", EmitDefaultValue:=False)>
    Protected m_DetailStatusCodeId As Int32

#End Region

#Region " Object Model "

    Public Property AgencyId() As Int32
      Get
        Return m_AgencyId
      End Get
      Set(value As Int32)
        SetFieldValue(Of Int32)(m_AgencyId, value, "AgencyId", propertySetsIsChanged:=True)
      End Set
    End Property

    Public Property AgencyFormNum() As Int32
      Get
        Return m_AgencyFormNum
      End Get
      Set(value As Int32)
        SetFieldValue(Of Int32)(m_AgencyFormNum, value, "AgencyFormNum", propertySetsIsChanged:=True)
      End Set
    End Property

    Public Property AgencyFormAdditionalInfoNum() As Int32
      Get
        Return m_AgencyFormAdditionalInfoNum
      End Get
      Set(value As Int32)
        SetFieldValue(Of Int32)(m_AgencyFormAdditionalInfoNum, value, "AgencyFormAdditionalInfoNum", propertySetsIsChanged:=True)
      End Set
    End Property

    Public Property FormAdditionalInformationId() As Int32
      Get
        Return m_FormAdditionalInformationId
      End Get
      Set(value As Int32)
        SetFieldValue(Of Int32)(m_FormAdditionalInformationId, value, "FormAdditionalInformationId", propertySetsIsChanged:=True)
      End Set
    End Property

    Public Property Description() As String
      Get
        Return m_Description
      End Get
      Set(value As String)
        SetFieldValue(Of String)(m_Description, value, "Description", propertySetsIsChanged:=True)
      End Set
    End Property

    Public Property AddInfo() As String
      Get
        Return m_AddInfo
      End Get
      Set(value As String)
        SetFieldValue(Of String)(m_AddInfo, value, "AddInfo", propertySetsIsChanged:=True)
      End Set
    End Property

    Public Property DetailStatusCodeId() As Int32
      Get
        Return m_DetailStatusCodeId
      End Get
      Set(value As Int32)
        SetFieldValue(Of Int32)(m_DetailStatusCodeId, value, "DetailStatusCodeId", propertySetsIsChanged:=True)
      End Set
    End Property

#Region " DataContractSerializer Events "

    <OnSerializing()>
    Friend Sub OnSerializingMethod(context As StreamingContext)
      ' Blank or whitespace-only text becomes Nothing so EmitDefaultValue:=False omits the
      ' element; an AddInfo of "" or " " therefore never reaches the serialized output.
      If String.IsNullOrWhiteSpace(m_Description) Then m_Description = Nothing
      If String.IsNullOrWhiteSpace(m_AddInfo) Then m_AddInfo = Nothing
    End Sub

    <OnSerialized()>
    Friend Sub OnSerializedMethod(context As StreamingContext)
      ' Restores String.Empty after the write; text that was only whitespace comes back as ""
      ' rather than as its original spaces.
      If m_Description Is Nothing Then m_Description = String.Empty
      If m_AddInfo Is Nothing Then m_AddInfo = String.Empty
    End Sub

    <OnDeserialized()>
    Friend Sub OnDeserializedMethod(context As StreamingContext)
      ' Either field missing from the incoming data is Nothing at this point and is turned into
      ' "", the same state OnSerializedMethod leaves behind.
      If m_Description Is Nothing Then m_Description = String.Empty
      If m_AddInfo Is Nothing Then m_AddInfo = String.Empty
    End Sub

#End Region

#End Region

  End Class

#End Region

End Namespace
