' Carries a hurricane internal pressure id taken from a data row and serializes it by data
' contract. The constructors pass their row or row view straight to GenericVersionObject.
Imports System.Data
Imports System.Runtime.Serialization

Namespace VersionData
   <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
      Public Class HurricaneInternalPressure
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
      ''' A value outside the Int32 range throws OverflowException during this conversion, and a
      ''' DBNull value throws InvalidCastException.
      ''' </summary>
      Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
         HurricaneInternalPressureId = dr.Item("hurricaneinternalpressure_id")
      End Sub

      <DataMember(Name:="HurricaneInternalPressureId")> Private m_HurricaneInternalPressureId As Int32
      Public Property HurricaneInternalPressureId() As Int32
         Get
            Return m_HurricaneInternalPressureId
         End Get
         Set(ByVal value As Int32)
            m_HurricaneInternalPressureId = value
         End Set
      End Property
   End Class
End Namespace
