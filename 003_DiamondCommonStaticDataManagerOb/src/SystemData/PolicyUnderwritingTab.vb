Imports System.Runtime.Serialization

Namespace SystemData

    ''' <summary>
    ''' Underwriting tab record. It adds only the id to what the base class holds.
    ''' </summary>
    <Serializable(), _
    DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class PolicyUnderwritingTab
        Inherits GenericDescriptionSystemObject

        ''' <summary>
        ''' The wire name is the lowercase column name policyunderwritingtab_id, not the property
        ''' name PolicyUnderwritingTabId. Service clients see and must use this spelling.
        ''' </summary>
        <DataMember(Name:="policyunderwritingtab_id")> _
        Private m_policyunderwritingtab_id As Integer

        ''' <summary>
        ''' Initializes a new instance of the PolicyUnderwritingTab class
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Initializes a new instance of the PolicyUnderwritingTab class with the specified DataRowView
        ''' containing the values for the properties of the new object.
        ''' </summary>
        ''' <param name="drv">Used as the initial values for the properties of the new object.</param>
        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv.Row)
        End Sub

        ''' <summary>
        ''' Initializes a new instance of the PolicyUnderwritingTab class with the specified DataRow
        ''' containing the values for the properties of the new object.
        ''' </summary>
        ''' <param name="dr">Used as the initial values for the properties of the new object.</param>
        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            ' A null id throws InvalidCastException, and a missing column throws
            ' ArgumentException.
            PolicyUnderwritingTabId = CInt(dr("policyunderwritingtab_id"))
        End Sub

        Public Property PolicyUnderwritingTabId() As Integer
            Get
                Return m_policyunderwritingtab_id
            End Get
            Set(value As Integer)
                m_policyunderwritingtab_id = value
            End Set
        End Property

    End Class

End Namespace
