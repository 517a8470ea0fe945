' Nature-of-injury type entry holding its own integer id, a category id and a byte code beside the
' inherited description. The load hook assigns every backing field directly from required columns,
' skipping the property setters, so the description is stored without SetFieldValue2.
Imports System.Runtime.Serialization

Namespace SystemData
  <Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
  Public Class WorkersCompNatureOfInjuryType
    Inherits GenericDescriptionSystemObject


#Region "Member Variables"

    <DataMember(Name:="WorkersCompNatureOfInjuryTypeId")> Private m_WorkersCompNatureOfInjuryTypeId As Int32

#End Region

#Region "Properties"

    Public Property WorkersCompNatureOfInjuryTypeId() As Int32
      Get
        Return m_WorkersCompNatureOfInjuryTypeId
      End Get
      Set(ByVal value As Int32)
        m_WorkersCompNatureOfInjuryTypeId = value
      End Set
    End Property

#End Region

#Region "Constructors"

		''' <summary>
		''' Filled from the same "workerscompnatureofinjurycategory_id" column that the category
		''' class reads as its own id.
		''' </summary>
		<DataMember(Name:="WorkersCompNatureOfInjuryCategoryId")> Private m_WorkersCompNatureOfInjuryCategoryId As Int32

		Public Property WorkersCompNatureOfInjuryCategoryId() As Int32
			Get
				Return m_WorkersCompNatureOfInjuryCategoryId
			End Get
			Set(ByVal value As Int32)
				m_WorkersCompNatureOfInjuryCategoryId = value
			End Set
		End Property

		<DataMember(Name:="code")> Private m_Code As Byte
		Public Property Code() As Byte
			Get
				Return m_Code
			End Get
			Set(value As Byte)
				m_Code = value
			End Set
		End Property

		Public Sub New()

		End Sub

    Public Sub New(ByVal drv As DataRowView)
      MyBase.New(drv.Row)
    End Sub

    Public Sub New(ByVal dr As DataRow)
      MyBase.New(dr)
    End Sub

#End Region

#Region "DataBase Functions"

    Protected Overrides Sub LoadObjectSpecificFromDataRow(dr As System.Data.DataRow)
      m_WorkersCompNatureOfInjuryTypeId = CInt(dr("workerscompnatureofinjurytype_id"))
			m_WorkersCompNatureOfInjuryCategoryId = CInt(dr("workerscompnatureofinjurycategory_id"))
			aux = CStr(dr("dscr"))
			' CByte limits the code to 0 through 255: an out-of-range value throws
			' OverflowException, and DBNull cannot be converted.
			m_Code = CByte(dr("code"))
		End Sub

#End Region

  End Class

End Namespace
