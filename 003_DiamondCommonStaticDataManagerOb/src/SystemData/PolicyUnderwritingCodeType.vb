Imports System.Runtime.Serialization

Namespace SystemData

    ''' <summary>
    ''' Underwriting code type record. It adds only the id to what the base class holds, under the
    ''' wire name PolicyUnderwritingCodeTypeId.
    ''' </summary>
    <Serializable(), _
DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class PolicyUnderwritingCodeType
        Inherits GenericDescriptionSystemObject

        ''' <summary>
        ''' Gets or sets the PolicyUnderwritingCodeTypeId property value
        ''' </summary>
        ''' <value>An integer</value>
        <DataMember(Name:="PolicyUnderwritingCodeTypeId")> _
        Private m_PolicyUnderwritingCodeTypeId As Integer


        ''' <summary>
        ''' Initializes a new instance of the PolicyUnderwritingCodeType class
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Initializes a new instance of the PolicyUnderwritingCodeType class with the specified DataRowView
        ''' containing the values for the properties of the new object.
        ''' </summary>
        ''' <param name="drv">Used as the initial values for the properties of the new object.</param>
        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv.Row)
        End Sub

        ''' <summary>
        ''' Initializes a new instance of the PolicyUnderwritingCodeType class with the specified DataRow
        ''' containing the values for the properties of the new object.
        ''' </summary>
        ''' <param name="dr">Used as the initial values for the properties of the new object.</param>
        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            ' A null id throws InvalidCastException, and a value beyond the Integer range throws
            ' OverflowException. A missing column throws ArgumentException.
            PolicyUnderwritingCodeTypeId = CInt(dr("policyunderwritingcodetype_id"))
        End Sub

        Public Property PolicyUnderwritingCodeTypeId() As Integer
            Get
                Return m_PolicyUnderwritingCodeTypeId
            End Get
            Set(value As Integer)
                m_PolicyUnderwritingCodeTypeId = value
            End Set
        End Property
    End Class
End Namespace
