Imports System.Runtime.Serialization

Namespace SystemData

    ''' <summary>
    ''' Peril type record. It adds only the peril type id to what the base class holds, and sends it
    ''' under the wire name PerilTypeId.
    ''' </summary>
    <Serializable(), _
    DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class PerilType
        Inherits GenericDescriptionSystemObject

        ''' <summary>
        ''' Gets or sets the PerilTypeId property value
        ''' </summary>
        ''' <value>An integer</value>
        <DataMember(Name:="PerilTypeId")> _
        Private m_PerilTypeId As Integer

        ''' <summary>
        ''' Initializes a new instance of the PerilType class
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Initializes a new instance of the PerilType class with the specified DataRowView
        ''' containing the values for the properties of the new object.
        ''' </summary>
        ''' <param name="drv">Used as the initial values for the properties of the new object.</param>
        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv.Row)
        End Sub

        ''' <summary>
        ''' Initializes a new instance of the PerilType class with the specified DataRow
        ''' containing the values for the properties of the new object.
        ''' </summary>
        ''' <param name="dr">Used as the initial values for the properties of the new object.</param>
        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        ''' <summary>
        ''' Only the id column is read here, but the row must still carry it. A null periltype_id
        ''' throws InvalidCastException, and a value outside the Integer range throws
        ''' OverflowException.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            PerilTypeId = CInt(dr("periltype_id"))
        End Sub

        Public Property PerilTypeId() As Integer
            Get
                Return m_PerilTypeId
            End Get
            Set(ByVal value As Integer)
                m_PerilTypeId = value
            End Set
        End Property

    End Class

End Namespace
