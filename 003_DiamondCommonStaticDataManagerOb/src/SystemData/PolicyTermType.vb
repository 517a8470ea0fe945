Imports System.Runtime.Serialization

Namespace SystemData
    ''' <summary>
    ''' Term type record whose id is an enum value instead of an integer. The enum is referenced by
    ''' its full Global name because this class has the same name, PolicyTermType.
    ''' </summary>
    <Serializable(), _
    DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class PolicyTermType
        Inherits GenericDescriptionSystemObject

        ''' <summary>
        ''' Gets or sets the PolicyTermTypeId property value
        ''' </summary>
        ''' <value>A policy term type</value>
        <DataMember(Name:="PolicyTermTypeId")> _
        Private m_PolicyTermTypeId As Global.Diamond.Common.Enums.PolicyTermType

        ''' <summary>
        ''' Gets or sets the Status property value
        ''' </summary>
        ''' <value>A boolean value</value>
        <DataMember(Name:="Status")> _
        Private m_Status As Boolean

        ''' <summary>
        ''' Initializes a new instance of the PolicyTermType class
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Initializes a new instance of the PolicyTermType class with the specified DataRowView
        ''' containing the values for the properties of the new object.
        ''' </summary>
        ''' <param name="drv">Used as the initial values for the properties of the new object.</param>
        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv.Row)
        End Sub

        ''' <summary>
        ''' Initializes a new instance of the PolicyTermType class with the specified DataRow
        ''' containing the values for the properties of the new object.
        ''' </summary>
        ''' <param name="dr">Used as the initial values for the properties of the new object.</param>
        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            ' The column is converted to the enum without a range check, so an id with no matching
            ' member is stored as a bare number. A null throws InvalidCastException.
            PolicyTermTypeId = CType(dr("policytermtype_id"), Global.Diamond.Common.Enums.PolicyTermType)
            ' Convert.ToBoolean treats nonzero numbers as True and throws InvalidCastException on
            ' null.
            Status = Convert.ToBoolean(dr("status"))
        End Sub

        Public Property PolicyTermTypeId() As Global.Diamond.Common.Enums.PolicyTermType
            Get
                Return m_PolicyTermTypeId
            End Get
            Set(ByVal value As Global.Diamond.Common.Enums.PolicyTermType)
                m_PolicyTermTypeId = value
            End Set
        End Property

        Public Property Status() As Boolean
            Get
                Return m_Status
            End Get
            Set(ByVal value As Boolean)
                m_Status = value
            End Set
        End Property

    End Class

End Namespace
