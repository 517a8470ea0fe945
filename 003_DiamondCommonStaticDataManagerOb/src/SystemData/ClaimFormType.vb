Imports System.Runtime.Serialization
Namespace SystemData
    ''' <summary>
    ''' claim form type
    ''' </summary>
    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class ClaimFormType
        Inherits GenericDescriptionSystemObject

#Region " Class data "

        ''' <summary>
        ''' Serialized under the data contract name "ClaimFormTypeId" straight from this private
        ''' field, so the property setter is not run during deserialization.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="ClaimFormTypeId")> Private m_ClaimFormTypeId As Integer
#End Region

#Region " Constructors & Initialization "

        ''' <summary>
        ''' Leaves ClaimFormTypeId at the Integer default of 0 until it is set or loaded.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            ' Hands over the view's underlying row, so it loads the same way as the DataRow
            ' constructor.
            MyBase.New(drv.Row)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.new(dr)
        End Sub

        ''' <summary>
        ''' Reads the "claimformtype_id" column. A row without that column throws ArgumentException,
        ''' and a DBNull value makes CInt throw InvalidCastException.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            ' CInt rounds a fractional value to even, so 2.5 becomes 2 and 3.5 becomes 4. Values
            ' beyond Integer range throw OverflowException.
            Me.ClaimFormTypeId = CInt(dr("claimformtype_id"))
        End Sub

#End Region

#Region " Properties "


        Public Property ClaimFormTypeId() As Integer
            Get
                Return m_ClaimFormTypeId
            End Get
            Set(ByVal value As Integer)
                m_ClaimFormTypeId = value
            End Set
        End Property

#End Region

    End Class

End Namespace
