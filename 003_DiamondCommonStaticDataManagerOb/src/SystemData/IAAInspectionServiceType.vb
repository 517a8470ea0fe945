Imports System.Data
Imports Diamond.Common.StaticDataManager.Objects.SystemData
Imports Diamond.Common.Objects
Imports System.Data.SqlClient
Imports Diamond.Common.Services
Imports System.Xml.Serialization
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace SystemData

    ''' <summary>
    ''' Represents a described system object built from a data row or row view, adding an integer
    ''' inspection service type id that the overridden row-loading step reads from the
    ''' iaainspectionservicetype_id column.
    ''' </summary>
    <Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class IAAInspectionServiceType : Inherits GenericDescriptionSystemObject

        ''' <summary>
        ''' Data contract serialization reads and writes this private field directly under the
        ''' property's name, so deserialization bypasses the property setter.
        ''' </summary>
        <DataMember(Name:="IAAInspectionServiceTypeId")> _
        Private m_IAAInspectionServiceTypeId As Integer

        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' A Nothing view throws NullReferenceException on drv.Row before the base constructor
        ''' runs.
        ''' </summary>
        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv.Row)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        ''' <summary>
        ''' Only the id column is read here, and it is assigned through the property rather than the
        ''' field.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
            ' A missing iaainspectionservicetype_id column throws ArgumentException, and a DBNull
            ' value throws InvalidCastException.
            IAAInspectionServiceTypeId = dr("iaainspectionservicetype_id")
        End Sub

        ''' <summary>
        ''' Any Integer, including zero or negative values, is stored unchecked.
        ''' </summary>
        Public Property IAAInspectionServiceTypeId() As Integer
            Get
                Return m_IAAInspectionServiceTypeId
            End Get
            Set(ByVal Value As Integer)
                m_IAAInspectionServiceTypeId = Value
            End Set
        End Property

    End Class

End Namespace
