' Wraps a hull design type row. The id is stored here, and the description goes into the
' Description property that GenericVersionObject declares, because this class declares none.
Imports System.Data
Imports System.Runtime.Serialization

Namespace VersionData
   <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
        Public Class HullDesignType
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
      ''' The description column is hulldesigntypedscr, not dscr. ToString turns a DBNull there into
      ''' an empty string, while a DBNull id throws first.
      ''' </summary>
      Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
                HullDesignTypeId = dr.Item("hulldesigntype_id")
                Description = dr.Item("hulldesigntypedscr").ToString()
      End Sub

      <DataMember(Name:="HullDesignTypeId")> Private m_HullDesignTypeId As Int32
            Public Property HullDesignTypeId() As Int32
         Get
                    Return m_HullDesignTypeId
         End Get
         Set(ByVal value As Int32)
                    m_HullDesignTypeId = value
         End Set
      End Property


   End Class
End Namespace
