Imports System.Runtime.Serialization

Namespace VersionData

    ''' <summary>
    ''' Lookup record whose single id is read from the doesyardrateapplytype_id column.
    ''' </summary>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), Serializable()> _
    Public Class DoesYardRateApply
        Inherits GenericVersionObject

        ''' <summary>
        ''' Generic Constructor
        ''' </summary>
        ''' <remarks>
        ''' </remarks>
        Public Sub New()
            ' DataContractSerializer does not call this, so received records get no constructor
            ' setup.
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Constructor with datarow view
        ''' </summary>
        ''' <param name="drv">DataRowView</param>
        ''' <remarks>
        ''' </remarks>
        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)
        End Sub

        ''' <summary>
        ''' Constructor with datarow from a datatable
        ''' </summary>
        ''' <param name="dr">DataRow</param>
        ''' <remarks>
        ''' </remarks>
        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        ''' <summary>
        ''' Loads the datarow into the object
        ''' </summary>
        ''' <param name="dr">DataRow</param>
        ''' <remarks>
        ''' </remarks>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
            ' Column must exist and be non-null; DBNull throws InvalidCastException.
            Me.DoesYardRateApplyTypeID = CType(dr("doesyardrateapplytype_id"), Integer)
        End Sub


#Region " Properties "
        ''' <summary>
        ''' The wire name ends in upper-case "ID". Peers spelling it "Id" will not bind, because
        ''' names are case-sensitive.
        ''' </summary>
        <DataMember(Name:="DoesYardRateApplyTypeID")> _
        Private m_DoesYardRateApplyTypeID As Integer

#End Region

#Region " Public Properties "
        Public Property DoesYardRateApplyTypeID() As Integer
            Get
                Return m_DoesYardRateApplyTypeID
            End Get
            Set(ByVal Value As Integer)
                m_DoesYardRateApplyTypeID = Value
            End Set
        End Property
#End Region

    End Class

End Namespace
