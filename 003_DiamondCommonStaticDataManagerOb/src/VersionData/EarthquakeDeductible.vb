Imports System.Runtime.Serialization

Namespace VersionData

    ''' <summary>
    ''' Lookup record holding only an earthquake deductible id.
    ''' </summary>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), Serializable()> _
    Public Class EarthquakeDeductible
        Inherits GenericVersionObject

#Region " Constructors "
        ''' <summary>
        ''' Generic Constructor
        ''' </summary>
        ''' <remarks>
        ''' </remarks>
        ''' <history>
        ''' 	10/19/2008      Created
        ''' </history>
        Public Sub New()
            ' Deserialization creates this type without running the constructor, so anything
            ' initialized here is absent on received copies.
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Constructor with datarow view
        ''' </summary>
        ''' <param name="drv">DataRowView</param>
        ''' <remarks>
        ''' </remarks>
        ''' <history>
        ''' 	10/19/2008      Created
        ''' </history>
        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)
        End Sub

        ''' <summary>
        ''' Constructor with datarow from a datatable
        ''' </summary>
        ''' <param name="dr">DataRow</param>
        ''' <remarks>
        ''' </remarks>
        ''' <history>
        ''' 	10/19/2008      Created
        ''' </history>
        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        ''' <summary>
        ''' Loads the datarow into the object
        ''' </summary>
        ''' <param name="dr">DataRow</param>
        ''' <remarks>
        ''' </remarks>
        ''' <history>
        ''' 	10/19/2008      Created
        ''' </history>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
            ' The column name has an underscore between words, earthquake_deductible_id. It must
            ' exist and be non-null, or CType throws.
            Me.EarthquakeDeductibleId = CType(dr("earthquake_deductible_id"), Integer)
        End Sub

#End Region

#Region " Properties "
        ''' <summary>
        ''' Peers bind by "EarthquakeDeductibleId". Altering it leaves the id at 0 on the receiving
        ''' side.
        ''' </summary>
        <DataMember(Name:="EarthquakeDeductibleId")> _
        Private m_EarthquakeDeductibleId As Integer
#End Region

#Region " Public Properties "
        Public Property EarthquakeDeductibleId() As Integer
            Get
                Return m_EarthquakeDeductibleId
            End Get
            Set(ByVal Value As Integer)
                m_EarthquakeDeductibleId = Value
            End Set
        End Property

#End Region

    End Class

End Namespace
