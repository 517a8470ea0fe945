Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace SystemData
    ''' <summary>
    ''' Form status code record. The DataField attribute on the id field names the same column the
    ''' loader reads, so a column rename must change both.
    ''' </summary>
    <Serializable(), _
    DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class PolicyFormStatusCode
        Inherits GenericDescriptionSystemObject


        ''' <summary>
        ''' Gets or sets the PolicyFormStatusCodeId property value
        ''' </summary>
        ''' <value>An integer</value>
        <DataMember(Name:="PolicyFormStatusCodeId"), DataField("policyformstatuscode_id")> _
        Private m_PolicyFormStatusCodeIdd As Integer

        ''' <summary>
        ''' Initializes a new instance of the PolicyFormStatusCode class
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Initializes a new instance of the PolicyFormStatusCode class with the specified DataRowView
        ''' containing the values for the properties of the new object.
        ''' </summary>
        ''' <param name="drv">Used as the initial values for the properties of the new object.</param>
        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv.Row)
        End Sub

        ''' <summary>
        ''' Initializes a new instance of the PolicyFormStatusCode class with the specified DataRow
        ''' containing the values for the properties of the new object.
        ''' </summary>
        ''' <param name="dr">Used as the initial values for the properties of the new object.</param>
        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        ''' <summary>
        ''' A null policyformstatuscode_id throws InvalidCastException, and a missing column throws
        ''' ArgumentException.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            PolicyFormStatusCodeId = CInt(dr("policyformstatuscode_id"))
        End Sub

        ''' <summary>
        ''' The backing field is m_PolicyFormStatusCodeIdd, but its DataMember Name keeps the wire
        ''' name as PolicyFormStatusCodeId. Binary serialization uses the field name.
        ''' </summary>
        Public Property PolicyFormStatusCodeId() As Integer
            Get
                Return m_PolicyFormStatusCodeIdd
            End Get
            Set(ByVal value As Integer)
                m_PolicyFormStatusCodeIdd = value
            End Set
        End Property

    End Class

End Namespace
