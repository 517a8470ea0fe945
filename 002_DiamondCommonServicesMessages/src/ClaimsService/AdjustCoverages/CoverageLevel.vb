' Holds one coverage level as an id and description pair for transport between service and client.
' Its handlers follow the same pattern as the other items here: a blank Description is dropped
' from the outgoing message, then becomes String.Empty after writing and after reading.
Imports System.Runtime.Serialization
Imports System.Security.Permissions
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects

Namespace ClaimsService.AdjustCoverages
   ''' <summary>
   ''' This class represents each row of data we have in the "coveragelevel" table
   ''' </summary>
   <Serializable(), DataContract(), DataTable("Connection_Company", "CoverageLevel", "", "coveragelevel_id")>
   Public Class CoverageLevel
      Inherits InsObject

#Region " Class Data "
      ''' <summary>
      ''' Because EmitDefaultValue is False, a zero CoverageLevelId is not written and reads back as
      ''' 0.
      ''' </summary>
      <DataField("coveragelevel_id")> <DataMember(Name:="CoverageLevelId", EmitDefaultValue:=False)> Private m_CoverageLevelId As Int32
      <DataField("dscr")> <DataMember(Name:="Description", EmitDefaultValue:=False)> Private m_Description As String
#End Region

#Region " Constructors "
      ''' <summary>
      ''' Constructor
      ''' </summary>
      Public Sub New()

      End Sub
#End Region

#Region " Public Properties "
      Public Property CoverageLevelId() As Int32
         Get
            Return m_CoverageLevelId
         End Get
         Set(value As Int32)
            m_CoverageLevelId = value
         End Set
      End Property

      Public Property Description() As String
         Get
            Return m_Description
         End Get
         Set(value As String)
            m_Description = value
         End Set
      End Property
#End Region

#Region " Serialization handlers "
      ''' <summary>
      ''' Turning whitespace into Nothing lets EmitDefaultValue omit the member, so " " and "" both
      ''' travel as absent.
      ''' </summary>
      <OnSerializing> Friend Sub OnSerializingMethod(context As StreamingContext)
         If String.IsNullOrWhiteSpace(m_Description) Then m_Description = Nothing
      End Sub

      <OnSerialized> Friend Sub OnSerializedMethod(context As StreamingContext)
         If m_Description Is Nothing Then m_Description = String.Empty
      End Sub

      ''' <summary>
      ''' Ensures Description is never Nothing after reading, even when the sender omitted it.
      ''' </summary>
      <OnDeserialized> Friend Sub OnDeserializedMethod(context As StreamingContext)
         If m_Description Is Nothing Then m_Description = String.Empty
      End Sub
#End Region

   End Class
End Namespace
