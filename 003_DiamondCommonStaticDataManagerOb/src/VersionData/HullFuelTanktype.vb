' Maps a hull fuel tank type row onto a data-contract object. The id goes into HullFuelTankTypeId
' and the text from hullfueltanktypedscr goes into the inherited Description property.
Imports System.Data
Imports System.Runtime.Serialization

Namespace VersionData
   <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
        Public Class HullFuelTanktype
      Inherits GenericVersionObject

      Public Sub New()
         MyBase.New()
      End Sub
      Public Sub New(ByVal drv As DataRowView)
         MyBase.New(drv)
      End Sub
      Public Sub New(ByVal dr As DataRow)
         MyBase.New(dr)
      End Sub

      ''' <summary>
      ''' Description is not a member of this class, so GenericVersionObject decides how it is
      ''' stored and serialized. Only the id is serialized by this class's own DataMember.
      ''' </summary>
      Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
                HullFuelTankTypeId = dr.Item("hullfueltanktype_id")
                Description = dr.Item("hullfueltanktypedscr").ToString()
      End Sub

            <DataMember(Name:="HullFuelTankTypeId")> Private m_HullFuelTankTypeId As Int32
            Public Property HullFuelTankTypeId() As Int32
         Get
                    Return m_HullFuelTankTypeId
         End Get
         Set(ByVal value As Int32)
                    m_HullFuelTankTypeId = value
         End Set
      End Property

   End Class
End Namespace
