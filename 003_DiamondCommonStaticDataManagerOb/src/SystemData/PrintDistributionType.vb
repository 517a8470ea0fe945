Imports System.Runtime.Serialization

Namespace SystemData
    ''' <summary>
    ''' Print distribution type record. It adds only the id to what the base class holds.
    ''' </summary>
    <Serializable(), _
    DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class PrintDistributionType
        Inherits GenericDescriptionSystemObject


        ''' <summary>
        ''' Gets or sets the PrintDistributionTypeId property value
        ''' </summary>
        ''' <value>An integer</value>
        <DataMember(Name:="PrintDistributionTypeId")> _
        Private m_PrintDistributionTypeId As Integer

        ''' <summary>
        ''' Initializes a new instance of the PrintDistributionType class
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Initializes a new instance of the PrintDistributionType class with the specified DataRowView
        ''' containing the values for the properties of the new object.
        ''' </summary>
        ''' <param name="drv">Used as the initial values for the properties of the new object.</param>
        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv.Row)
        End Sub

        ''' <summary>
        ''' Initializes a new instance of the PrintDistributionType class with the specified DataRow
        ''' containing the values for the properties of the new object.
        ''' </summary>
        ''' <param name="dr">Used as the initial values for the properties of the new object.</param>
        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        ''' <summary>
        ''' A null printdistributiontype_id throws InvalidCastException.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            PrintDistributionTypeId = CInt(dr("printdistributiontype_id"))
        End Sub

        ''' <summary>
        ''' The record is shown by its inherited Description, so list controls and string formatting
        ''' display the description instead of the type name. If Description is Nothing, this
        ''' returns Nothing.
        ''' </summary>
        Public Overrides Function ToString() As String
            Return Description
        End Function


        Public Property PrintDistributionTypeId() As Integer
            Get
                Return m_PrintDistributionTypeId
            End Get
            Set(ByVal value As Integer)
                m_PrintDistributionTypeId = value
            End Set
        End Property

    End Class

End Namespace
