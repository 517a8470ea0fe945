' Holds four values read from one DataRow: three integer ids and a Decimal value. Each is exposed
' through a plain property and serialized from its field under the DataMember name.
' LoadObjectSpecificFromDataRow reads the four in a fixed order, and every constructor call goes
' to GenericVersionObject unchanged.
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports Diamond.Common.StaticDataManager.Objects.Interfaces

Namespace VersionData
	<Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
	Public Class LocationDefault
		Inherits GenericVersionObject

#Region "Member Variables"
		<DataMember(Name:="BaseCoverageCodeID")>
		Private m_BaseCoverageCodeID As Integer

		<DataMember(Name:="ProgramTypeID")>
		Private m_ProgramTypeID As Integer

		<DataMember(Name:="FormTypeID")>
		Private m_FormTypeID As Integer

		''' <summary>
		''' Declared as Decimal, so fractions such as 0.1 are stored exactly, and a message lacking
		''' this element deserializes it as 0.
		''' </summary>
		<DataMember(Name:="PercentOfLocA")>
		Private m_PercentOfLocA As Decimal
#End Region

#Region " Constructors "
		Public Sub New()
			MyBase.New()
		End Sub

		Public Sub New(ByVal drv As DataRowView)
			MyBase.New(drv)
		End Sub

		Public Sub New(dr As DataRow)
			MyBase.New(dr)
		End Sub
#End Region

#Region " Methods "

		Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
			' The assignments run in order, so if formtype_id is DBNull, the first two ids are
			' already set when InvalidCastException leaves the object partly loaded.
			BaseCoverageCodeID = CInt(dr("basecoveragecode_id"))
			ProgramTypeID = CInt(dr("programtype_id"))
			FormTypeID = CInt(dr("formtype_id"))
			PercentOfLocA = CDec(dr("percent_of_LocA"))
		End Sub

#End Region

		Public Property BaseCoverageCodeID() As Integer
			Get
				Return m_BaseCoverageCodeID
			End Get
			Set(ByVal value As Integer)
				m_BaseCoverageCodeID = value
			End Set
		End Property

		Public Property ProgramTypeID As Integer
			Get
				Return m_ProgramTypeID
			End Get
			Set(ByVal value As Integer)
				m_ProgramTypeID = value
			End Set
		End Property

		Public Property FormTypeID As Integer
			Get
				Return m_FormTypeID
			End Get
			Set(ByVal value As Integer)
				m_FormTypeID = value
			End Set
		End Property

		Public Property PercentOfLocA As Decimal
			Get
				Return m_PercentOfLocA
			End Get
			Set(ByVal value As Decimal)
				m_PercentOfLocA = value
			End Set
		End Property
	End Class
End Namespace
