' Holds one inland-marine coverage-type row. The constructors give the row to the base class, and
' LoadObjectSpecificFromDataRow adds the Integer inlandmarinecoveragetype_id.
Imports System.Data
Imports Diamond.Common.StaticDataManager.Objects.SystemData
Imports Diamond.Common.Objects
Imports System.Data.SqlClient
Imports Diamond.Common.Services
Imports System.Xml.Serialization
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace SystemData

    <Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class InlandMarineCoverageType
        Inherits GenericDescriptionSystemObject

        ''' <summary>
        ''' This is the only type-specific contract member, serialized under
        ''' InlandMarineCoverageTypeId while the property itself is not a data member.
        ''' </summary>
        <DataMember(Name:="InlandMarineCoverageTypeId")> _
        Private m_InlandMarineCoverageTypeId As Integer

        Public Sub New()
            MyBase.New()

        End Sub

        ''' <summary>
        ''' A view is reduced to its underlying Row before loading, and passing Nothing throws
        ''' NullReferenceException.
        ''' </summary>
        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv.Row)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
            ' A DBNull or non-numeric value throws InvalidCastException during the implicit
            ' Integer conversion.
            InlandMarineCoverageTypeId = dr("inlandmarinecoveragetype_id")
        End Sub

        Public Property InlandMarineCoverageTypeId() As Integer
            Get
                Return m_InlandMarineCoverageTypeId
            End Get
            Set(ByVal Value As Integer)
                m_InlandMarineCoverageTypeId = Value
            End Set
        End Property


    End Class

End Namespace
