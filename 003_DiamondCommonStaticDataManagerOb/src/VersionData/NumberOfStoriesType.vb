' Holds NumberOfStoriesTypeId along with a pair of Double bounds, ISO360ValueMinValue and
' ISO360ValueMaxValue, in a data contract object. The constructors pass a DataRow or DataRowView
' to GenericVersionObject, and LoadObjectSpecificFromDataRow reads all three values.
Imports System.Runtime.Serialization

Namespace VersionData
    <DataContract(Namespace:="http://www.vendor.example/common/objects/1.0")> _
    <Serializable()> _
    Public Class NumberOfStoriesType
        Inherits GenericVersionObject

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

#Region " Public Properties "
        <DataMember(Name:="NumberOfStoriesTypeId")> _
        Private m_NumberOfStoriesTypeId As Integer
        Public Property NumberOfStoriesTypeId() As Integer
            Get
                Return Me.m_NumberOfStoriesTypeId
            End Get
            Set(ByVal Value As Integer)
                Me.m_NumberOfStoriesTypeId = Value
            End Set
        End Property
        ''' <summary>
        ''' Both bounds are stored as Double, so a Decimal column value such as 12.50 is held as
        ''' 12.5. A value with more significant digits than Double keeps may lose its last digits.
        ''' </summary>
        <DataMember(Name:="ISO360ValueMinValue")> _
        Private m_ISO360ValueMinValue As Double
        Public Property ISO360ValueMinValue() As Double
            Get
                Return Me.m_ISO360ValueMinValue
            End Get
            Set(ByVal Value As Double)
                Me.m_ISO360ValueMinValue = Value
            End Set
        End Property
        <DataMember(Name:="ISO360ValueMaxValue")> _
        Private m_ISO360ValueMaxValue As Double
        Public Property ISO360ValueMaxValue() As Double
            Get
                Return Me.m_ISO360ValueMaxValue
            End Get
            Set(ByVal Value As Double)
                Me.m_ISO360ValueMaxValue = Value
            End Set
        End Property
#End Region

        Protected Overrides Sub LoadObjectSpecificFromDataRow(dr As DataRow)
            NumberOfStoriesTypeId = CInt(dr("numberofstoriestype_id"))
            ISO360ValueMinValue = Convert.ToDouble(dr("iso_360value_min_value"))
            ISO360ValueMaxValue = Convert.ToDouble(dr("iso_360value_max_value"))
        End Sub
    End Class
End Namespace
