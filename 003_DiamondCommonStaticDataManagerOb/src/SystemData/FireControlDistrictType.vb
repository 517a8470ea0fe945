' Holds one fire control district type: its integer id and the integer id of a state, on top of
' the inherited description members. Both row constructors pass a DataRow to the base, and
' LoadObjectSpecificFromDataRow reads the two integers. The state id is kept as a bare number with
' no lookup.
Imports System.Xml.Serialization
Imports System.Runtime.Serialization

Namespace SystemData
    ''' <summary>
    ''' Represents a Fire Control District Type.
    ''' </summary>
    <System.Serializable(), System.Runtime.Serialization.DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class FireControlDistrictType : Inherits GenericDescriptionSystemObject

        <System.Runtime.Serialization.DataMember(name:="FireControlDistrictTypeId")> _
        Private m_FireControlDistrictTypeId As Integer

        <System.Runtime.Serialization.DataMember(Name:="StateId")> _
        Private m_StateId As Integer

        Sub New()
            MyBase.new()
        End Sub

        ''' <summary>
        ''' Public Constructor.
        ''' </summary>
        ''' <param name="drv"></param>
        ''' <remarks></remarks>
        Sub New(ByVal drv As System.Data.DataRowView)
            ' drv.Row unwraps the view so the row-based base constructor is shared; a Nothing view
            ' throws NullReferenceException.
            MyBase.new(drv.Row)
        End Sub

        Sub New(ByVal dr As System.Data.DataRow)
            MyBase.new(dr)
        End Sub

        ''' <summary>
        ''' Populates the class from a specific row within a DataTable.
        ''' </summary>
        ''' <param name="dr"></param>
        ''' <remarks></remarks>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            ' The id is read from the firecontroldistrict_id column, so the source row must carry
            ' a column with that exact name.
            FireControlDistrictTypeId = CInt(dr("firecontroldistrict_id"))
            ' CInt raises InvalidCastException on DBNull, so a row with no state id cannot be
            ' loaded; a fractional value rounds half to even, 2.5 giving 2.
            StateId = CInt(dr("state_id"))
        End Sub

        ''' <summary>
        ''' Get/set the FireControlDistrictTypeId.
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property FireControlDistrictTypeId() As Integer
            Set(ByVal Value As Integer)
                m_FireControlDistrictTypeId = Value
            End Set
            Get
                Return m_FireControlDistrictTypeId
            End Get
        End Property

        Public Property StateId() As Integer
            Set(ByVal Value As Integer)
                m_StateId = Value
            End Set
            Get
                Return m_StateId
            End Get
        End Property
    End Class
End Namespace
