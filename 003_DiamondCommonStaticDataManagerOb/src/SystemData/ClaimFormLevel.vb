' Represents one claim form level lookup row, adding an integer id to the description data held by
' the base class.
Imports System.Runtime.Serialization
Namespace SystemData
    ''' <summary>
    ''' claim form level
    ''' </summary>
    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class ClaimFormLevel
        Inherits GenericDescriptionSystemObject

#Region " Class data "

        ''' <summary>
        ''' Exposed through ClaimFormLevelId. The DataMember Name keeps the serialized name fixed
        ''' whatever the field is called.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="ClaimFormLevelId")> Private m_ClaimFormLevelId As Integer
#End Region

#Region " Constructors & Initialization "

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            ' Building from a view gives the same result as building from drv.Row directly.
            MyBase.New(drv.Row)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.new(dr)
        End Sub

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            ' The claimformlevel_id column must exist, or the DataRow indexer throws
            ' ArgumentException. It must also be non-null, or CInt throws.
            Me.ClaimFormLevelId = CInt(dr("claimformlevel_id"))
        End Sub

#End Region

#Region " Properties "


        Public Property ClaimFormLevelId() As Integer
            Get
                Return m_ClaimFormLevelId
            End Get
            Set(ByVal value As Integer)
                m_ClaimFormLevelId = value
            End Set
        End Property

#End Region

    End Class

End Namespace
