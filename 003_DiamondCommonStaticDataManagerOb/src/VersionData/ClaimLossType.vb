' Models a claim loss type with its ordering, external loss-type links and display and water
' flags. Eight columns are copied from a row by the load override, and the row constructors
' forward to GenericVersionObject. Seven values sit in named private fields behind get/set
' properties. XactwareCoverageLossTypeId is an auto-property whose DataMember has no Name, so its
' wire name is the property name itself. Different conversions are mixed, which changes what
' column values each flag accepts.
Namespace VersionData
	''' <summary>
	''' Represents data from the CLAIMLOSSTYPE table
	''' </summary>
	<Serializable, System.Runtime.Serialization.DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
	Public Class ClaimLossType
		Inherits GenericVersionObject

#Region "Data Members"

		<System.Runtime.Serialization.DataMember(Name:="ClaimLossTypeId")> Private m_ClaimLossTypeId As Integer
		<System.Runtime.Serialization.DataMember(Name:="SortOrder")> Private m_SortOrder As Integer
		<System.Runtime.Serialization.DataMember(Name:="ClueLossTypeId")> Private m_ClueLossTypeId As Integer
		<System.Runtime.Serialization.DataMember(Name:="WebDisplay")> Private m_WebDisplay As Boolean
		<System.Runtime.Serialization.DataMember(Name:="ConsumerDisplay")> Private m_ConsumerDisplay As Boolean
		<System.Runtime.Serialization.DataMember(Name:="TypeOfLossId")> Private m_TypeOfLossId As Integer
		<System.Runtime.Serialization.DataMember(Name:="WaterRelated")> Private m_WaterRelated As Boolean

		' Adding new field for creating loss type items in Coverage block in NB, Audit and Renewal application.
		<System.Runtime.Serialization.DataMember()> Public Property XactwareCoverageLossTypeId As Short

#End Region

		Public Sub New()
		End Sub

		Public Sub New(ByVal drv As DataRowView)
			MyBase.New(drv)
		End Sub

		Public Sub New(ByVal dr As DataRow)
			MyBase.New(dr)
		End Sub

		''' <summary>
		''' Every column listed must exist and be non-null, or the load throws before the later
		''' properties are set.
		''' </summary>
		Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
			Me.ClaimLossTypeId = CType(dr("claimlosstype_id"), Integer)
			Me.SortOrder = CType(dr("sort_order"), Integer)
			Me.ClueLossTypeId = CType(dr("cluelosstype_id"), Integer)
			' Convert.ToBoolean treats any non-zero number as True and accepts the strings "True"
			' or "False" in any case, but a string "1" raises FormatException.
			' is_display_to_consumer follows the same rules.
			Me.WebDisplay = Convert.ToBoolean(dr("web_display"))
			Me.ConsumerDisplay = Convert.ToBoolean(dr("is_display_to_consumer"))
			Me.TypeOfLossId = CType(dr("typeofloss_id"), Integer)
			' Unlike the two display flags, this uses CType. It also accepts a numeric string, so
			' "1" becomes True and "0" becomes False.
			Me.WaterRelated = CType(dr("water_related"), Boolean)
			' Convert.ToInt16 narrows to Short. A value such as 40000, beyond 32767, raises
			' OverflowException, and a fractional one is rounded to even.
			Me.XactwareCoverageLossTypeId = Convert.ToInt16(dr("xactwarecoveragelosstype_id"))
		End Sub

#Region "Properties"

		Public Property ClaimLossTypeId() As Integer
			Get
				Return m_ClaimLossTypeId
			End Get
			Set(ByVal Value As Integer)
				m_ClaimLossTypeId = Value
			End Set
		End Property

		Public Property SortOrder() As Integer
			Get
				Return m_SortOrder
			End Get
			Set(ByVal Value As Integer)
				m_SortOrder = Value
			End Set
		End Property

		Public Property ClueLossTypeId() As Integer
			Get
				Return m_ClueLossTypeId
			End Get
			Set(ByVal Value As Integer)
				m_ClueLossTypeId = Value
			End Set
		End Property

		Public Property WebDisplay() As Boolean
			Get
				Return m_WebDisplay
			End Get
			Set(ByVal Value As Boolean)
				m_WebDisplay = Value
			End Set
		End Property

		Public Property ConsumerDisplay() As Boolean
			Get
				Return m_ConsumerDisplay
			End Get
			Set(ByVal Value As Boolean)
				m_ConsumerDisplay = Value
			End Set
		End Property

		Public Property TypeOfLossId() As Integer
			Get
				Return m_TypeOfLossId
			End Get
			Set(ByVal Value As Integer)
				m_TypeOfLossId = Value
			End Set
		End Property

		Public Property WaterRelated() As Boolean
			Get
				Return m_WaterRelated
			End Get
			Set(ByVal Value As Boolean)
				m_WaterRelated = Value
			End Set
		End Property

#End Region

	End Class
End Namespace
