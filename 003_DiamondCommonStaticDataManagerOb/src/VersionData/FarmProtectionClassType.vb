' Wraps one farm protection class row as a serializable version object; the constructors defer to
' GenericVersionObject, and the row-load override adds the one Integer id this class keeps.
Namespace VersionData

    <Serializable()> _
    <System.Runtime.Serialization.DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class FarmProtectionClassType
        Inherits GenericVersionObject

        <System.Runtime.Serialization.DataMember(Name:="FarmProtectionClassTypeId")> _
        Private m_FarmProtectionClassTypeId As Integer

#Region "Constructors"

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.new(drv)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

#End Region

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
            ' CInt throws on a DBNull or missing column and rounds fractional values half to even,
            ' so a value of 2.5 loads as 2.
            FarmProtectionClassTypeId = CInt(dr("farmprotectionclasstype_id"))
        End Sub

#Region "Public Properties"

        Public Property FarmProtectionClassTypeId() As Integer
            Get
                Return m_FarmProtectionClassTypeId
            End Get
            Set(ByVal value As Integer)
                m_FarmProtectionClassTypeId = value
            End Set
        End Property

#End Region

    End Class

End Namespace
