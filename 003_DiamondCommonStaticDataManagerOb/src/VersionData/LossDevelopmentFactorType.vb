' Stores a single integer id from the lossdevelopmentfactortype_id column, and every constructor
' forwards directly to GenericVersionObject.
Imports Diamond.Common.StaticDataManager.Objects.Interfaces
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Namespace VersionData
	<Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
	Public Class LossDevelopmentFactorType
		Inherits GenericVersionObject

#Region "Member Variables"
		''' <summary>
		''' Serialized straight from this field under the given contract name, so renaming the
		''' property leaves the wire format unchanged.
		''' </summary>
		<DataMember(Name:="LossDevelopmentFactorTypeId")>
		Private m_LossDevelopmentFactorTypeId As Integer
#End Region


#Region " Constructors "
		Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub
#End Region

#Region " Methods "
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
			' CInt rounds a fractional value to the nearest even integer, so 1.5 and 2.5 both load
			' as 2.
			LossDevelopmentFactorTypeId = CInt(dr("lossdevelopmentfactortype_id"))
        End Sub
#End Region

		Property LossDevelopmentFactorTypeId() As Integer
			Get
				Return m_LossDevelopmentFactorTypeId
			End Get
			Set(ByVal value As Integer)
				m_LossDevelopmentFactorTypeId = value
			End Set
		End Property

	End Class
End Namespace
