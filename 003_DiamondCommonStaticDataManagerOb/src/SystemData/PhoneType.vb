Imports System.Runtime.Serialization

Namespace SystemData

    ''' <summary>
    ''' Phone type record. It adds only the phone type id to what the base class holds, and sends it
    ''' under the wire name PhoneTypeId.
    ''' </summary>
    <Serializable(), _
    DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class PhoneType
        Inherits GenericDescriptionSystemObject

        ''' <summary>
        ''' Gets or sets the PhoneTypeId property value
        ''' </summary>
        ''' <value>An integer</value>
        <DataMember(Name:="PhoneTypeId")> _
        Private m_PhoneTypeId As Integer

        ''' <summary>
        ''' Initializes a new instance of the PhoneType class
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Initializes a new instance of the PhoneType class with the specified DataRowView
        ''' containing the values for the properties of the new object.
        ''' </summary>
        ''' <param name="drv">Used as the initial values for the properties of the new object.</param>
        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv.Row)
        End Sub

        ''' <summary>
        ''' Initializes a new instance of the PhoneType class with the specified DataRow
        ''' containing the values for the properties of the new object.
        ''' </summary>
        ''' <param name="dr">Used as the initial values for the properties of the new object.</param>
        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        ''' <summary>
        ''' A null phonetype_id throws InvalidCastException, and a value beyond the Integer range
        ''' throws OverflowException. The row must still carry this column.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            PhoneTypeId = CInt(dr("phonetype_id"))
        End Sub

        Public Property PhoneTypeId() As Integer
            Get
                Return m_PhoneTypeId
            End Get
            Set(ByVal value As Integer)
                m_PhoneTypeId = value
            End Set
        End Property

    End Class
End Namespace
