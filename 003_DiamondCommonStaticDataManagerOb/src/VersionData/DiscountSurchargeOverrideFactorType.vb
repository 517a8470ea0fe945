Imports System.Runtime.Serialization

Namespace VersionData

    ''' <summary>
    ''' Lookup record pairing an override type id with the multiplier it carries.
    ''' </summary>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), Serializable()> _
    Public Class DiscountSurchargeOverrideFactorType
        Inherits GenericVersionObject

        ''' <summary>
        ''' Generic Constructor
        ''' </summary>
        ''' <remarks>
        ''' </remarks>
        ''' <history>
        ''' 	Created
        ''' </history>
        ''' 
        Public Sub New()
            ' Not called during deserialization, so both values default to 0 there until set.
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Constructor with datarow view
        ''' </summary>
        ''' <param name="drv">DataRowView</param>
        ''' <remarks>
        ''' </remarks>
        ''' <history>
        ''' 	Created
        ''' </history>
        ''' 
        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)
        End Sub

        ''' <summary>
        ''' Constructor with datarow from a datatable
        ''' </summary>
        ''' <param name="dr">DataRow</param>
        ''' <remarks>
        ''' </remarks>
        ''' <history>
        ''' 	Created
        ''' </history>
        ''' 
        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        ''' <summary>
        ''' Loads the datarow into the object
        ''' </summary>
        ''' <param name="dr">DataRow</param>
        ''' <remarks>
        ''' </remarks>
        ''' <history>
        ''' 	Created
        ''' </history>
        ''' 
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
            ' Both columns are required and non-null. factor is converted, not just unboxed, so a
            ' float column value such as 1.05 arrives as 1.05D. A null factor throws
            ' InvalidCastException instead of reading as 0.
            Me.DiscountSurchargeOverrideFactorTypeId = CType(dr("discountsurchargeoverridefactortype_id"), Integer)
            Me.Factor = CType(dr("factor"), Decimal)
        End Sub


#Region " Properties "
        ''' <summary>
        ''' The id and Factor travel under these exact names. Changing either drops that value to
        ''' its default on the other side.
        ''' </summary>
        <DataMember(Name:="DiscountSurchargeOverrideFactorTypeId")> _
        Private m_DiscountSurchargeOverrideFactorTypeId As Integer
        <DataMember(Name:="Factor")> _
        Private m_Factor As Decimal
#End Region

#Region " Public Properties "
        Public Property DiscountSurchargeOverrideFactorTypeId() As Integer
            Get
                Return m_DiscountSurchargeOverrideFactorTypeId
            End Get
            Set(ByVal Value As Integer)
                m_DiscountSurchargeOverrideFactorTypeId = Value
            End Set
        End Property
        Public Property Factor() As Decimal
            Get
                Return m_Factor
            End Get
            Set(ByVal Value As Decimal)
                m_Factor = Value
            End Set
        End Property

#End Region

    End Class

End Namespace
