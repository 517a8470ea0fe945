Imports System.Runtime.Serialization

Namespace SystemData
    ''' <summary>
    ''' Policy status code with a text Status alongside the id. PolicyTermType, by contrast, holds
    ''' its Status as a Boolean.
    ''' </summary>
    <Serializable(), _
    DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class PolicyStatusCode
        Inherits GenericDescriptionSystemObject

        ''' <summary>
        ''' Gets or sets the PolicyStatusCodeId property value
        ''' </summary>
        ''' <value>An integer</value>
        <DataMember(Name:="PolicyStatusCodeId")> _
        Private m_PolicyStatusCodeId As Integer
        
        ''' <summary>
        ''' Gets or sets the Status property value
        ''' </summary>
        ''' <value>A string</value>
        <DataMember(Name:="Status")> _
        Private m_Status As String

        ''' <summary>
        ''' Initializes a new instance of the PolicyStatusCode class
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Initializes a new instance of the PolicyStatusCode class with the specified DataRowView
        ''' containing the values for the properties of the new object.
        ''' </summary>
        ''' <param name="drv">Used as the initial values for the properties of the new object.</param>
        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv.Row)
        End Sub

        ''' <summary>
        ''' Initializes a new instance of the PolicyStatusCode class with the specified DataRow
        ''' containing the values for the properties of the new object.
        ''' </summary>
        ''' <param name="dr">Used as the initial values for the properties of the new object.</param>
        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        ''' <summary>
        ''' Columns are read by exact name. A missing column throws ArgumentException, and a null id
        ''' throws InvalidCastException.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            PolicyStatusCodeId = CInt(dr("policystatuscode_id"))
            ' Status is kept as the column's text, with a null loading as an empty string. No
            ' mapping to an enum happens here.
            Status = dr("status").ToString()
        End Sub

        Public Property PolicyStatusCodeId() As Integer
            Get
                Return m_PolicyStatusCodeId
            End Get
            Set(ByVal value As Integer)
                m_PolicyStatusCodeId = value
            End Set
        End Property

        Public Property Status() As String
            Get
                Return m_Status
            End Get
            Set(ByVal value As String)
                m_Status = value
            End Set
        End Property

    End Class

End Namespace
