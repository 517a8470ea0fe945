Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.StaticDataManager.Objects.VersionData

Namespace VersionData
    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class YearType
        Inherits GenericVersionObject

        ''' <summary>
        ''' Serialized as YearTypeId. The private field is what DataContractSerializer reads and
        ''' writes.
        ''' </summary>
        <DataMember(Name:="YearTypeId")> _
        Private m_YearTypeId As Integer

        ''' <summary>
        ''' Runs after the shared fields are loaded. CInt throws if the column is missing or NULL.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
            ' Any numeric or numeric-text column converts: a Decimal 2.5 gives 2 and the text "8"
            ' gives 8. An empty string throws InvalidCastException.
            YearTypeId = CInt(dr("yeartype_id"))
        End Sub

        ''' <summary>
        ''' A bare instance has YearTypeId 0.
        ''' </summary>
        Public Sub New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        ''' <summary>
        ''' The setter runs when a row is loaded but not when an object is deserialized.
        ''' </summary>
        Public Property YearTypeId() As Integer
            Get
                Return m_YearTypeId
            End Get
            Set(ByVal value As Integer)
                m_YearTypeId = value
            End Set
        End Property

    End Class
End Namespace
